' Hosts record editors as child documents inside ContentPanel and sends menu clicks to them. Each
' ShowEdit or Create routine first scans ContentPanel.Controls for an open editor already bound to
' the same record and activates it. Only when none matches does it load the business object
' through its static factory inside a WaitCursorScope and pass a new editor to AddChildForm,
' showing the DataPortalException's BusinessException on failure. Select dialogs run modally and
' their chosen ID feeds those same routines, while list and report windows open through My.Forms
' default instances. The Window menu and form title follow the BaseUserControl children
' ContentPanel holds, and a shutdown hook saves My.Settings.
Imports SolroVia.Library

Partial Public Class MainForm
    Inherits Form

#Region " Void Certificate Buttons "
    Public Sub ShowEditVoidCertificate(ByVal VoidCertificateID As Integer)
        ' Only the first open VoidCertificateForm whose certificate ID equals the requested one is
        ' reused; Exit Sub then skips loading, so one record never gets two editors from this
        ' routine.
        For Each ctl As Control In ContentPanel.Controls
            If TypeOf ctl Is VoidCertificateForm Then
                Dim frm As VoidCertificateForm = DirectCast(ctl, VoidCertificateForm)
                ' Integer.Equals compares by value, so an editor holding ID 42 matches a request
                ' for 42 even though the argument is boxed for the call.
                If frm.GetVoidCertificate().VoidCertificateID.Equals(VoidCertificateID) Then
                    ActivateChildForm(frm)
                    Exit Sub
                End If
            End If
        Next

        ' The Using block disposes the scope on every way out, including after a caught exception,
        ' so the wait state set up for the load does not outlive this call.
        Using ws As New WaitCursorScope("Creating Void Certificate Form...")
            Try
                ' The fetch runs as the constructor argument, so if GetVoidCertificate throws,
                ' neither the form nor AddChildForm is reached and nothing is added to
                ' ContentPanel.
                AddChildForm(New VoidCertificateForm(VoidCertificate.GetVoidCertificate(VoidCertificateID)))
            Catch ex As Csla.DataPortalException
                ' CSLA's DataPortalException wraps the exception raised behind the data portal;
                ' BusinessException exposes that inner one, so the user sees the business-level
                ' cause rather than the portal wrapper. This catch must stay above the general
                ' Exception catch or it could never be reached.
                MessageBox.Show(ex.BusinessException.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Using
    End Sub
#End Region

#Region " Traffic School "

    Public Sub ShowEditTrafficSchool(ByVal TrafficSchoolID As Integer)
        For Each ctl As Control In ContentPanel.Controls
            If TypeOf ctl Is TrafficSchoolForm Then
                Dim frm As TrafficSchoolForm = DirectCast(ctl, TrafficSchoolForm)
                ' The same reuse check as for void certificates, keyed on TrafficSchoolID from the
                ' form's bound object.
                If frm.GetTrafficSchool().TrafficSchoolID.Equals(TrafficSchoolID) Then
                    ActivateChildForm(frm)
                    Exit Sub
                End If
            End If
        Next

        Using wc As New WaitCursorScope("Creating Traffic School")
            Try
                AddChildForm(New TrafficSchoolForm(TrafficSchool.GetTrafficSchool(TrafficSchoolID)))
            Catch ex As Csla.DataPortalException
                MessageBox.Show(ex.BusinessException.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' There is no Try here, so an exception from NewTrafficSchool leaves the Using block, the
    ''' scope is still disposed, and the exception escapes this Click handler.
    ''' </summary>
    Private Sub AddTrafficSchool(ByVal e As Object, ByVal a As EventArgs) Handles NewTrafficSchoolToolStripMenuItem.Click
        Using ws As New WaitCursorScope("Creating New Traffic School Enrollment")
            AddChildForm(New TrafficSchoolForm(TrafficSchool.NewTrafficSchool))
        End Using
    End Sub
    Private Sub EditTrafficSchool(ByVal e As Object, ByVal a As System.EventArgs) Handles EditTrafficSchoolToolStripMenuItem.Click
        Dim f As TrafficSchoolSelect = New TrafficSchoolSelect
        f.Text = "Edit Permit"
        ' Only an OK result passes the selected ID on; Cancel or closing the dialog does nothing,
        ' and ShowEditTrafficSchool then decides whether to reuse an open editor.
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            ShowEditTrafficSchool(f.TrafficSchoolID)
        End If

    End Sub
    Private Sub DeleteTrafficSchool(ByVal e As Object, ByVal a As EventArgs) Handles DeleteTrafficSchoolToolStripMenuItem.Click
        Dim f As TrafficSchoolSelect = New TrafficSchoolSelect
        f.Text = "Remove Traffic School"

        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The ID is read before the confirmation box so the choice made in the select dialog
            ' is fixed before any further user interaction.
            Dim id As Integer = f.TrafficSchoolID
            ' Button2 makes No the default button, so pressing Enter on this prompt does not
            ' delete.
            If MessageBox.Show("Are you sure you want to remove this Traffic School record?", "Remove?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Using ws As New WaitCursorScope("Removing Traffic School")
                    Try
                        ' The delete works by ID alone and touches no form in ContentPanel;
                        ' failures of either kind are reported under a "Remove Failed" caption and
                        ' the method returns normally.
                        TrafficSchool.DeleteTrafficSchool(id)
                    Catch ex As Csla.DataPortalException
                        MessageBox.Show(ex.BusinessException.ToString, "Remove Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Catch ex As Exception
                        MessageBox.Show(ex.ToString, "Remove Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                End Using
            End If
        End If

    End Sub
#End Region

#Region " DMV "

    Public Sub ShowEditDMV(ByVal dmvID As Integer)
        For Each ctl As Control In ContentPanel.Controls
            If TypeOf ctl Is DmvAppointmentEditForm Then
                Dim frm As DmvAppointmentEditForm = DirectCast(ctl, DmvAppointmentEditForm)
                ' Matching is on DMVAppointmentID of the appointment held by each open
                ' DmvAppointmentEditForm.
                If frm.GetAppointment().DMVAppointmentID.Equals(dmvID) Then
                    ActivateChildForm(frm)
                    Exit Sub
                End If

            End If
        Next

        Using ws As New WaitCursorScope("Creating DMV Appointment Form...")
            Try
                AddChildForm(New DmvAppointmentEditForm(DmvAppointment.GetDmvAppointment(dmvID)))
            Catch ex As Csla.DataPortalException
                MessageBox.Show(ex.BusinessException.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Using
    End Sub

    Private Sub EditDmvAppointment(ByVal e As Object, ByVal a As System.EventArgs) Handles EditDMVAppointmentToolStripMenuItem.Click
        Dim f As New DMVAppointmentSelect
        ' CenterScreen is set before ShowDialog, because StartPosition only takes effect when the
        ' form is first shown.
        f.StartPosition = FormStartPosition.CenterScreen
        f.Text = "Edit DMV Appointment"
        If f.ShowDialog = DialogResult.OK Then
            ShowEditDMV(f.DMVAppointmentID)
        End If

    End Sub

    Public Sub CreateDMVAppointment(ByVal StudentID As Integer)
        ' This MsgBox is modal, so nothing below runs until the user dismisses it.
        MsgBox("Creating DMV Appointment for StudentID " & StudentID, MsgBoxStyle.Information, Application.ProductName)
        ' An unsaved new appointment already open for this student is brought to the front.
        For Each ctl As Control In ContentPanel.Controls
            If TypeOf ctl Is DmvAppointmentEditForm Then
                Dim frm As DmvAppointmentEditForm = DirectCast(ctl, DmvAppointmentEditForm)
                ' AndAlso stops at IsNew, so an already saved appointment for the same student
                ' never matches and a fresh new one is created instead. Example: an open unsaved
                ' appointment for student 7 is reused for a request for 7, but not for 8.
                If frm.GetAppointment().IsNew AndAlso frm.GetAppointment().StudentID.Equals(StudentID) Then
                    ActivateChildForm(frm)
                    Exit Sub
                End If
            End If
        Next
        Using ws As New WaitCursorScope("Creating DMV Appointment Form for Student Id #" & StudentID)
            Try
                ' This overload takes the student ID, unlike the parameterless NewDmvAppointment
                ' used for a blank appointment below.
                AddChildForm(New DmvAppointmentEditForm(DmvAppointment.NewDmvAppointment(StudentID)))
            Catch ex As Csla.DataPortalException
                MessageBox.Show(ex.BusinessException.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Using
    End Sub

    Private Sub SelectStudentForAppointment(ByVal e As Object, ByVal a As System.EventArgs) Handles SelectStudentToolStripMenuItem4.Click
        Dim f As StudentSelect = New StudentSelect
        f.Text = "Add Student to Current Traffic School"
        If f.ShowDialog = DialogResult.OK Then
            ' The student chosen here flows into CreateDMVAppointment, which shows its notice and
            ' then reuses or creates the unsaved appointment.
            CreateDMVAppointment(f.StudentID)
        End If
    End Sub

    Private Sub AddDmvAppointment(ByVal e As Object, ByVal a As EventArgs) Handles BlankDmvAppointmentMenuItem.Click

        Using ws As New WaitCursorScope("Creating New DMV Appointment Form...")
            ' No Try surrounds this call, so a failure in NewDmvAppointment escapes the Click
            ' handler after the scope is disposed.
            AddChildForm(New DmvAppointmentEditForm(DmvAppointment.NewDmvAppointment))
        End Using
    End Sub

    Private Sub RemoveDmvAppointment(ByVal e As Object, ByVal a As EventArgs) Handles DeleteDMVAppointmentToolStripMenuItem.Click

        Dim f As New DMVAppointmentSelect
        f.Text = "Delete DMV Appointment"
        If f.ShowDialog = DialogResult.OK Then
            Dim id As Integer = f.DMVAppointmentID

            ' As with traffic schools, Button2 makes No the default answer, and only an explicit
            ' Yes reaches the delete.
            If MessageBox.Show("Are you sure you want to cancel this DMV Appointment?", "Delete DMV Appointment", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Using ws As New WaitCursorScope("Cancelling DMV Appointment...")
                    Try
                        DmvAppointment.DeleteDmvAppointment(id)
                    Catch ex As Csla.DataPortalException
                        MessageBox.Show(ex.BusinessException.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Catch ex As Exception
                        MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                End Using
            End If
        End If

    End Sub

    Private Sub DoNothing(ByVal e As Object, ByVal a As EventArgs)
    End Sub
#End Region

#Region " Misc UI  "
    Private Sub ShowStudentList(ByVal e As Object, ByVal a As EventArgs) Handles StudentListMenuItem.Click
        Using ws As New WaitCursorScope("")
            ' My.Forms returns the project's default instance of the form, creating it on first
            ' access, so repeated clicks show the same window rather than new ones.
            My.Forms.StudentsListBrowse.Show()
        End Using
    End Sub

    Private Sub CloseForm(ByVal e As Object, ByVal a As EventArgs)
        Me.Close()
    End Sub

    Private Sub CloseMainForm(ByVal e As Object, ByVal a As EventArgs)
        Me.Close()
    End Sub

    Private Sub ShowCourseList(ByVal e As Object, ByVal a As EventArgs) Handles CourseListMenuItem.Click
        My.Forms.CoursesListBrowse.Show()
    End Sub

    Private Sub OpenDmvWebSite(ByVal e As Object, ByVal a As EventArgs) Handles DmvWebSiteMenuItem.Click
        ' Process.Start hands the string to the shell, which opens it with whatever handler the
        ' system associates with it.
        System.Diagnostics.Process.Start("www.dmv.org")
    End Sub

    Private Sub ShowEmployeeList(ByVal e As Object, ByVal a As EventArgs) Handles EmployeeListMenuItem.Click
        My.Forms.EmployeesListBrowse.Show()
    End Sub

    Private Sub OnLoginClicked(ByVal e As Object, ByVal a As EventArgs) Handles LoginMenuItem.Click
        ShowLogin()
    End Sub

    Private Sub ShowTrafficSchoolList(ByVal e As Object, ByVal a As EventArgs) Handles TrafficSchoolListMenuItem.Click
        My.Forms.TrafficSchoolListBrowse.Show()
    End Sub

    Private Sub ShowDmvAppointmentList(ByVal e As Object, ByVal a As EventArgs) Handles DmvAppointmentListMenuItem.Click
        My.Forms.DmvListBrowse.Show()
    End Sub

    Private Sub ShowVoidCertificatesByDate(ByVal e As Object, ByVal a As EventArgs) Handles VoidByDateToolStripMenuItem.Click
        My.Forms.VoidDateSelect.Show()
    End Sub

    Private Sub BackupDatabase(ByVal e As Object, ByVal a As EventArgs) Handles BackupDatabaseMenuItem.Click
        ' Mid is 1-based, so starting at Len("Data Source=")+1, which is 13, keeps everything
        ' after that prefix. Example: "Data Source=C:\Db\school.sdf" gives "C:\Db\school.sdf". The
        ' connection string must begin with that exact prefix and hold nothing after the path.
        Dim dataPath As String = Mid(SolroVia.Library.Database.SolroViaDBConnection, Len("Data Source=") + 1)
        ' The folder is everything before the last backslash, so "C:\Db\school.sdf" gives "C:\Db".
        ' A path with no backslash makes LastIndexOf return -1 and Substring throw.
        Dim dataFolder As String = dataPath.Substring(0, dataPath.LastIndexOf("\"c))
        ' The backup sits next to the source file and is named from the current time as
        ' yyyy-MM-dd(HH.mm.ss).SDF, with dots in place of colons because Windows file names cannot
        ' contain colons.
        Dim bkupPath As String = dataFolder & "\" _
                                 & DateTime.Now.ToString("yyyy-MM-dd") & "(" & DateTime.Now.ToString("HH.mm.ss") & ").SDF"

        ' The folder comes from the source file's own path, so it normally exists already; the
        ' check only matters if that file is missing, in which case the copy below still fails.
        If Not System.IO.Directory.Exists(dataFolder) Then
            System.IO.Directory.CreateDirectory(dataFolder)
        End If

        ' File.Copy does not overwrite here, so a second backup started within the same second
        ' fails and the error is shown instead of replacing the first.
        Try
            ' Example: a backup taken at 14:05:09 ends in "(14.05.09).SDF" beside the source file.
            System.IO.File.Copy(dataPath, bkupPath)       'copies it to it's new home
            MsgBox("The database has been backed up to: " & vbNewLine & bkupPath, MsgBoxStyle.Information, Application.ProductName)
        Catch ex As System.IO.IOException
            MessageBox.Show(ex.ToString, "Backup Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub AddStudent(ByVal e As Object, ByVal a As EventArgs) Handles AddStudentMenuItem.Click
        Using ws As New WaitCursorScope("Creating New Student")
            ' No Try here, so a failure from Student.NewStudent escapes the Click handler after
            ' the scope is disposed.
            AddChildForm(New StudentEditForm(Student.NewStudent))
        End Using
    End Sub

    Private Sub ShowAppointmentScheduler(ByVal e As Object, ByVal a As EventArgs) Handles AppointmentSchedulerButton.Click
        'make sure there isn't a form already created
        For Each ctl As Control In ContentPanel.Controls
            ' Any open AppointmentScheduler is reused regardless of its state, making this a
            ' single-instance screen; the same pattern holds for UserEditForm, CourseTypesForm,
            ' CertificateTypeEditor and LessonTypesForm below.
            If TypeOf ctl Is AppointmentScheduler Then
                ' The DirectCast requires AppointmentScheduler to derive from BaseUserControl,
                ' otherwise it throws InvalidCastException at run time.
                ActivateChildForm(DirectCast(ctl, BaseUserControl))
                Exit Sub
            End If
        Next

        Using ws As New WaitCursorScope("Initializing Book Appointments Screen")
            AddChildForm(New AppointmentScheduler)
        End Using       'creates the form if it doesn't yet exist
    End Sub

    Private Sub ShowAboutMessage(ByVal e As Object, ByVal a As EventArgs)
        MsgBox("", MsgBoxStyle.Information, Application.ProductName)
    End Sub

    Private Sub ShowPaymentsPerDate(ByVal e As Object, ByVal a As EventArgs) Handles PaymentsPerDateToolStripMenuItem.Click
        My.Forms.PaymentsPerDate.Show()
    End Sub

    Private Sub ShowAppointmentsPerDay(ByVal e As Object, ByVal a As EventArgs) Handles PerDayMenuItem.Click
        Using ws As New WaitCursorScope("")
            My.Forms.AppointmentDaySelect.Show()
        End Using
    End Sub

    Private Sub ShowUsers(ByVal e As Object, ByVal a As EventArgs) Handles EditUsersToolStripMenuItem.Click
        For Each ctl As Control In ContentPanel.Controls
            If TypeOf ctl Is UserEditForm Then
                ActivateChildForm(DirectCast(ctl, BaseUserControl))
                Exit Sub
            End If
        Next
        AddChildForm(New UserEditForm)
    End Sub

    Private Sub ShowAppointmentsPerWeek(ByVal e As Object, ByVal a As EventArgs) Handles PerWeekMenuItem.Click
        My.Forms.AppointmentWeekSelect.Show()
    End Sub

    Private Sub CreateCourseForStudent(ByVal e As Object, ByVal a As EventArgs) Handles CreateCourseMenuItem.Click
        Dim f As StudentSelect = New StudentSelect
        f.Text = "Add Student to Current Traffic School"
        If f.ShowDialog = DialogResult.OK Then
            ' CreateCourse receives the StudentID chosen in the modal select dialog; Cancel skips
            ' it.
            CreateCourse(f.StudentID)
        End If

    End Sub

    Private Sub RebuildWindowMenu2(ByVal e As Object, ByVal a As System.EventArgs)

        ' The collection is held by reference, so clearing and adding below change the Window menu
        ' directly.
        Dim itemClctn As ToolStripItemCollection = Me.WindowMenuItem.DropDownItems

        For Each itm As ToolStripItem In itemClctn
            ' Each old item's Click handler is detached before Clear, so the discarded items hold
            ' no delegate back to this form.
            RemoveHandler itm.Click, AddressOf ActivateDocumentFromMenu
        Next
        itemClctn.Clear()

        ' Only BaseUserControl documents get a menu entry; any other controls inside ContentPanel
        ' are skipped.
        For Each ctl As Control In ContentPanel.Controls
            If TypeOf ctl Is BaseUserControl Then
                Dim tlbWindowActivate As New ToolStripMenuItem
                ' The entry shows ctl.ToString, and Tag keeps the control itself so
                ' ActivateDocumentFromMenu can find it without a lookup; entries follow
                ' ContentPanel.Controls order.
                tlbWindowActivate.Text = ctl.ToString
                tlbWindowActivate.Tag = ctl
                AddHandler tlbWindowActivate.Click, AddressOf ActivateDocumentFromMenu
                itemClctn.Add(tlbWindowActivate)
            End If
        Next
    End Sub

    Private Sub ActivateDocumentFromMenu(ByVal e As Object, ByVal a As System.EventArgs)
        ' Here e is the sender, which must be a ToolStripItem whose Tag holds a BaseUserControl,
        ' as RebuildWindowMenu2 sets up; any other sender makes a DirectCast throw.
        Dim itm As BaseUserControl = DirectCast(DirectCast(e, ToolStripItem).Tag, BaseUserControl)
        ActivateChildForm(itm)
    End Sub

    Public ReadOnly Property DocumentCount() As Integer
        Get
            Dim i As Integer
            ' Only BaseUserControl children are counted, and the result is 0 when ContentPanel
            ' holds none.
            For Each ctl As Control In ContentPanel.Controls
                If TypeOf ctl Is BaseUserControl Then
                    i = i + 1
                End If
            Next
            Return i
        End Get
    End Property

    Private Sub OnDocumentClosed(ByVal e As Object, ByVal a As System.EventArgs)
        With DirectCast(e, BaseUserControl)
            ' Detaching Closed first means the disposed control keeps no delegate to this form and
            ' cannot run this handler again.
            RemoveHandler .Closed, AddressOf OnDocumentClosed
            .Visible = False
            ' Removing before Dispose takes the control out of ContentPanel.Controls, which
            ' DocumentCount and the title loop below both read.
            ContentPanel.Controls.Remove(DirectCast(e, Control))
            ' The control is disposed only after it has left ContentPanel.Controls, so the count
            ' below already leaves it out.
            DirectCast(e, Control).Dispose()

            ' With no documents left, the Window menu is disabled and the title falls back to the
            ' product name alone.
            If DocumentCount = 0 Then
                WindowMenuItem.Enabled = False
                Me.Text = Application.ProductName
            Else
                WindowMenuItem.Enabled = True

                ' The title is taken from the first remaining BaseUserControl in Controls order,
                ' which need not be the document the user sees on top.
                For Each ctl As Control In ContentPanel.Controls
                    If TypeOf ctl Is BaseUserControl Then

                        Me.Text = "SolroVia Driving School - " + ctl.ToString
                        Exit For
                    End If
                Next

            End If
        End With

    End Sub

    Private Sub EditCompanyMenuClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CompanyInformationToolStripMenuItem.Click
        ShowEditCompany()
    End Sub

    Public Sub ShowEditCompany()
        For Each ctrl As System.Windows.Forms.Control In ContentPanel.Controls
            If TypeOf ctrl Is CompanyEditForm Then
                Dim iFrm As CompanyEditForm = DirectCast(ctrl, CompanyEditForm)
                ' An open CompanyEditForm is reused only when its company's ID equals 1000; an
                ' open one holding any other ID is passed over and a second form is added.
                If iFrm.GetCompany().CompanyID.Equals(1000) Then
                    ActivateChildForm(iFrm)
                    Exit Sub
                End If
            End If
        Next

        Using ws As New WaitCursorScope("Creating Company Information Form...")
            Try

                ' GetCompany takes no ID here, so which company is loaded is decided inside the
                ' Company class, not by this routine.
                AddChildForm(New CompanyEditForm(Company.GetCompany))

            Catch ex As Csla.DataPortalException                                    ' Only handles Data Portal Exceptions
                MessageBox.Show(ex.BusinessException.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End Using


    End Sub
    Private Sub UpdateClockText(ByVal e As Object, ByVal a As EventArgs) Handles RefreshTimer.Tick
        ' Runs on every RefreshTimer tick. The "hh" specifier is a 12-hour clock and the pattern
        ' has no AM/PM marker, so 14:05:09 is shown as 02:05:09.
        ToolStripStatusTime.Text = DateTime.Now.ToString("MMMM d, yyyy    hh:mm:ss")
    End Sub

    Private Sub ShowCourseTypes(ByVal e As Object, ByVal a As EventArgs) Handles EditCourseTypesToolStripMenuItem.Click
        For Each ctl As Control In ContentPanel.Controls
            If TypeOf ctl Is CourseTypesForm Then
                ActivateChildForm(DirectCast(ctl, BaseUserControl))
                Exit Sub
            End If
        Next
        AddChildForm(New CourseTypesForm)
    End Sub

    Private Sub ShowCertificateTypes(ByVal e As Object, ByVal a As EventArgs) Handles EditCertificateTypesToolStripMenuItem.Click
        For Each ctl As Control In ContentPanel.Controls
            If TypeOf ctl Is CertificateTypeEditor Then
                ActivateChildForm(DirectCast(ctl, BaseUserControl))
                Exit Sub
            End If
        Next
        AddChildForm(New CertificateTypeEditor)
    End Sub

    Private Sub ShowDriverEducationCertificates(ByVal e As Object, ByVal a As EventArgs) Handles DriverEducationCertificatesMenuItem.Click
        ' Unlike the My.Forms windows, each click builds a new CertificateSelect, so repeated
        ' clicks open separate windows.
        Dim frm As New CertificateSelect
        Using ws As New WaitCursorScope("Adjusting Form")
            ' The radio button is set before Show, so the window opens with this certificate
            ' filter already chosen; the four handlers below differ only in which radio they
            ' check.
            frm.DriverEducationRadio.Checked = True
            frm.Show()
        End Using
    End Sub

    Private Sub ShowBtwCertificates(ByVal e As Object, ByVal a As EventArgs) Handles BtwCertificatesMenuItem.Click
        Dim frm As New CertificateSelect
        Using ws As New WaitCursorScope("Adjusting Form")
            frm.BtwRadio.Checked = True
            frm.Show()
        End Using
    End Sub

    Private Sub ShowStudentLicenseCertificates(ByVal e As Object, ByVal a As EventArgs) Handles StudentLicenseCertificatesMenuItem.Click
        Dim frm As New CertificateSelect
        Using ws As New WaitCursorScope("Adjusting Form")
            frm.StudentLicenseRadio.Checked = True
            frm.Show()
        End Using
    End Sub

    Private Sub ShowEdTrainingCertificates(ByVal e As Object, ByVal a As EventArgs) Handles EdTrainingCertificatesMenuItem.Click
        Dim frm As New CertificateSelect
        Using ws As New WaitCursorScope("Adjusting Form")
            frm.EdTrainingRadio.Checked = True
            frm.Show()
        End Using
    End Sub

    Private Sub ShowAllCertificates(ByVal e As Object, ByVal a As EventArgs) Handles AllToolStripMenuItem.Click
        Dim frm As New CertificateSelect
        Using ws As New WaitCursorScope("Adjusting Form")
            frm.AllRadio.Checked = True
            frm.Show()
        End Using
    End Sub

    Private Sub ConfirmExit(ByVal e As Object, ByVal a As EventArgs) Handles ExitProgramMenuItem.Click, ExitProgramButton.Click
        Dim key As String
        Dim answer As String = String.Empty
        key = ""
        ' Closing goes ahead only when AppConstants.IsAvailable and then AppConstants.Release both
        ' return True for key; if Release returns False the prompt is answered but nothing closes.
        If AppConstants.IsAvailable(key) Then
            ' CStr of a MsgBoxResult gives its numeric text, so Yes becomes "6" and No becomes
            ' "7".
            answer = CStr(MsgBox("Are you sure you want to close " & Application.ProductName & "?", MsgBoxStyle.YesNo, "Close?"))
            ' CDbl turns that text back into a number, and only 6, which is MsgBoxResult.Yes,
            ' passes.
            If CDbl(answer) = 6 Then
                If AppConstants.Release(key) Then
                    ' The form is disposed before Application.Exit is called.
                    Me.Dispose()
                    Application.Exit()
                End If
            End If
        Else
            MsgBox("", MsgBoxStyle.Information, "Close?")
        End If
    End Sub

    Private Sub ShowUpdateForm(ByVal e As Object, ByVal a As EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        My.Forms.UpdateForm.Show()
    End Sub

    Private Sub LaunchStartupFile(ByVal e As Object, ByVal a As EventArgs) Handles StartupFileMenuItem.Click
        Dim path As String = Application.StartupPath.ToLower() & ""
        ' Process.Start is reached only when File.Exists reports a file at path; any other outcome
        ' shows the critical message instead.
        If System.IO.File.Exists(path) Then
            System.Diagnostics.Process.Start(path)
        Else
            MsgBox("", MsgBoxStyle.Critical, Application.ProductName)
        End If
    End Sub

    Private Sub ShowAboutBox(ByVal e As Object, ByVal a As EventArgs) Handles AboutMenuItem.Click
        My.Forms.AboutBox.Show()
    End Sub

    Private Sub ShowStatistics(ByVal e As Object, ByVal a As EventArgs) Handles StatisticsLabel.Click
        My.Forms.Statistics.Show()
    End Sub

    Private Sub ShowLessonTypes(ByVal e As Object, ByVal a As EventArgs) Handles EditLessonTypesMenuItem.Click
        For Each ctl As Control In ContentPanel.Controls
            If TypeOf ctl Is LessonTypesForm Then
                ActivateChildForm(DirectCast(ctl, BaseUserControl))
                Exit Sub
            End If
        Next
        AddChildForm(New LessonTypesForm)
    End Sub

#End Region

End Class

#Region "Designer Generated My"

Namespace My
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Synchronized wraps the single settings object so that property reads and writes from
        ''' different threads are serialized.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"

#If _MyType = "WindowsForms" Then
        ''' <summary>
        ''' Set once the shutdown handler is attached, so Default registers AutoSaveSettings at most
        ''' once.
        ''' </summary>
        Private Shared addedHandler As Boolean

        ''' <summary>
        ''' The lock object that guards the check and the setting of addedHandler.
        ''' </summary>
        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            ' Saving on shutdown only happens when the application's SaveMySettingsOnExit option
            ' is on.
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                ' The outer check skips the lock on later calls; the inner check inside SyncLock
                ' stops two threads that both passed the outer check from adding the handler
                ' twice.
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                ' The same shared instance is returned on every call, whether or not the handler
                ' was just added.
                Return defaultInstance
            End Get
        End Property
    End Class

    ''' <summary>
    ''' HideModuleName lets code write My.Settings without naming MySettingsProperty.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As MySettings
            Get
                ' Goes through MySettings.Default, so the first access to My.Settings also
                ' attaches the shutdown save.
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace

#End Region
