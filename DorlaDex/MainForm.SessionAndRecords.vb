' Runs the main window's session. On load it creates any missing data files, makes sure at least
' one user exists, checks the licence or evaluation state, and then starts a session that either
' uses the Windows principal or runs a login loop. Each record command for students, employees,
' courses and void certificates gets an ID from a modal select dialog, asks for confirmation
' before a delete, and calls the matching business-library method inside a WaitCursorScope.
' Editors are BaseUserControl panes hosted in ContentPanel, and the Window menu is rebuilt from
' those panes each time it opens. Menu state follows the signed-in principal's rights.
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports Csla.Data
Imports Infralution.Licensing
Imports SolroVia

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' WithEvents lets Handles clauses on other methods bind to these items' events.
	''' </summary>
	Friend WithEvents AppointmentsReportMenuItem As ToolStripMenuItem
	Friend WithEvents PerDayMenuItem As ToolStripMenuItem
	Friend WithEvents PerWeekMenuItem As ToolStripMenuItem
	Friend WithEvents LessonTypesMenuItem As ToolStripMenuItem
	Friend WithEvents EditLessonTypesMenuItem As ToolStripMenuItem

#Region " Private"

	''' <summary>
	''' When no licence is found, the install dialog is offered first, so a user can register before
	''' the evaluation check runs. This also sets the enabled state of RegisterToolStripMenuItem and
	''' CheckForUpdatesToolStripMenuItem.
	''' </summary>
	Private Function CheckTrialLicense() As Integer  'Returns 0 = unlicensed, 1 = Trial, 2 = purchased.
		' returnValue starts at 0. It becomes 1 only on the in-trial path and 2 only when a
		' licence is found, so both expired outcomes report 0.
		Dim returnValue As Integer = 0
		Dim licenser As New EncryptedLicenseProvider
		' The licence is looked up by its product key in _commonDataFolder, and Nothing means none
		' was found there.
		Dim license As EncryptedLicense = licenser.GetLicense("DSCZenbelio", _commonDataFolder)
		If license Is Nothing Then
			Dim lif As New LicenseInstallForm
			' The dialog's return value replaces license, so a key installed here counts on this
			' same run.
			license = lif.ShowDialog("DS Commander License Not Registered", "DSCZenbelio", _commonDataFolder)
		End If

		' With no licence, update checks are disabled and the evaluation monitor decides between
		' expired and trial.
		If (license Is Nothing) Then
			CheckForUpdatesToolStripMenuItem.Enabled = False
			Dim em As New EvaluationMonitor("DSCZenbelio")
			' Or evaluates both operands, and either one marks the evaluation as expired. For
			' example, DaysInUse 16 is expired, while 15 still shows the in-use message.
			If (em.DaysInUse > 15 Or em.Invalid) Then 'Expired
				Dim result As String = String.Empty
				Dim message As String = String.Empty
				message = "DS Commander evaluation period has expired.  Do you want to purchase a License?"
				result = MessageBox.Show(message, "DS Commander License Not Registered", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
				If (result = System.Windows.Forms.DialogResult.Yes) Then
					' Opens the page in the default browser. returnValue stays 0 whichever button
					' is pressed, so OnFormLoad exits the application in both cases.
					Process.Start("http://www.dscommander-vendor.example/dscommander/trial.cfm")
					returnValue = 0
				Else
					returnValue = 0
				End If
			Else
				' Inside the trial the user sees the day count and gets 1, which lets OnFormLoad
				' start the session.
				MessageBox.Show(String.Format("DS Commander has been in use {0} days.", em.DaysInUse), "DS Commander License Not Registered", MessageBoxButtons.OK, MessageBoxIcon.Information)
				returnValue = 1
			End If
		Else
			' A licence turns off the Register item and turns on update checks.
			returnValue = 2
			RegisterToolStripMenuItem.Enabled = False
			CheckForUpdatesToolStripMenuItem.Enabled = True
		End If
		Return returnValue
	End Function

	''' <summary>
	''' Runs the same lookup and install dialog as CheckTrialLicense but returns nothing and acts
	''' directly. On expiry, No ends the thread's message loop through Application.ExitThread, while
	''' Yes opens the purchase page and lets execution continue.
	''' </summary>
	Private Sub EnforceLicense()
		Dim licenser As New EncryptedLicenseProvider
		Dim license As EncryptedLicense = licenser.GetLicense("DSCZenbelio", _commonDataFolder)

		If license Is Nothing Then
			Dim lif As New LicenseInstallForm
			license = lif.ShowDialog("DS Commander License Not Registered", "DSCZenbelio", _commonDataFolder)
		End If

		If (license Is Nothing) Then
			CheckForUpdatesToolStripMenuItem.Enabled = False
			Dim em As New EvaluationMonitor("DSCZenbelio")
			' More than 30 days or an invalid monitor counts as expired here. At day 30 the in-use
			' message is still shown.
			If (em.DaysInUse > 30 Or em.Invalid) Then 'Expired
				Dim result As String = String.Empty
				Dim message As String = String.Empty
				message = "DS Commander evaluation period has expired.  Do you want to purchase a License?"
				result = MessageBox.Show(message, "DS Commander License Not Registered", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
				If (result = System.Windows.Forms.DialogResult.Yes) Then
					Process.Start("http://www.dscommander-vendor.example/dscommander/trial.cfm")
				Else
					Application.ExitThread()
				End If
			Else
				MessageBox.Show(String.Format("DS Commander has been in use {0} days.", em.DaysInUse), "DS Commander License Not Registered", MessageBoxButtons.OK, MessageBoxIcon.Information)
			End If
		Else
			RegisterToolStripMenuItem.Enabled = False
			CheckForUpdatesToolStripMenuItem.Enabled = True
		End If
	End Sub

	''' <summary>
	''' The form is hidden before the licence check, and ShowLogin shows it again after a successful
	''' login. A result of 0 ends the application.
	''' </summary>
	Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		SolroVia.Library.Database.CreateMissingFiles()
		Dim users As SolroVia.Library.Users = Library.Users.GetUsers()
		' The UserEditor opens modally only when the user list is empty, so a first account can be
		' added before any login prompt.
		If users.Count = 0 Then
			Dim ue As New UserEditor
			ue.Text = "Add User"
			ue.ShowDialog()
		End If
		Me.Hide()
		If CheckTrialLicense() = 0 Then
			Application.Exit()
		Else
			StartSession()
		End If
	End Sub

	Private Sub StartSession()
		' The timer ticks every 1000 ms. The status bar date is set only once, at session start.
		RefreshTimer.Interval = 1000
		RefreshTimer.Start()
		ToolStripStatusDate.Text = DateTime.Now.ToShortDateString

		' Windows authentication takes the principal from the Windows account and shows no login
		' dialog. Any other authentication type goes through ShowLogin.
		If Csla.ApplicationContext.AuthenticationType = "Windows" Then
			System.AppDomain.CurrentDomain.SetPrincipalPolicy(System.Security.Principal.PrincipalPolicy.WindowsPrincipal)
		Else
			ShowLogin()
		End If
		' Menu state is computed after the principal is set, so the rights checks see the current
		' user.
		UpdateMenuState()
	End Sub


	Private Sub OnLogoutClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoutButton.Click
		ShowLogin()
	End Sub

	''' <summary>
	''' Allows up to three login attempts. An authenticated OK shows the form and stops, a non-OK
	''' result closes the form at once, and a third failed attempt closes the form.
	''' </summary>
	Private Sub ShowLogin()
		Dim loginCount As Integer = 0

		For loginCount = 1 To 3

			' Logging out before each prompt means a failed attempt leaves no earlier identity
			' signed in.
			SolroVia.Library.Security.SolroViaPrincipal.Logout()

			My.Forms.LoginForm.ShowDialog(Me)

			' The principal is read after the dialog closes, so it reflects whatever the login
			' did.
			Dim p As System.Security.Principal.IPrincipal = Csla.ApplicationContext.User
			If My.Forms.LoginForm.DialogResult = Windows.Forms.DialogResult.OK Then
				If p.Identity.IsAuthenticated Then
					UserLabel.Text = "User:  " & p.Identity.Name
					LogoutButton.Text = "Logout"
					Me.Show()
					Exit For
				Else
					MsgBox("Invalid username or password.", MsgBoxStyle.Exclamation, "DS Commander License Not Registered")
					' On the third failure the form is closed, and the loop then ends because
					' loginCount has reached its upper bound. For example, attempts 1 and 2 only
					' warn, and attempt 3 warns and then closes.
					If loginCount >= 3 Then
						MsgBox("You have exceeded the number of allowed retry attempts.", MsgBoxStyle.Critical, "DS Commander License Not Registered")
						Me.Close()
					End If
				End If
			Else
				' Cancelling, or any result other than OK, closes the main form without further
				' attempts.
				Me.Close()
				Exit For
			End If
		Next

		' Rights change with the user, so menus are refreshed and each open pane is asked to
		' check its rights again.
		UpdateMenuState()

		' Only BaseUserControl panes are notified, and other controls in ContentPanel are skipped.
		For Each ctl As Control In ContentPanel.Controls
			If TypeOf ctl Is BaseUserControl Then
				DirectCast(ctl, BaseUserControl).RaiseCurrentPrincipalChanged(Me, EventArgs.Empty)
			End If
		Next
	End Sub

	''' <summary>
	''' Each Student item follows a static rights check on Student. When getting is allowed but
	''' editing is not, the edit item stays enabled and reads "Find Student".
	''' </summary>
	Private Sub UpdateMenuState()

		NewStudentToolStripMenuItem.Enabled = SolroVia.Library.Student.CanAddObject
		EditStudentToolStripMenuItem.Enabled = SolroVia.Library.Student.CanGetObject()
		If SolroVia.Library.Student.CanEditObject Then
			EditStudentToolStripMenuItem.Text = "Edit Student"
		Else
			EditStudentToolStripMenuItem.Text = "Find Student"
		End If
		DeleteStudentToolStripMenuItem.Enabled = SolroVia.Library.Student.CanDeleteObject()

	End Sub

#End Region

#Region " Frame Methods"

	Private Sub AddChildForm(ByVal frm As BaseUserControl)
		' The close handler is hooked before the pane is added, so the frame hears about its
		' closing from the start.
		frm.HookUpFrameEventhandlers(New EventHandler(AddressOf OnDocumentClosed))
		frm.BackColor = Me.ContentPanel.BackColor
		Me.ContentPanel.Controls.Add(frm)
		WindowMenuItem.Enabled = True
		' The new pane is made active right away, so it appears on top with its name in the
		' caption.
		ActivateChildForm(frm)
	End Sub

	Private Sub ActivateChildForm(ByVal frmLayout As BaseUserControl)
		' Fill docking and BringToFront make this pane cover the others. Its ToString supplies
		' both the caption and its Window menu text.
		frmLayout.Dock = DockStyle.Fill
		frmLayout.Visible = True
		frmLayout.BringToFront()
		Me.Text = "DS Commander - " & frmLayout.ToString()
	End Sub

	Private Sub OnResizeChildren(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContentPanel.Resize
		' Panes are sized to the panel's client area on every resize.
		For Each ctl As Control In ContentPanel.Controls
			If TypeOf ctl Is BaseUserControl Then
				ctl.Size = ContentPanel.ClientSize
			End If
		Next
	End Sub

	''' <summary>
	''' The menu is rebuilt on each opening, so it lists exactly the panes currently in
	''' ContentPanel.
	''' </summary>
	Private Sub RebuildWindowMenu(ByVal sender As Object, ByVal e As System.EventArgs) Handles WindowMenuItem.DropDownOpening

		Dim myCollection As ToolStripItemCollection = WindowMenuItem.DropDownItems

		For Each tsmi As ToolStripItem In myCollection
			' Old click handlers are detached before Clear so the discarded items no longer
			' reference this form's handler.
			RemoveHandler tsmi.Click, New EventHandler(AddressOf ActivateDocumentFromMenu)
		Next
		myCollection.Clear()

		Dim tsb As ToolStripMenuItem
		For Each ctl As Control In ContentPanel.Controls
			If TypeOf ctl Is BaseUserControl Then
				tsb = New ToolStripMenuItem()
				tsb.Text = ctl.ToString
				' Tag keeps a reference to the pane that this entry stands for.
				tsb.Tag = ctl
				AddHandler tsb.Click, New EventHandler(AddressOf ActivateDocumentFromMenu)
				myCollection.Add(tsb)
			End If
		Next
	End Sub

#End Region

#Region " Student"

	Private Sub OnNewStudentClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewStudentToolStripMenuItem.Click
		' Using disposes the WaitCursorScope even if creating the student throws. No exception is
		' caught here, so one would propagate.
		Using oWaitForm As New WaitCursorScope("Creating New Student...")
			AddChildForm(New StudentEditForm(Library.Student.NewStudent))
		End Using
	End Sub

	Private Sub OnOpenStudentClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenStudentMenuItem.Click
		Dim selStudent As StudentSearch = New StudentSearch
		selStudent.Text = "Edit Student"
		' Only OK from the search dialog leads to editing, and any other result does nothing.
		If selStudent.ShowDialog() = DialogResult.OK Then
			ShowEditStudent(selStudent.StudentID)
		End If
	End Sub

	Private Sub OnOpenStudentMenuClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditStudentToolStripMenuItem.Click
		Dim selStudent As StudentSearch = New StudentSearch
		selStudent.Text = "Edit Student"
		If selStudent.ShowDialog() = DialogResult.OK Then
			ShowEditStudent(selStudent.StudentID)
		End If
	End Sub

	Private Sub OnDeleteStudentClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteStudentToolStripMenuItem.Click
		Dim selStudent As StudentSelect = New StudentSelect
		selStudent.Text = "Delete Student"
		If selStudent.ShowDialog() = DialogResult.OK Then
			Dim StudentID As Integer = selStudent.StudentID
			' Button2 makes No the default, so pressing Enter does not delete.
			If MessageBox.Show("Are you sure that you want to delete this student?", "Delete Student", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
				Using oWaitForm As New WaitCursorScope("Deleting Student...")
					Try
						' A student with courses is refused. Exit Sub inside Using still disposes
						' the WaitCursorScope.
						If Not Library.Student.HasCourse(StudentID) Then
							Library.Student.DeleteStudent(StudentID)
							MsgBox("Student Deleted.", MsgBoxStyle.Information, "DS Commander License Not Registered")
						Else
							MsgBox("You can't delete a student with active courses.", MsgBoxStyle.Information, "DS Commander License Not Registered")
							Exit Sub
						End If
					Catch ex As Csla.DataPortalException
						' BusinessException is the inner business error carried by the Csla data
						' portal wrapper, so it is shown instead of the wrapper.
						MessageBox.Show(ex.BusinessException.ToString, "Error Deleting Student", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
					Catch ex As Exception
						MessageBox.Show(ex.ToString, "Error Deleting Student", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
					End Try
				End Using
			End If
		End If
	End Sub

	Private Sub OnShowReportWindow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportViewerToolStripMenuItem.Click
		My.Forms.AppointmentsReportSelect.Show()
	End Sub

	''' <summary>
	''' Reuses an open pane for the same student instead of loading a second copy. For example, if
	''' ID 42 is already open, that pane is brought forward and nothing is fetched.
	''' </summary>
	Public Sub ShowEditStudent(ByVal StudentID As Integer)
		Dim StudentLayout As StudentEditForm
		For Each ctl As Control In ContentPanel.Controls
			If TypeOf ctl Is StudentEditForm Then
				StudentLayout = DirectCast(ctl, StudentEditForm)
				If StudentLayout.Student.StudentID.Equals(StudentID) Then
					ActivateChildForm(StudentLayout)
					Exit Sub
				End If
			End If
		Next
		Using oWaitForm As New WaitCursorScope("Edit Student...")
			Try
				' If the fetch fails, the error is shown and no pane is added.
				AddChildForm(New StudentEditForm(Library.Student.GetStudent(StudentID)))
			Catch ex As Csla.DataPortalException
				MessageBox.Show(ex.BusinessException.ToString, "Error Editing Student", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			Catch ex As Exception
				MessageBox.Show(ex.ToString, "Error Editing Student", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			End Try
		End Using
	End Sub

#End Region

#Region " Employee"

	Private Sub OnNewEmployeeClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeNewToolStripMenuItem.Click
		Using oWaitForm As New WaitCursorScope("Creating New Employee...")
			' Unlike ShowEditEmployee, this has no try block, so a failure in NewEmployee
			' propagates.
			AddChildForm(New EmployeeEdit(Library.Employee.NewEmployee))
		End Using
	End Sub

	Private Sub OnEditEmployeeClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeEditToolStripMenuItem.Click
		Dim selEmployee As EmployeeSelect = New EmployeeSelect
		selEmployee.Text = "Edit Employee"
		If selEmployee.ShowDialog() = DialogResult.OK Then
			ShowEditEmployee(selEmployee.EmployeeID)
		End If
	End Sub

	Private Sub OnDeleteEmployeeClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteEmployeeToolStripMenuItem.Click
		Dim selEmployee As EmployeeSelect = New EmployeeSelect
		selEmployee.Text = "Delete Employee"
		' Only an OK selection reaches the confirmation. Button2 makes No the default answer.
		If selEmployee.ShowDialog() = DialogResult.OK Then
			Dim EmployeeID As Integer = selEmployee.EmployeeID
			If MessageBox.Show("Are you sure that you want to delete this employee?", "Delete Employee", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
				Using oWaitForm As New WaitCursorScope("Delete Employee...")
					Try
						Library.Employee.DeleteEmployee(EmployeeID)
					Catch ex As Csla.DataPortalException
						MessageBox.Show(ex.BusinessException.ToString, "Error Deleting Student", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
					Catch ex As Exception
						MessageBox.Show(ex.ToString, "Error Deleting Student", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
					End Try
				End Using
			End If
		End If
	End Sub

	''' <summary>
	''' Follows the same reuse pattern as ShowEditStudent, matched on the employee returned by
	''' GetEmployee.
	''' </summary>
	Public Sub ShowEditEmployee(ByVal EmployeeID As Integer)
		Dim EmployeeLayout As EmployeeEdit
		For Each ctl As Control In ContentPanel.Controls
			If TypeOf ctl Is EmployeeEdit Then
				EmployeeLayout = DirectCast(ctl, EmployeeEdit)
				If EmployeeLayout.GetEmployee.EmployeeID.Equals(EmployeeID) Then
					ActivateChildForm(EmployeeLayout)
					Exit Sub
				End If
			End If
		Next
		Using oWaitForm As New WaitCursorScope("Edit Employee...")
			Try
				AddChildForm(New EmployeeEdit(Library.Employee.GetEmployee(EmployeeID)))
			Catch ex As Csla.DataPortalException
				MessageBox.Show(ex.BusinessException.ToString, "Error Editing Student", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			Catch ex As Exception
				MessageBox.Show(ex.ToString, "Error Editing Student", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			End Try
		End Using
	End Sub

#End Region

#Region " Course"

	Private Sub OnEditCourseClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CoursesMenuItem.Click
		Dim selCourse As CourseSelect = New CourseSelect
		selCourse.Text = "Edit Course"
		If selCourse.ShowDialog() = DialogResult.OK Then
			ShowEditCourse(selCourse.CourseID)
		End If
	End Sub

	''' <summary>
	''' Picks a student first, because CreateCourse needs a student ID to build the course.
	''' </summary>
	Private Sub OnNewCourseClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim selStudent As StudentSelect = New StudentSelect
		selStudent.Text = "Student For New Course"
		If selStudent.ShowDialog() = DialogResult.OK Then
			CreateCourse(selStudent.StudentID)
		End If
	End Sub

	Private Sub OnEditCourseMenuClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCourseToolStripMenuItem.Click
		Dim selCourse As CourseSelect = New CourseSelect
		selCourse.Text = "Edit Course"
		If selCourse.ShowDialog() = DialogResult.OK Then
			ShowEditCourse(selCourse.CourseID)
		End If
	End Sub

	Private Sub OnDeleteCourseClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteCourseToolStripMenuItem.Click
		Dim selCourse As CourseSelect = New CourseSelect
		selCourse.Text = "Delete Course"
		If selCourse.ShowDialog() = DialogResult.OK Then
			Dim CourseID As Integer = selCourse.CourseID
			' The deletion goes ahead only on Yes, and No is the default button.
			If MessageBox.Show("Are you sure that you want to delete this course?", "Delete Course", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
				Using oWaitForm As New WaitCursorScope("Deleting Course...")
					Try
						Library.Course.DeleteCourse(CourseID)
					Catch ex As Csla.DataPortalException
						MessageBox.Show(ex.BusinessException.ToString, "Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
					Catch ex As Exception
						MessageBox.Show(ex.ToString, "Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
					End Try
				End Using
			End If
		End If
	End Sub

	''' <summary>
	''' Matches open CourseEditForm panes on DataObject.CourseID before loading the course from the
	''' library.
	''' </summary>
	Public Sub ShowEditCourse(ByVal CourseID As Integer)
		Dim CourseLayout As CourseEditForm
		For Each ctl As Control In ContentPanel.Controls
			If TypeOf ctl Is CourseEditForm Then
				CourseLayout = DirectCast(ctl, CourseEditForm)
				If CourseLayout.DataObject.CourseID.Equals(CourseID) Then
					ActivateChildForm(CourseLayout)
					Exit Sub
				End If
			End If
		Next
		Using oWaitForm As New WaitCursorScope("Edit Course...")
			Try
				AddChildForm(New CourseEditForm(Library.Course.GetCourse(CourseID)))
			Catch ex As Csla.DataPortalException
				MessageBox.Show(ex.BusinessException.ToString, "Error Editing Student", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			Catch ex As Exception
				MessageBox.Show(ex.ToString, "Error Editing Student", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			End Try
		End Using
	End Sub

	''' <summary>
	''' Handles the menu item for a new course. The student is chosen first and passed to
	''' CreateCourse.
	''' </summary>
	Private Sub OnNewCourseMenuClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectStudentToolStripMenuItem3.Click
		Dim selStudent As StudentSelect = New StudentSelect
		selStudent.Text = "Student For New Course"
		If selStudent.ShowDialog() = DialogResult.OK Then
			CreateCourse(selStudent.StudentID)
		End If
	End Sub

	''' <summary>
	''' Shows the ID, then builds a new course for that student and opens it in a pane. For example,
	''' StudentID 7 gives "Creating Course For 7" in both the message and the wait text. On failure
	''' the error is shown and no pane is added.
	''' </summary>
	Public Sub CreateCourse(ByVal StudentID As Integer)
		MsgBox("Creating Course For " & CStr(StudentID), MsgBoxStyle.Information, "DS Commander License Not Registered")
		Using oWaitForm As New WaitCursorScope("Creating New Course For " & CStr(StudentID))
			Try
				AddChildForm(New CourseEditForm(Library.Course.NewCourse(StudentID)))
			Catch ex As Csla.DataPortalException
				MessageBox.Show(ex.BusinessException.ToString, "Error Creating New Course", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			Catch ex As Exception
				MessageBox.Show(ex.ToString, "Error Creating New Course", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			End Try
		End Using
	End Sub

#End Region

#Region " VoidCertificate"

	Private Sub OnNewVoidCertificateClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewVoidCertificateToolStripMenuItem.Click
		Using oWaitForm As New WaitCursorScope("Creating New VoidCertificate...")
			' A new certificate goes straight into a pane with no selection step, and exceptions
			' here are not caught.
			AddChildForm(New VoidCertificateForm(Library.VoidCertificate.NewVoidCertificate))
		End Using
	End Sub

	Private Sub OnNoOpClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)

	End Sub

	Private Sub OnEditVoidCertificateClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditVoidCertificateToolStripMenuItem.Click
		Dim sVC As VoidCertificateSelect = New VoidCertificateSelect
		' CenterParent places the search dialog over the main form.
		sVC.StartPosition = FormStartPosition.CenterParent
		sVC.Text = "Find VoidCertificate"
		If sVC.ShowDialog() = DialogResult.OK Then
			ShowEditVoidCertificate(sVC.VoidCertificateID)
		End If
	End Sub

	Private Sub OnDeleteVoidCertificateClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteVoidCertificateToolStripMenuItem.Click
		Dim sVC As VoidCertificateSelect = New VoidCertificateSelect
		sVC.Text = "Delete VoidCertificate"
		' Only an OK selection leads to the confirmation, and No is the default button.
		If sVC.ShowDialog() = DialogResult.OK Then
			Dim VoidCertificateID As Integer = sVC.VoidCertificateID
			If MessageBox.Show("Are you sure that you want to delete this Void Certificate?", "Delete VoidCertificate", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
				Using oWaitForm As New WaitCursorScope("Deleting Void Certificate ...")
					Try
						' Deletes by the selected ID. Any data portal or other error is shown in a
						' message box, and nothing else changes.
						Library.VoidCertificate.DeleteVoidCertificate(VoidCertificateID)
					Catch ex As Csla.DataPortalException
						MessageBox.Show(ex.BusinessException.ToString, "Error Deleting Student", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
					Catch ex As Exception
						MessageBox.Show(ex.ToString, "Error Deleting Student", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
					End Try
				End Using
			End If
		End If
	End Sub

#End Region

End Class
