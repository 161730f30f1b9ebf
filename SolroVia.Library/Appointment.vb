' Represents one row of the Appointments table as an editable child object that loads itself from
' a SafeDataReader and writes itself through a SqlCeConnection that its parent has already opened.
' A parent gets instances from the Friend factories, then calls Insert, Update or DeleteSelf while
' saving. Every getter and setter runs a CSLA authorization check first. Setters mark the object
' dirty only when the value really changes. The new and dirty flags kept by the base class decide
' whether each persistence method sends any SQL at all.
Imports System

''' <summary>
''' Serializable so the CSLA data portal can carry it between tiers along with its parent.
''' </summary>
<Serializable()> Public Class Appointment
    Inherits CSLA.BusinessBase(Of Appointment)

    ''' <summary>
    ''' Database key. It stays 0 until the object is loaded from a row or until Insert reads the
    ''' generated identity. GetIdValue returns it, so every unsaved instance reports the same id of
    ''' 0.
    ''' </summary>
    Private m_uniqueID As Integer = 0
    Private m_type As Integer = 0
    ''' <summary>
    ''' Starts at DateTime's default value until it is set or loaded. No business rule ties EndDate
    ''' to StartDate.
    ''' </summary>
    Private m_startDate As DateTime
    Private m_endDate As DateTime
    Private m_allDay As Boolean = False
    ''' <summary>
    ''' The string fields start empty rather than Nothing, so a fresh appointment binds empty
    ''' strings on Insert.
    ''' </summary>
    Private m_subject As String = String.Empty
    Private m_location As String = String.Empty
    Private m_description As String = String.Empty
    Private m_status As Integer = 0
    Private m_label As Integer = 0
    Private m_resourceID As Integer = 0
    Private m_reminderInfo As String = String.Empty
    Private m_recurrenceInfo As String = String.Empty
    Private m_customField1 As String = String.Empty
    ''' <summary>
    ''' Id value for this Appointment.
    ''' </summary>
    Public ReadOnly Property UniqueID() As Integer
        Get
            ' The True argument makes the base class throw rather than return False when the
            ' caller may not read the property. AddAuthorizationRules registers no rules of its
            ' own.
            Me.CanReadProperty("UniqueID", True)
            ' There is no setter. The key changes only in the reader constructor or in Insert.
            Return m_uniqueID
        End Get
    End Property

    Public Property Type() As Integer
        Get
            Me.CanReadProperty("Type", True)
            Return m_type
        End Get
        Set(ByVal value As Integer)
            Me.CanWriteProperty("Type", True)
            ' An assignment of an equal value returns early. It therefore never marks the object
            ' dirty, and Insert and Update stay no-ops for untouched objects.
            If Not m_type = value Then
                m_type = value
                ' PropertyHasChanged marks the object dirty and raises the change notification for
                ' this property name.
                Me.PropertyHasChanged("Type")
            End If
        End Set
    End Property

    Public Property StartDate() As DateTime
        Get
            Me.CanReadProperty("StartDate", True)
            Return m_startDate
        End Get
        Set(ByVal value As DateTime)
            Me.CanWriteProperty("StartDate", True)
            ' DateTime equality compares the full value. Reassigning the same instant changes
            ' nothing, but a different time of day on the same date does mark the object dirty.
            If Not m_startDate = value Then
                m_startDate = value
                Me.PropertyHasChanged("StartDate")
            End If
        End Set
    End Property

    Public Property EndDate() As DateTime
        Get
            Me.CanReadProperty("EndDate", True)
            Return m_endDate
        End Get
        Set(ByVal value As DateTime)
            Me.CanWriteProperty("EndDate", True)
            If Not m_endDate = value Then
                m_endDate = value
                Me.PropertyHasChanged("EndDate")
            End If
        End Set
    End Property

    Public Property AllDay() As Boolean
        Get
            Me.CanReadProperty("AllDay", True)
            Return m_allDay
        End Get
        Set(ByVal value As Boolean)
            Me.CanWriteProperty("AllDay", True)
            If Not m_allDay = value Then
                m_allDay = value
                Me.PropertyHasChanged("AllDay")
            End If
        End Set
    End Property

    Public Property Subject() As String
        Get
            Me.CanReadProperty("Subject", True)
            Return m_subject
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("Subject", True)
            ' VB string equality treats Nothing and an empty string as equal. Assigning Nothing to
            ' an empty Subject is therefore ignored, and the field keeps its empty string.
            If Not m_subject = value Then
                m_subject = value
                Me.PropertyHasChanged("Subject")
            End If
        End Set
    End Property

    Public Property Location() As String
        Get
            Me.CanReadProperty("Location", True)
            Return m_location
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("Location", True)
            If Not m_location = value Then
                m_location = value
                Me.PropertyHasChanged("Location")
            End If
        End Set
    End Property

    Public Property Description() As String
        Get
            Me.CanReadProperty("Description", True)
            Return m_description
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("Description", True)
            If Not m_description = value Then
                m_description = value
                Me.PropertyHasChanged("Description")
            End If
        End Set
    End Property

    Public Property Status() As Integer
        Get
            Me.CanReadProperty("Status", True)
            Return m_status
        End Get
        Set(ByVal value As Integer)
            Me.CanWriteProperty("Status", True)
            If Not m_status = value Then
                m_status = value
                Me.PropertyHasChanged("Status")
            End If
        End Set
    End Property

    Public Property Label() As Integer
        Get
            Me.CanReadProperty("Label", True)
            Return m_label
        End Get
        Set(ByVal value As Integer)
            Me.CanWriteProperty("Label", True)
            If Not m_label = value Then
                m_label = value
                Me.PropertyHasChanged("Label")
            End If
        End Set
    End Property

    Public Property ResourceID() As Integer
        Get
            Me.CanReadProperty("ResourceID", True)
            Return m_resourceID
        End Get
        Set(ByVal value As Integer)
            Me.CanWriteProperty("ResourceID", True)
            If Not m_resourceID = value Then
                m_resourceID = value
                Me.PropertyHasChanged("ResourceID")
            End If
        End Set
    End Property

    Public Property ReminderInfo() As String
        Get
            Me.CanReadProperty("ReminderInfo", True)
            Return m_reminderInfo
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("ReminderInfo", True)
            If Not m_reminderInfo = value Then
                m_reminderInfo = value
                Me.PropertyHasChanged("ReminderInfo")
            End If
        End Set
    End Property

    Public Property RecurrenceInfo() As String
        Get
            Me.CanReadProperty("RecurrenceInfo", True)
            Return m_recurrenceInfo
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("RecurrenceInfo", True)
            If Not m_recurrenceInfo = value Then
                m_recurrenceInfo = value
                Me.PropertyHasChanged("RecurrenceInfo")
            End If
        End Set
    End Property

    Public Property CustomField1() As String
        Get
            Me.CanReadProperty("CustomField1", True)
            Return m_customField1
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("CustomField1", True)
            If Not m_customField1 = value Then
                m_customField1 = value
                Me.PropertyHasChanged("CustomField1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The base class identifies the object by this value. It is the database key, so it is 0
    ''' before Insert has run.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return m_uniqueID
    End Function

    ''' <summary>
    ''' No validation rules are registered, so no property value can break a rule.
    ''' </summary>
    Protected Overrides Sub AddBusinessRules()

    End Sub

    Protected Overrides Sub AddInstanceBusinessRules()

    End Sub

    Protected Overrides Sub AddAuthorizationRules()

    End Sub


    ''' <summary>
    ''' Friend factory for the parent collection. The private constructor marks the instance as a
    ''' child, so it is saved through its parent rather than on its own.
    ''' </summary>
    Friend Shared Function NewAppointment() As Appointment
        Return New Appointment()
    End Function

    ''' <summary>
    ''' dr must be positioned on a row that has every column the constructor reads by name. A
    ''' missing column makes the reader throw.
    ''' </summary>
    Friend Shared Function GetAppointment(ByVal dr As CSLA.Data.SafeDataReader) As Appointment
        Return New Appointment(dr)
    End Function

    Private Sub New()
        MarkAsChild()
    End Sub

    Private Sub New(ByVal dr As CSLA.Data.SafeDataReader)
        MarkAsChild()
        With dr
            ' SafeDataReader turns null columns into 0, False, an empty string or
            ' DateTime.MinValue, so nullable columns load without DBNull checks.
            m_uniqueID = dr.GetInt32("UniqueID")
            m_type = dr.GetInt32("Type")
            m_startDate = dr.GetDateTime("StartDate")
            m_endDate = dr.GetDateTime("EndDate")
            m_allDay = dr.GetBoolean("AllDay")
            m_subject = dr.GetString("Subject")
            m_location = dr.GetString("Location")
            m_description = dr.GetString("Description")
            m_status = dr.GetInt32("Status")
            m_label = dr.GetInt32("Label")
            m_resourceID = dr.GetInt32("ResourceID")
            m_reminderInfo = dr.GetString("ReminderInfo")
            m_recurrenceInfo = dr.GetString("RecurrenceInfo")
            m_customField1 = dr.GetString("CustomField1")

        End With
        ' After loading, IsNew and IsDirty are both False. Insert and Update then do nothing until
        ' some property changes.
        MarkOld()
    End Sub

    Friend Sub Insert(ByVal cn As System.Data.SqlServerCe.SqlCeConnection)
        ' A clean object sends no SQL and keeps its current UniqueID.
        If Not IsDirty Then Exit Sub
        Using cm As System.Data.SqlServerCe.SqlCeCommand = cn.CreateCommand
            cm.CommandText = "INSERT INTO Appointments(Type, StartDate, EndDate, AllDay, Subject, Location, Description, Status, Label, ResourceID, ReminderInfo, RecurrenceInfo, CustomField1)  " & _
              "VALUES(@Type,@StartDate,@EndDate,@AllDay,@Subject,@Location,@Description,@Status,@Label,@ResourceID,@ReminderInfo,@RecurrenceInfo,@CustomField1);"
            ' DoInsert executes the INSERT and calls MarkOld. The key is filled in afterwards from
            ' the identity query.
            DoInsert(cm)
            Using cmdIdentity As New System.Data.SqlServerCe.SqlCeCommand
                cmdIdentity.Connection = cn
                cmdIdentity.CommandType = System.Data.CommandType.Text
                ' SQL Server Compact executes one statement per command, so the generated key is
                ' fetched with a second command.
                cmdIdentity.CommandText = "Select @@IDENTITY"
                Dim Id As Object = cmdIdentity.ExecuteScalar
                ' CInt converts the returned identity value into the Integer key that GetIdValue
                ' and Update use.
                m_uniqueID = CInt(Id)
            End Using

        End Using
    End Sub

    Friend Sub Update(ByVal cn As System.Data.SqlServerCe.SqlCeConnection)
        ' Only a dirty object sends an UPDATE. The row is matched by UniqueID, so the object must
        ' carry the key it was loaded with or the key that Insert set.
        If Not IsDirty Then Exit Sub
        Using cm As System.Data.SqlServerCe.SqlCeCommand = cn.CreateCommand
            cm.CommandText = "Update Appointments set Type=@Type,StartDate=@StartDate,EndDate=@EndDate,AllDay=@AllDay,Subject=@Subject,Location=@Location,Description=@Description,Status=@Status,Label=@Label,ResourceID=@ResourceID,ReminderInfo=@ReminderInfo,RecurrenceInfo=@RecurrenceInfo,CustomField1=@CustomField1 Where UniqueID=@UniqueID"
            DoUpdate(cm)
        End Using
    End Sub

    ''' <summary>
    ''' Binds each editable field by name to the placeholders in Insert's SQL. UniqueID is not bound
    ''' because the database generates it.
    ''' </summary>
    Private Sub DoInsert(ByVal cm As System.Data.SqlServerCe.SqlCeCommand)
        cm.CommandType = System.Data.CommandType.Text

        cm.Parameters.AddWithValue("@Type", m_type)
        cm.Parameters.AddWithValue("@StartDate", m_startDate)
        cm.Parameters.AddWithValue("@EndDate", m_endDate)
        cm.Parameters.AddWithValue("@AllDay", m_allDay)
        cm.Parameters.AddWithValue("@Subject", m_subject)
        cm.Parameters.AddWithValue("@Location", m_location)
        cm.Parameters.AddWithValue("@Description", m_description)
        cm.Parameters.AddWithValue("@Status", m_status)
        cm.Parameters.AddWithValue("@Label", m_label)
        cm.Parameters.AddWithValue("@ResourceID", m_resourceID)
        cm.Parameters.AddWithValue("@ReminderInfo", m_reminderInfo)
        cm.Parameters.AddWithValue("@RecurrenceInfo", m_recurrenceInfo)
        cm.Parameters.AddWithValue("@CustomField1", m_customField1)

        cm.ExecuteNonQuery()
        ' MarkOld clears IsNew and IsDirty. A second Insert on the same object then returns early
        ' at the IsDirty check.
        MarkOld()
    End Sub

    Private Sub DoUpdate(ByVal cm As System.Data.SqlServerCe.SqlCeCommand)
        cm.CommandType = System.Data.CommandType.Text

        cm.Parameters.AddWithValue("@Type", m_type)
        cm.Parameters.AddWithValue("@StartDate", m_startDate)
        cm.Parameters.AddWithValue("@EndDate", m_endDate)
        cm.Parameters.AddWithValue("@AllDay", m_allDay)
        cm.Parameters.AddWithValue("@Subject", m_subject)
        cm.Parameters.AddWithValue("@Location", m_location)
        cm.Parameters.AddWithValue("@Description", m_description)
        cm.Parameters.AddWithValue("@Status", m_status)
        cm.Parameters.AddWithValue("@Label", m_label)
        cm.Parameters.AddWithValue("@ResourceID", m_resourceID)
        cm.Parameters.AddWithValue("@ReminderInfo", m_reminderInfo)
        cm.Parameters.AddWithValue("@RecurrenceInfo", m_recurrenceInfo)
        cm.Parameters.AddWithValue("@CustomField1", m_customField1)
        cm.Parameters.AddWithValue("@UniqueID", m_uniqueID)
        cm.ExecuteNonQuery()
        ' Clearing IsDirty makes a repeated save send no further UPDATE until another property
        ' changes.
        MarkOld()
    End Sub

    ''' <summary>
    ''' Used for items the parent is removing.
    ''' </summary>
    Friend Sub DeleteSelf(ByVal cn As System.Data.SqlServerCe.SqlCeConnection)
        ' if we're not dirty then don't update the database
        If Not IsDirty Then Exit Sub

        ' if we're new then don't update the database
        If IsNew Then Exit Sub

        ' Deletes through the shared method by key, so the delete depends only on m_uniqueID and
        ' not on the field values.
        DeleteAppointment(cn, m_uniqueID)
        ' MarkNew sets IsNew again, so the object no longer claims a stored row after its row is
        ' gone.
        MarkNew()
    End Sub

    ''' <summary>
    ''' Deletes by key alone, with no object-state checks. An id that has no row deletes nothing and
    ''' raises no error.
    ''' </summary>
    Friend Overloads Shared Sub DeleteAppointment(ByVal cn As System.Data.SqlServerCe.SqlCeConnection, ByVal id As Integer)
        Using cm As System.Data.SqlServerCe.SqlCeCommand = cn.CreateCommand
            cm.CommandType = System.Data.CommandType.Text
            cm.CommandText = "Delete From Appointments Where UniqueID=@UniqueID"
            cm.Parameters.AddWithValue("@UniqueID", id)
            cm.ExecuteNonQuery()
        End Using
    End Sub
End Class
