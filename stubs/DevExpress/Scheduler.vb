' Stand-in for the DevExpress XtraScheduler, written from this program's callers. It draws no calendar views:
' the control lists one day's appointments of one resource in a grid whose cells edit the data source's objects.
Imports DevExpress.Utils

Namespace DevExpress.XtraScheduler

    ''' <summary>Names of the data source's properties that hold each appointment field.</summary>
    Public Class AppointmentMappings
        Public Property AppointmentId As String = ""
        Public Property Start As String = ""
        Public Property [End] As String = ""
        Public Property AllDay As String = ""
        Public Property Subject As String = ""
        Public Property Location As String = ""
        Public Property Description As String = ""
        Public Property Status As String = ""
        Public Property Label As String = ""
        Public Property ResourceId As String = ""
        Public Property ReminderInfo As String = ""
        Public Property RecurrenceInfo As String = ""
        Public Property Type As String = ""

        Friend Function Members() As String()
            Return {Start, [End], AllDay, Subject, Location, Description, Status, Label, ResourceId, ReminderInfo, RecurrenceInfo, Type, AppointmentId}
        End Function
    End Class

    Public Class ResourceMappings
        Public Property Id As String = ""
        Public Property Caption As String = ""
    End Class

    Public Class ObjectStorage(Of TMappings As New)
        Private ReadOnly mOwner As SchedulerStorage
        Private mDataSource As Object
        Public ReadOnly Property Mappings As New TMappings

        Friend Sub New(owner As SchedulerStorage)
            mOwner = owner
        End Sub

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                ' The controls re-read the data only when DataSource is set or RefreshData is
                ' called, so rows added to or changed in the list afterwards stay unseen until
                ' then. The DevExpress storage follows the list's change notifications.
                mDataSource = value
                mOwner.RefreshData()
            End Set
        End Property
    End Class

    ''' <summary>Holds the appointments and resources of its data sources; RefreshData makes the controls re-read them.</summary>
    Public Class SchedulerStorage
        Inherits Component
        Friend Event DataChanged As EventHandler
        Public ReadOnly Property Appointments As ObjectStorage(Of AppointmentMappings)
        Public ReadOnly Property Resources As ObjectStorage(Of ResourceMappings)

        Public Sub New()
            Appointments = New ObjectStorage(Of AppointmentMappings)(Me)
            Resources = New ObjectStorage(Of ResourceMappings)(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public Sub RefreshData()
            RaiseEvent DataChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>One appointment: an object of the storage's data source.</summary>
    Public Class Appointment
        Friend ReadOnly Row As Object

        Friend Sub New(row As Object)
            Me.Row = row
        End Sub
    End Class

    ''' <summary>A grid of the appointments whose Start falls on the day Start, for the resource chosen in the
    ''' ResourcesComboBoxControl tied to it (all when none is chosen). Cells write back to the objects.</summary>
    Public Class SchedulerControl
        Inherits DataGridView
        Private WithEvents mStorage As SchedulerStorage
        Private mStart As Date = Date.Today
        Private mResource As Object
        Private mLoading As Boolean
        Friend Event ResourcesChanged As EventHandler

        Public Sub New()
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            MultiSelect = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End Sub

        Public Property Storage As SchedulerStorage
            Get
                Return mStorage
            End Get
            Set(value As SchedulerStorage)
                mStorage = value
                Storage_DataChanged()
            End Set
        End Property

        Public Property Start As Date
            Get
                Return mStart
            End Get
            Set(value As Date)
                mStart = value.Date
                Reload()
            End Set
        End Property

        Friend Property Resource As Object
            Get
                Return mResource
            End Get
            Set(value As Object)
                mResource = value
                Reload()
            End Set
        End Property

        Private Sub Storage_DataChanged() Handles mStorage.DataChanged
            Reload()
            RaiseEvent ResourcesChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub Reload()
            mLoading = True
            Rows.Clear()
            Columns.Clear()
            If mStorage IsNot Nothing Then
                Dim m = mStorage.Appointments.Mappings
                For Each row In DataRows.Rows(mStorage.Appointments.DataSource)
                    Dim day = DataRows.Value(row, m.Start)
                    ' An appointment shows only on the day of its stored Start. One spanning
                    ' several days is not shown on the later ones, and a recurring one is not
                    ' repeated on its other dates, as DevExpress does from End and RecurrenceInfo.
                    If Not IsDate(day) OrElse CDate(day).Date <> mStart Then Continue For
                    If mResource IsNot Nothing AndAlso Convert.ToString(DataRows.Value(row, m.ResourceId)) <> Convert.ToString(mResource) Then Continue For
                    If Columns.Count = 0 Then AddColumns(row, m.Members())
                    Dim i = Rows.Add()
                    Rows(i).Tag = row
                    For Each c As DataGridViewColumn In Columns
                        Rows(i).Cells(c.Index).Value = DataRows.Value(row, c.Name)
                    Next
                Next
            End If
            mLoading = False
        End Sub

        Private Sub AddColumns(row As Object, members As String())
            For Each member In members
                Dim pd = DataRows.Field(row, member)
                If pd Is Nothing Then Continue For
                Dim c As DataGridViewColumn = If(pd.PropertyType Is GetType(Boolean), New DataGridViewCheckBoxColumn(), New DataGridViewTextBoxColumn())
                c.Name = member
                c.HeaderText = member
                c.ValueType = pd.PropertyType
                c.ReadOnly = pd.IsReadOnly
                Columns.Add(c)
            Next
        End Sub

        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If mLoading OrElse e.RowIndex < 0 Then Return
            Dim row = Rows(e.RowIndex).Tag
            Dim value = Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            DataRows.Field(row, Columns(e.ColumnIndex).Name).SetValue(row, If(IsDBNull(value), Nothing, value))
        End Sub
    End Class

    ''' <summary>A month calendar; picking a day shows it in the SchedulerControl.</summary>
    Public Class DateNavigator
        Inherits MonthCalendar
        Private mControl As SchedulerControl

        Public Sub New()
            MaxSelectionCount = 1
        End Sub

        Public Property SchedulerControl As SchedulerControl
            Get
                Return mControl
            End Get
            Set(value As SchedulerControl)
                mControl = value
                If value IsNot Nothing Then SetDate(value.Start)
            End Set
        End Property

        Protected Overrides Sub OnDateChanged(e As DateRangeEventArgs)
            MyBase.OnDateChanged(e)
            If mControl IsNot Nothing AndAlso mControl.Start <> e.Start.Date Then mControl.Start = e.Start
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraScheduler.UI

    ''' <summary>Lists the storage's resources (Caption) after an "(All)" entry; EditValue is the chosen resource's Id.</summary>
    Public Class ResourcesComboBoxControl
        Inherits ComboBox
        Private WithEvents mControl As SchedulerControl
        Private ReadOnly mIds As New List(Of Object)

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        Public Property SchedulerControl As SchedulerControl
            Get
                Return mControl
            End Get
            Set(value As SchedulerControl)
                mControl = value
                LoadResources()
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return If(SelectedIndex > 0, mIds(SelectedIndex), Nothing)
            End Get
            Set(value As Object)
                SelectedIndex = mIds.FindIndex(Function(id) Convert.ToString(id) = Convert.ToString(value))
            End Set
        End Property

        Private Sub LoadResources() Handles mControl.ResourcesChanged
            Dim keep = EditValue
            Items.Clear()
            mIds.Clear()
            Items.Add("(All)")
            mIds.Add(Nothing)
            If mControl IsNot Nothing AndAlso mControl.Storage IsNot Nothing Then
                Dim m = mControl.Storage.Resources.Mappings
                For Each row In DataRows.Rows(mControl.Storage.Resources.DataSource)
                    mIds.Add(DataRows.Value(row, m.Id))
                    Items.Add(Convert.ToString(DataRows.Value(row, m.Caption)))
                Next
            End If
            EditValue = keep
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            If mControl IsNot Nothing AndAlso Not Equals(mControl.Resource, EditValue) Then mControl.Resource = EditValue
            MyBase.OnSelectedIndexChanged(e)
        End Sub
    End Class

    ''' <summary>Remembers an appointment's mapped values, to tell whether they have changed since.</summary>
    Public Class AppointmentFormController
        Private ReadOnly mRow As Object
        Private ReadOnly mMembers As String()
        Private ReadOnly mOld As Object()

        Public Sub New(control As SchedulerControl, apt As Appointment)
            mRow = apt.Row
            mMembers = control.Storage.Appointments.Mappings.Members()
            mOld = Values()
        End Sub

        Private Function Values() As Object()
            Return Array.ConvertAll(mMembers, Function(m) DataRows.Value(mRow, m))
        End Function

        Public Overridable Function IsAppointmentChanged() As Boolean
            Dim now = Values()
            For i = 0 To now.Length - 1
                If Not Equals(now(i), mOld(i)) Then Return True
            Next
            Return False
        End Function
    End Class

End Namespace
