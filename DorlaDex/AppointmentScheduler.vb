Imports SolroVia.Library
Imports DevExpress.Utils

''' <summary>
''' Shows instructors and all appointments in a scheduler, lets the user add one-hour appointments,
''' and saves the whole list in one call. objAppointments is the shared state: Load fills and binds
''' it, the new-appointment button adds to it, and Save replaces it with the saved copy and rebinds.
''' Load must have succeeded before the add or save buttons are used, because both work on
''' objAppointments.
''' </summary>
Public NotInheritable Class AppointmentScheduler

#Region "Fields"

    Dim objAppointments As Appointments
    Dim imageCollection1 As ImageCollection = New ImageCollection()

#End Region

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf AppointmentScheduler_Load
    End Sub

    Private Sub AppointmentScheduler_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            EmployeesBindingSource.DataSource = EmployeesRO.GetEmployeesRO(EmployeeType.Instructor)
            objAppointments = Appointments.GetAppointments()
            AppointmentsBindingSource.DataSource = objAppointments
            ' Makes the scheduler re-read both binding sources, so it shows the lists just bound.
            SchedulerStorage1.RefreshData()
        Catch ex As Csla.DataPortalException
            ' Csla wraps business-layer failures, and BusinessException is the inner exception
            ' that caused them.
            MessageBox.Show(ex.BusinessException.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a one-hour appointment for the chosen instructor on the day shown.
    ''' </summary>
    Private Sub btnNewAppointment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewAppointment.Click
        Dim apt As Appointment = objAppointments.AddNew()
        ' CInt of an empty selection (Nothing) gives ResourceID 0.
        apt.ResourceID = CInt(ResourcesComboBoxControl1.EditValue)
        ' Only the current hour is added to the first visible day. With the view on a day at
        ' midnight and the clock at 14:37, the appointment runs from 14:00 to 15:00 on that day.
        apt.StartDate = SchedulerControl1.Start.AddHours(Now.Hour)
        apt.EndDate = apt.StartDate.AddHours(1)
        SchedulerStorage1.RefreshData()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Using New WaitCursorScope("Saving...")
            Try
                ' Saves a clone, so a failed save keeps the unsaved list on screen.
                objAppointments = objAppointments.Clone().Save()
                ' Save returns a new object, so the binding source must be pointed at it again.
                AppointmentsBindingSource.DataSource = objAppointments
                SchedulerStorage1.RefreshData()
            Catch ex As Csla.DataPortalException
                MessageBox.Show(ex.BusinessException.ToString, "Save Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "Save Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Using
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Protected Overrides Function GetIdValue() As Object
        Return "Appointment Scheduler"
    End Function

    Public Overrides Function ToString() As String
        ' Replaces the identifier-based text from BaseUserControl with a fixed resource string, so
        ' every instance shows the same caption.
        Return ResourceStrings.GetString(-1516743986)
    End Function

End Class 'form class
