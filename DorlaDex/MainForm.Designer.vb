Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.StatusBar = New System.Windows.Forms.StatusStrip
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripSeparator = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusDate = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusTime = New System.Windows.Forms.ToolStripStatusLabel
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me._components)
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me._components)
        Me.IconList = New System.Windows.Forms.ImageList(Me._components)
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoginMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CompanyInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitProgramMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StudentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewStudentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditStudentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteStudentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CourseToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.NewCourseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectStudentToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditCourseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteCourseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteEmployeeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TrafficSchoolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewTrafficSchoolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditTrafficSchoolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteTrafficSchoolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DmvAppointmentToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.NewDMVAppointmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectStudentToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.BlankDmvAppointmentMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditDMVAppointmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteDMVAppointmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VoidCertificateToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.NewVoidCertificateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditVoidCertificateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteVoidCertificateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StudentListMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CourseListMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeListMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TrafficSchoolListMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DmvAppointmentListMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VoidCertificatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TrafficSchoolSecondMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FindMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WordReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportViewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CertificateReportsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DriverEducationCertificatesMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BtwCertificatesMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StudentLicenseCertificatesMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EdTrainingCertificatesMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DmvAppointmentsMenuItemTwo = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusBarMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExtraMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PerDateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.VoidCertificatesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.VoidByDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PaymentsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PaymentsPerDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AppointmentsReportMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PerDayMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PerWeekMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.DatabaseMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackupDatabaseMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RestoreDatabaseMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UsersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditUsersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CourseTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditCourseTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CertificateTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditCertificateTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LessonTypesMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditLessonTypesMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartupFileMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DmvWebSiteMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip
        Me.ToolsDropDown = New System.Windows.Forms.ToolStripDropDownButton
        Me.AddStudentMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GovernmentRecordsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateCourseMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.AppointmentSchedulerButton = New System.Windows.Forms.ToolStripButton
        Me.EditSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ViewDropDown = New System.Windows.Forms.ToolStripDropDownButton
        Me.OpenStudentMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CoursesMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RecentSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.StatisticsLabel = New System.Windows.Forms.ToolStripLabel
        Me.ToolbarSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.UserLabel = New System.Windows.Forms.ToolStripLabel
        Me.LogoutButton = New System.Windows.Forms.ToolStripButton
        Me.ButtonSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ExitProgramButton = New System.Windows.Forms.ToolStripButton
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.StatusBar.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        Me.MainToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel, Me.ToolStripSeparator, Me.ToolStripStatusDate, Me.ToolStripStatusTime})
        Me.StatusBar.Location = New System.Drawing.Point(0, 605)
        Me.StatusBar.Name = "_statusBar"
        Me.StatusBar.Size = New System.Drawing.Size(862, 22)
        Me.StatusBar.TabIndex = 7
        Me.StatusBar.Text = "_statusBar"
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = "_statusTextLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripSeparator
        '
        Me.ToolStripSeparator.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.ToolStripSeparator.Name = "_lastSyncStatusLabel"
        Me.ToolStripSeparator.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStripSeparator.Size = New System.Drawing.Size(847, 17)
        Me.ToolStripSeparator.Spring = True
        Me.ToolStripSeparator.Text = "Ready!"
        Me.ToolStripSeparator.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ToolStripStatusDate
        '
        Me.ToolStripStatusDate.Name = "_canSyncLabel"
        Me.ToolStripStatusDate.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusTime
        '
        Me.ToolStripStatusTime.Name = "_readerModeLabel"
        Me.ToolStripStatusTime.Size = New System.Drawing.Size(0, 17)
        '
        'IconList
        '
        Me.IconList.ImageStream = CType(resources.GetObject("ToolStripImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconList.TransparentColor = System.Drawing.Color.Transparent
        Me.IconList.Images.SetKeyName(0, "")
        Me.IconList.Images.SetKeyName(1, "")
        Me.IconList.Images.SetKeyName(2, "")
        Me.IconList.Images.SetKeyName(3, "")
        Me.IconList.Images.SetKeyName(4, "")
        Me.IconList.Images.SetKeyName(5, "")
        Me.IconList.Images.SetKeyName(6, "")
        Me.IconList.Images.SetKeyName(7, "")
        Me.IconList.Images.SetKeyName(8, "")
        Me.IconList.Images.SetKeyName(9, "")
        Me.IconList.Images.SetKeyName(10, "")
        Me.IconList.Images.SetKeyName(11, "")
        Me.IconList.Images.SetKeyName(12, "")
        Me.IconList.Images.SetKeyName(13, "")
        Me.IconList.Images.SetKeyName(14, "")
        Me.IconList.Images.SetKeyName(15, "")
        Me.IconList.Images.SetKeyName(16, "")
        Me.IconList.Images.SetKeyName(17, "")
        Me.IconList.Images.SetKeyName(18, "")
        Me.IconList.Images.SetKeyName(19, "notepad_file.png")
        Me.IconList.Images.SetKeyName(20, "utilities_365.png")
        Me.IconList.Images.SetKeyName(21, "notepad_edit.png")
        Me.IconList.Images.SetKeyName(22, "notepad_save as.png")
        Me.IconList.Images.SetKeyName(23, "table_add.png")
        Me.IconList.Images.SetKeyName(24, "table_save.png")
        Me.IconList.Images.SetKeyName(25, "table_relationship.png")
        Me.IconList.Images.SetKeyName(26, "table_delete.png")
        Me.IconList.Images.SetKeyName(27, "table_edit.png")
        Me.IconList.Images.SetKeyName(28, "table_multiple.png")
        Me.IconList.Images.SetKeyName(29, "table_sql.png")
        Me.IconList.Images.SetKeyName(30, "table_row_delete.png")
        Me.IconList.Images.SetKeyName(31, "table_row_insert.png")
        Me.IconList.Images.SetKeyName(32, "table_select_row.png")
        Me.IconList.Images.SetKeyName(33, "task_add.png")
        Me.IconList.Images.SetKeyName(34, "task_cancel.png")
        Me.IconList.Images.SetKeyName(35, "task_delete.png")
        Me.IconList.Images.SetKeyName(36, "task_finish.png")
        Me.IconList.Images.SetKeyName(37, "task.png")
        Me.IconList.Images.SetKeyName(38, "task_select.png")
        Me.IconList.Images.SetKeyName(39, "star_bronze.png")
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.EditToolStripMenuItem, Me.ListsMenuItem, Me.ReportsMenuItem, Me.ToolsMenu, Me.WindowMenuItem, Me.HelpMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "_menuStrip"
        Me.MainMenu.Size = New System.Drawing.Size(862, 24)
        Me.MainMenu.TabIndex = 17
        Me.MainMenu.Text = "_menuStrip"
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoginMenuItem, Me.CompanyInformationToolStripMenuItem, Me.ExitProgramMenuItem})
        Me.FileMenuItem.Name = "FileMenu"
        Me.FileMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileMenuItem.Text = "&File"
        '
        'LoginMenuItem
        '
        Me.LoginMenuItem.Image = ImageResources.GetBitmap059()
        Me.LoginMenuItem.Name = "NewMDIWindowMenuItem"
        Me.LoginMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.LoginMenuItem.Text = "&New MDI Window"
        '
        'CompanyInformationToolStripMenuItem
        '
        Me.CompanyInformationToolStripMenuItem.Image = ImageResources.GetBitmap056()
        Me.CompanyInformationToolStripMenuItem.Name = "OpenMDIWindowMenuItem"
        Me.CompanyInformationToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.CompanyInformationToolStripMenuItem.Text = "&Open MDI Window"
        '
        'ExitProgramMenuItem
        '
        Me.ExitProgramMenuItem.Image = ImageResources.GetBitmap025()
        Me.ExitProgramMenuItem.Name = "_CloseMDIWindoToolStripMenuItem"
        Me.ExitProgramMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ExitProgramMenuItem.Text = "Close &MDI Window"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StudentToolStripMenuItem, Me.CourseToolStripMenuItem1, Me.EmployeeToolStripMenuItem, Me.TrafficSchoolToolStripMenuItem, Me.DmvAppointmentToolStripMenuItem3, Me.VoidCertificateToolStripMenuItem3})
        Me.EditToolStripMenuItem.Name = "PayrollMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "&Forms"
        '
        'StudentToolStripMenuItem
        '
        Me.StudentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewStudentToolStripMenuItem, Me.EditStudentToolStripMenuItem, Me.DeleteStudentToolStripMenuItem})
        Me.StudentToolStripMenuItem.Image = ImageResources.GetBitmap088()
        Me.StudentToolStripMenuItem.Name = "_AttendanceToolStripMenuItem"
        Me.StudentToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.StudentToolStripMenuItem.Text = "Atten&dance"
        '
        'NewStudentToolStripMenuItem
        '
        Me.NewStudentToolStripMenuItem.Image = ImageResources.GetBitmap089()
        Me.NewStudentToolStripMenuItem.Name = "_LeaveToolStripMenuItem"
        Me.NewStudentToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.NewStudentToolStripMenuItem.Text = "L&eave"
        '
        'EditStudentToolStripMenuItem
        '
        Me.EditStudentToolStripMenuItem.Image = ImageResources.GetBitmap091()
        Me.EditStudentToolStripMenuItem.Name = "_PayrollRegisterToolStripMenuItem1"
        Me.EditStudentToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.EditStudentToolStripMenuItem.Text = "Payroll Regi&ster"
        '
        'DeleteStudentToolStripMenuItem
        '
        Me.DeleteStudentToolStripMenuItem.Image = ImageResources.GetBitmap090()
        Me.DeleteStudentToolStripMenuItem.Name = "_SalaryInfotoolStripMenuItem3"
        Me.DeleteStudentToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.DeleteStudentToolStripMenuItem.Text = "Payroll Table"
        '
        'CourseToolStripMenuItem1
        '
        Me.CourseToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewCourseToolStripMenuItem, Me.EditCourseToolStripMenuItem, Me.DeleteCourseToolStripMenuItem})
        Me.CourseToolStripMenuItem1.Image = ImageResources.GetBitmap009()
        Me.CourseToolStripMenuItem1.Name = "_DTRToolStripMenuItem"
        Me.CourseToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.CourseToolStripMenuItem1.Text = "Gove&rnment Records"
        '
        'NewCourseToolStripMenuItem
        '
        Me.NewCourseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectStudentToolStripMenuItem3})
        Me.NewCourseToolStripMenuItem.Image = ImageResources.GetBitmap010()
        Me.NewCourseToolStripMenuItem.Name = "_SSSToolStripMenuItem"
        Me.NewCourseToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.NewCourseToolStripMenuItem.Text = "SS&S"
        '
        'SelectStudentToolStripMenuItem3
        '
        Me.SelectStudentToolStripMenuItem3.Image = ImageResources.GetBitmap062()
        Me.SelectStudentToolStripMenuItem3.Name = ResourceStrings.GetString(-1516740126)
        Me.SelectStudentToolStripMenuItem3.Size = New System.Drawing.Size(149, 22)
        Me.SelectStudentToolStripMenuItem3.Text = ResourceStrings.GetString(-1516740156)
        '
        'EditCourseToolStripMenuItem
        '
        Me.EditCourseToolStripMenuItem.Image = ImageResources.GetBitmap012()
        Me.EditCourseToolStripMenuItem.Name = "_HDMFToolStripMenuItem"
        Me.EditCourseToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.EditCourseToolStripMenuItem.Text = "Pag-I&big"
        '
        'DeleteCourseToolStripMenuItem
        '
        Me.DeleteCourseToolStripMenuItem.Image = ImageResources.GetBitmap011()
        Me.DeleteCourseToolStripMenuItem.Name = "_PhilhealthToolStripMenuItem1"
        Me.DeleteCourseToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.DeleteCourseToolStripMenuItem.Text = "&PhilHealth"
        '
        'EmployeeToolStripMenuItem
        '
        Me.EmployeeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmployeeNewToolStripMenuItem, Me.EmployeeEditToolStripMenuItem, Me.DeleteEmployeeToolStripMenuItem})
        Me.EmployeeToolStripMenuItem.Image = ImageResources.GetBitmap099()
        Me.EmployeeToolStripMenuItem.Name = "_DocumentsMenuItem"
        Me.EmployeeToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.EmployeeToolStripMenuItem.Text = "&Documents"
        '
        'EmployeeNewToolStripMenuItem
        '
        Me.EmployeeNewToolStripMenuItem.Image = ImageResources.GetBitmap039()
        Me.EmployeeNewToolStripMenuItem.Name = ResourceStrings.GetString(-1516736875)
        Me.EmployeeNewToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.EmployeeNewToolStripMenuItem.Text = ResourceStrings.GetString(-1516736776)
        '
        'EmployeeEditToolStripMenuItem
        '
        Me.EmployeeEditToolStripMenuItem.Image = ImageResources.GetBitmap041()
        Me.EmployeeEditToolStripMenuItem.Name = ResourceStrings.GetString(-1516736785)
        Me.EmployeeEditToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.EmployeeEditToolStripMenuItem.Text = ResourceStrings.GetString(-1516736717)
        '
        'DeleteEmployeeToolStripMenuItem
        '
        Me.DeleteEmployeeToolStripMenuItem.Image = ImageResources.GetBitmap040()
        Me.DeleteEmployeeToolStripMenuItem.Name = ResourceStrings.GetString(-1516736729)
        Me.DeleteEmployeeToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.DeleteEmployeeToolStripMenuItem.Text = ResourceStrings.GetString(-1516736759)
        '
        'TrafficSchoolToolStripMenuItem
        '
        Me.TrafficSchoolToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTrafficSchoolToolStripMenuItem, Me.EditTrafficSchoolToolStripMenuItem, Me.DeleteTrafficSchoolToolStripMenuItem})
        Me.TrafficSchoolToolStripMenuItem.Image = ImageResources.GetBitmap002()
        Me.TrafficSchoolToolStripMenuItem.Name = "_InvoiceToolStripMenuItem3"
        Me.TrafficSchoolToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.TrafficSchoolToolStripMenuItem.Text = "&Actions"
        '
        'NewTrafficSchoolToolStripMenuItem
        '
        Me.NewTrafficSchoolToolStripMenuItem.Image = ImageResources.GetBitmap084()
        Me.NewTrafficSchoolToolStripMenuItem.Name = ResourceStrings.GetString(-1516736578)
        Me.NewTrafficSchoolToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.NewTrafficSchoolToolStripMenuItem.Text = ResourceStrings.GetString(-1516736634)
        '
        'EditTrafficSchoolToolStripMenuItem
        '
        Me.EditTrafficSchoolToolStripMenuItem.Image = ImageResources.GetBitmap086()
        Me.EditTrafficSchoolToolStripMenuItem.Name = ResourceStrings.GetString(-1516736513)
        Me.EditTrafficSchoolToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.EditTrafficSchoolToolStripMenuItem.Text = ResourceStrings.GetString(-1516736572)
        '
        'DeleteTrafficSchoolToolStripMenuItem
        '
        Me.DeleteTrafficSchoolToolStripMenuItem.Image = ImageResources.GetBitmap085()
        Me.DeleteTrafficSchoolToolStripMenuItem.Name = ResourceStrings.GetString(-1516737502)
        Me.DeleteTrafficSchoolToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.DeleteTrafficSchoolToolStripMenuItem.Text = ResourceStrings.GetString(-1516737527)
        '
        'DmvAppointmentToolStripMenuItem3
        '
        Me.DmvAppointmentToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewDMVAppointmentToolStripMenuItem, Me.EditDMVAppointmentToolStripMenuItem, Me.DeleteDMVAppointmentToolStripMenuItem})
        Me.DmvAppointmentToolStripMenuItem3.Image = ImageResources.GetBitmap035()
        Me.DmvAppointmentToolStripMenuItem3.Name = "_UtilitiesToolStripMenuItem5"
        Me.DmvAppointmentToolStripMenuItem3.Size = New System.Drawing.Size(173, 22)
        Me.DmvAppointmentToolStripMenuItem3.Text = "&Utilities"
        '
        'NewDMVAppointmentToolStripMenuItem
        '
        Me.NewDMVAppointmentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectStudentToolStripMenuItem4, Me.BlankDmvAppointmentMenuItem})
        Me.NewDMVAppointmentToolStripMenuItem.Image = ImageResources.GetBitmap036()
        Me.NewDMVAppointmentToolStripMenuItem.Name = ResourceStrings.GetString(-1516737369)
        Me.NewDMVAppointmentToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.NewDMVAppointmentToolStripMenuItem.Text = ResourceStrings.GetString(-1516737396)
        '
        'SelectStudentToolStripMenuItem4
        '
        Me.SelectStudentToolStripMenuItem4.Image = ImageResources.GetBitmap062()
        Me.SelectStudentToolStripMenuItem4.Name = ResourceStrings.GetString(-1516737302)
        Me.SelectStudentToolStripMenuItem4.Size = New System.Drawing.Size(149, 22)
        Me.SelectStudentToolStripMenuItem4.Text = ResourceStrings.GetString(-1516740156)
        '
        'BlankDmvAppointmentMenuItem
        '
        Me.BlankDmvAppointmentMenuItem.Image = ImageResources.GetBitmap089()
        Me.BlankDmvAppointmentMenuItem.Name = ResourceStrings.GetString(-1516737332)
        Me.BlankDmvAppointmentMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.BlankDmvAppointmentMenuItem.Text = "L&eave"
        Me.BlankDmvAppointmentMenuItem.Visible = False
        '
        'EditDMVAppointmentToolStripMenuItem
        '
        Me.EditDMVAppointmentToolStripMenuItem.Image = ImageResources.GetBitmap038()
        Me.EditDMVAppointmentToolStripMenuItem.Name = ResourceStrings.GetString(-1516737261)
        Me.EditDMVAppointmentToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.EditDMVAppointmentToolStripMenuItem.Text = ResourceStrings.GetString(-1516737159)
        '
        'DeleteDMVAppointmentToolStripMenuItem
        '
        Me.DeleteDMVAppointmentToolStripMenuItem.Image = ImageResources.GetBitmap037()
        Me.DeleteDMVAppointmentToolStripMenuItem.Name = ResourceStrings.GetString(-1516737196)
        Me.DeleteDMVAppointmentToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.DeleteDMVAppointmentToolStripMenuItem.Text = ResourceStrings.GetString(-1516737120)
        '
        'VoidCertificateToolStripMenuItem3
        '
        Me.VoidCertificateToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewVoidCertificateToolStripMenuItem, Me.EditVoidCertificateToolStripMenuItem, Me.DeleteVoidCertificateToolStripMenuItem})
        Me.VoidCertificateToolStripMenuItem3.Image = ImageResources.GetBitmap067()
        Me.VoidCertificateToolStripMenuItem3.Name = ResourceStrings.GetString(-1516737123)
        Me.VoidCertificateToolStripMenuItem3.Size = New System.Drawing.Size(173, 22)
        Me.VoidCertificateToolStripMenuItem3.Text = ResourceStrings.GetString(-1516737051)
        '
        'NewVoidCertificateToolStripMenuItem
        '
        Me.NewVoidCertificateToolStripMenuItem.Image = ImageResources.GetBitmap068()
        Me.NewVoidCertificateToolStripMenuItem.Name = ResourceStrings.GetString(-1516737059)
        Me.NewVoidCertificateToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.NewVoidCertificateToolStripMenuItem.Text = ResourceStrings.GetString(-1516738005)
        '
        'EditVoidCertificateToolStripMenuItem
        '
        Me.EditVoidCertificateToolStripMenuItem.Image = ImageResources.GetBitmap070()
        Me.EditVoidCertificateToolStripMenuItem.Name = ResourceStrings.GetString(-1516738042)
        Me.EditVoidCertificateToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.EditVoidCertificateToolStripMenuItem.Text = ResourceStrings.GetString(-1516737939)
        '
        'DeleteVoidCertificateToolStripMenuItem
        '
        Me.DeleteVoidCertificateToolStripMenuItem.Image = ImageResources.GetBitmap069()
        Me.DeleteVoidCertificateToolStripMenuItem.Name = ResourceStrings.GetString(-1516737975)
        Me.DeleteVoidCertificateToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.DeleteVoidCertificateToolStripMenuItem.Text = ResourceStrings.GetString(-1516737894)
        '
        'ListsMenuItem
        '
        Me.ListsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StudentListMenuItem, Me.CourseListMenuItem, Me.EmployeeListMenuItem, Me.TrafficSchoolListMenuItem, Me.DmvAppointmentListMenuItem, Me.VoidCertificatesToolStripMenuItem})
        Me.ListsMenuItem.Name = "ViewMenu"
        Me.ListsMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ListsMenuItem.Text = "&View"
        '
        'StudentListMenuItem
        '
        Me.StudentListMenuItem.Image = ImageResources.GetBitmap053()
        Me.StudentListMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.StudentListMenuItem.Name = ResourceStrings.GetString(-1516737828)
        Me.StudentListMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.StudentListMenuItem.Text = ResourceStrings.GetString(-1516737757)
        '
        'CourseListMenuItem
        '
        Me.CourseListMenuItem.Image = ImageResources.GetBitmap047()
        Me.CourseListMenuItem.Name = ResourceStrings.GetString(-1516737769)
        Me.CourseListMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.CourseListMenuItem.Text = ResourceStrings.GetString(-1516737675)
        '
        'EmployeeListMenuItem
        '
        Me.EmployeeListMenuItem.Image = ImageResources.GetBitmap048()
        Me.EmployeeListMenuItem.Name = ResourceStrings.GetString(-1516737688)
        Me.EmployeeListMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.EmployeeListMenuItem.Text = ResourceStrings.GetString(-1516737716)
        '
        'TrafficSchoolListMenuItem
        '
        Me.TrafficSchoolListMenuItem.Image = ImageResources.GetBitmap052()
        Me.TrafficSchoolListMenuItem.Name = ResourceStrings.GetString(-1516737631)
        Me.TrafficSchoolListMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.TrafficSchoolListMenuItem.Text = ResourceStrings.GetString(-1516737650)
        '
        'DmvAppointmentListMenuItem
        '
        Me.DmvAppointmentListMenuItem.Image = ImageResources.GetBitmap050()
        Me.DmvAppointmentListMenuItem.Name = ResourceStrings.GetString(-1516737563)
        Me.DmvAppointmentListMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.DmvAppointmentListMenuItem.Text = ResourceStrings.GetString(-1516737588)
        '
        'VoidCertificatesToolStripMenuItem
        '
        Me.VoidCertificatesToolStripMenuItem.Image = ImageResources.GetBitmap049()
        Me.VoidCertificatesToolStripMenuItem.Name = ResourceStrings.GetString(-1516738524)
        Me.VoidCertificatesToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.VoidCertificatesToolStripMenuItem.Text = ResourceStrings.GetString(-1516738548)
        Me.VoidCertificatesToolStripMenuItem.Visible = False
        '
        'ReportsMenuItem
        '
        Me.ReportsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TrafficSchoolSecondMenuItem, Me.CertificateReportsMenuItem, Me.DmvAppointmentsMenuItemTwo, Me.ExtraMenuItem, Me.VoidCertificatesToolStripMenuItem1, Me.PaymentsReportToolStripMenuItem, Me.AppointmentsReportMenuItem})
        Me.ReportsMenuItem.Name = "FavoritesMenu"
        Me.ReportsMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ReportsMenuItem.Text = "&Library"
        '
        'TrafficSchoolSecondMenuItem
        '
        Me.TrafficSchoolSecondMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FindMenuItem})
        Me.TrafficSchoolSecondMenuItem.Image = ImageResources.GetBitmap002()
        Me.TrafficSchoolSecondMenuItem.Name = "_TabToolStripMenuItem"
        Me.TrafficSchoolSecondMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.TrafficSchoolSecondMenuItem.Text = "Tabu&lator"
        '
        'FindMenuItem
        '
        Me.FindMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WordReportToolStripMenuItem, Me.ReportViewerToolStripMenuItem})
        Me.FindMenuItem.Image = ImageResources.GetBitmap053()
        Me.FindMenuItem.Name = "_CustomerToolStripMenuItem1"
        Me.FindMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.FindMenuItem.Text = "&Persons"
        '
        'WordReportToolStripMenuItem
        '
        Me.WordReportToolStripMenuItem.Name = "_EmployeeToolStripMenuItem1"
        Me.WordReportToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.WordReportToolStripMenuItem.Text = "&Employee"
        Me.WordReportToolStripMenuItem.Visible = False
        '
        'ReportViewerToolStripMenuItem
        '
        Me.ReportViewerToolStripMenuItem.Image = ImageResources.GetBitmap016()
        Me.ReportViewerToolStripMenuItem.Name = "_InventoryToolStripMenuItem1"
        Me.ReportViewerToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.ReportViewerToolStripMenuItem.Text = "&Table"
        '
        'CertificateReportsMenuItem
        '
        Me.CertificateReportsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DriverEducationCertificatesMenuItem, Me.BtwCertificatesMenuItem, Me.StudentLicenseCertificatesMenuItem, Me.EdTrainingCertificatesMenuItem, Me.AllToolStripMenuItem})
        Me.CertificateReportsMenuItem.Image = ImageResources.GetBitmap088()
        Me.CertificateReportsMenuItem.Name = ResourceStrings.GetString(-1516738193)
        Me.CertificateReportsMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.CertificateReportsMenuItem.Text = ResourceStrings.GetString(-1516738225)
        '
        'DriverEducationCertificatesMenuItem
        '
        Me.DriverEducationCertificatesMenuItem.Image = ImageResources.GetBitmap005()
        Me.DriverEducationCertificatesMenuItem.Name = ResourceStrings.GetString(-1516738113)
        Me.DriverEducationCertificatesMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.DriverEducationCertificatesMenuItem.Text = ResourceStrings.GetString(-1516742068)
        '
        'BtwCertificatesMenuItem
        '
        Me.BtwCertificatesMenuItem.Image = ImageResources.GetBitmap021()
        Me.BtwCertificatesMenuItem.Name = ResourceStrings.GetString(-1516738173)
        Me.BtwCertificatesMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.BtwCertificatesMenuItem.Text = ResourceStrings.GetString(-1516741988)
        '
        'StudentLicenseCertificatesMenuItem
        '
        Me.StudentLicenseCertificatesMenuItem.Image = ImageResources.GetBitmap035()
        Me.StudentLicenseCertificatesMenuItem.Name = ResourceStrings.GetString(-1516738080)
        Me.StudentLicenseCertificatesMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.StudentLicenseCertificatesMenuItem.Text = ResourceStrings.GetString(-1516741936)
        '
        'EdTrainingCertificatesMenuItem
        '
        Me.EdTrainingCertificatesMenuItem.Image = ImageResources.GetBitmap036()
        Me.EdTrainingCertificatesMenuItem.Name = ResourceStrings.GetString(-1516738102)
        Me.EdTrainingCertificatesMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.EdTrainingCertificatesMenuItem.Text = ResourceStrings.GetString(-1516759512)
        '
        'AllToolStripMenuItem
        '
        Me.AllToolStripMenuItem.Name = ResourceStrings.GetString(-1516759540)
        Me.AllToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.AllToolStripMenuItem.Text = ResourceStrings.GetString(-1516741876)
        '
        'DmvAppointmentsMenuItemTwo
        '
        Me.DmvAppointmentsMenuItemTwo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusBarMenuItem})
        Me.DmvAppointmentsMenuItemTwo.Image = ImageResources.GetBitmap021()
        Me.DmvAppointmentsMenuItemTwo.Name = "_ThumbToolStripMenuItem"
        Me.DmvAppointmentsMenuItemTwo.Size = New System.Drawing.Size(205, 22)
        Me.DmvAppointmentsMenuItemTwo.Text = "&Thumbnail"
        Me.DmvAppointmentsMenuItemTwo.Visible = False
        '
        'StatusBarMenuItem
        '
        Me.StatusBarMenuItem.Image = ImageResources.GetBitmap016()
        Me.StatusBarMenuItem.Name = "_SalesAgentToolStripMenuItem2"
        Me.StatusBarMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.StatusBarMenuItem.Text = "&2D"
        '
        'ExtraMenuItem
        '
        Me.ExtraMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PerDateToolStripMenuItem1})
        Me.ExtraMenuItem.Image = ImageResources.GetBitmap005()
        Me.ExtraMenuItem.Name = ResourceStrings.GetString(-1516759297)
        Me.ExtraMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ExtraMenuItem.Text = ResourceStrings.GetString(-1516759330)
        Me.ExtraMenuItem.Visible = False
        '
        'PerDateToolStripMenuItem1
        '
        Me.PerDateToolStripMenuItem1.Image = ImageResources.GetBitmap016()
        Me.PerDateToolStripMenuItem1.Name = ResourceStrings.GetString(-1516759351)
        Me.PerDateToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.PerDateToolStripMenuItem1.Text = "&2D"
        '
        'VoidCertificatesToolStripMenuItem1
        '
        Me.VoidCertificatesToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VoidByDateToolStripMenuItem})
        Me.VoidCertificatesToolStripMenuItem1.Image = ImageResources.GetBitmap049()
        Me.VoidCertificatesToolStripMenuItem1.Name = ResourceStrings.GetString(-1516759255)
        Me.VoidCertificatesToolStripMenuItem1.Size = New System.Drawing.Size(205, 22)
        Me.VoidCertificatesToolStripMenuItem1.Text = ResourceStrings.GetString(-1516759178)
        '
        'VoidByDateToolStripMenuItem
        '
        Me.VoidByDateToolStripMenuItem.Image = ImageResources.GetBitmap016()
        Me.VoidByDateToolStripMenuItem.Name = ResourceStrings.GetString(-1516759185)
        Me.VoidByDateToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.VoidByDateToolStripMenuItem.Text = "&Table"
        '
        'PaymentsReportToolStripMenuItem
        '
        Me.PaymentsReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PaymentsPerDateToolStripMenuItem})
        Me.PaymentsReportToolStripMenuItem.Image = ImageResources.GetBitmap064()
        Me.PaymentsReportToolStripMenuItem.Name = ResourceStrings.GetString(-1516759219)
        Me.PaymentsReportToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.PaymentsReportToolStripMenuItem.Text = ResourceStrings.GetString(-1516759145)
        '
        'PaymentsPerDateToolStripMenuItem
        '
        Me.PaymentsPerDateToolStripMenuItem.Image = ImageResources.GetBitmap016()
        Me.PaymentsPerDateToolStripMenuItem.Name = ResourceStrings.GetString(-1516759154)
        Me.PaymentsPerDateToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.PaymentsPerDateToolStripMenuItem.Text = "&2D"
        '
        'AppointmentsReportMenuItem
        '
        Me.AppointmentsReportMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PerDayMenuItem, Me.PerWeekMenuItem})
        Me.AppointmentsReportMenuItem.Image = ImageResources.GetBitmap019()
        Me.AppointmentsReportMenuItem.Name = ResourceStrings.GetString(-1516759087)
        Me.AppointmentsReportMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.AppointmentsReportMenuItem.Text = ResourceStrings.GetString(-1516744253)
        '
        'PerDayMenuItem
        '
        Me.PerDayMenuItem.Image = ImageResources.GetBitmap016()
        Me.PerDayMenuItem.Name = ResourceStrings.GetString(-1516760001)
        Me.PerDayMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.PerDayMenuItem.Text = ResourceStrings.GetString(-1516760039)
        '
        'PerWeekMenuItem
        '
        Me.PerWeekMenuItem.Image = ImageResources.GetBitmap018()
        Me.PerWeekMenuItem.Name = ResourceStrings.GetString(-1516760053)
        Me.PerWeekMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.PerWeekMenuItem.Text = ResourceStrings.GetString(-1516759958)
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DatabaseMenuItem, Me.UsersToolStripMenuItem, Me.CourseTypesToolStripMenuItem, Me.CertificateTypesToolStripMenuItem, Me.LessonTypesMenuItem})
        Me.ToolsMenu.Name = ResourceStrings.GetString(-1516759979)
        Me.ToolsMenu.Size = New System.Drawing.Size(48, 20)
        Me.ToolsMenu.Text = ResourceStrings.GetString(-1516759882)
        '
        'DatabaseMenuItem
        '
        Me.DatabaseMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupDatabaseMenuItem, Me.RestoreDatabaseMenuItem})
        Me.DatabaseMenuItem.Image = ImageResources.GetBitmap026()
        Me.DatabaseMenuItem.Name = ResourceStrings.GetString(-1516759901)
        Me.DatabaseMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.DatabaseMenuItem.Text = ResourceStrings.GetString(-1516759933)
        '
        'BackupDatabaseMenuItem
        '
        Me.BackupDatabaseMenuItem.Image = ImageResources.GetBitmap029()
        Me.BackupDatabaseMenuItem.Name = ResourceStrings.GetString(-1516759822)
        Me.BackupDatabaseMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.BackupDatabaseMenuItem.Text = ResourceStrings.GetString(-1516759852)
        '
        'RestoreDatabaseMenuItem
        '
        Me.RestoreDatabaseMenuItem.Image = ImageResources.GetBitmap028()
        Me.RestoreDatabaseMenuItem.Name = ResourceStrings.GetString(-1516759858)
        Me.RestoreDatabaseMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.RestoreDatabaseMenuItem.Text = ResourceStrings.GetString(-1516759791)
        Me.RestoreDatabaseMenuItem.Visible = False
        '
        'UsersToolStripMenuItem
        '
        Me.UsersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditUsersToolStripMenuItem})
        Me.UsersToolStripMenuItem.Image = ImageResources.GetBitmap059()
        Me.UsersToolStripMenuItem.Name = ResourceStrings.GetString(-1516759800)
        Me.UsersToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.UsersToolStripMenuItem.Text = ResourceStrings.GetString(-1516759707)
        '
        'EditUsersToolStripMenuItem
        '
        Me.EditUsersToolStripMenuItem.Name = ResourceStrings.GetString(-1516759722)
        Me.EditUsersToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.EditUsersToolStripMenuItem.Text = ResourceStrings.GetString(-1516759625)
        '
        'CourseTypesToolStripMenuItem
        '
        Me.CourseTypesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditCourseTypesToolStripMenuItem})
        Me.CourseTypesToolStripMenuItem.Image = ImageResources.GetBitmap009()
        Me.CourseTypesToolStripMenuItem.Name = ResourceStrings.GetString(-1516759644)
        Me.CourseTypesToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.CourseTypesToolStripMenuItem.Text = ResourceStrings.GetString(-1516759669)
        '
        'EditCourseTypesToolStripMenuItem
        '
        Me.EditCourseTypesToolStripMenuItem.Name = ResourceStrings.GetString(-1516759553)
        Me.EditCourseTypesToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.EditCourseTypesToolStripMenuItem.Text = ResourceStrings.GetString(-1516734560)
        '
        'CertificateTypesToolStripMenuItem
        '
        Me.CertificateTypesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditCertificateTypesToolStripMenuItem})
        Me.CertificateTypesToolStripMenuItem.Image = ImageResources.GetBitmap067()
        Me.CertificateTypesToolStripMenuItem.Name = ResourceStrings.GetString(-1516759610)
        Me.CertificateTypesToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.CertificateTypesToolStripMenuItem.Text = ResourceStrings.GetString(-1516760530)
        '
        'EditCertificateTypesToolStripMenuItem
        '
        Me.EditCertificateTypesToolStripMenuItem.Name = ResourceStrings.GetString(-1516760569)
        Me.EditCertificateTypesToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.EditCertificateTypesToolStripMenuItem.Text = ResourceStrings.GetString(-1516742485)
        '
        'LessonTypesMenuItem
        '
        Me.LessonTypesMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditLessonTypesMenuItem})
        Me.LessonTypesMenuItem.Image = ImageResources.GetBitmap005()
        Me.LessonTypesMenuItem.Name = ResourceStrings.GetString(-1516760493)
        Me.LessonTypesMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.LessonTypesMenuItem.Text = ResourceStrings.GetString(-1516738664)
        '
        'EditLessonTypesMenuItem
        '
        Me.EditLessonTypesMenuItem.Name = ResourceStrings.GetString(-1516760394)
        Me.EditLessonTypesMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.EditLessonTypesMenuItem.Text = ResourceStrings.GetString(-1516739568)
        '
        'WindowMenuItem
        '
        Me.WindowMenuItem.Name = "HelpMenu"
        Me.WindowMenuItem.Size = New System.Drawing.Size(80, 20)
        Me.WindowMenuItem.Text = "Help/About"
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartupFileMenuItem, Me.DmvWebSiteMenuItem, Me.CheckForUpdatesToolStripMenuItem, Me.RegisterToolStripMenuItem, Me.AboutMenuItem})
        Me.HelpMenuItem.Name = ResourceStrings.GetString(-1516760367)
        Me.HelpMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenuItem.Text = ResourceStrings.GetString(-1516760371)
        '
        'StartupFileMenuItem
        '
        Me.StartupFileMenuItem.Image = ImageResources.GetBitmap055()
        Me.StartupFileMenuItem.Name = ResourceStrings.GetString(-1516760263)
        Me.StartupFileMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.StartupFileMenuItem.Text = ResourceStrings.GetString(-1516760318)
        '
        'DmvWebSiteMenuItem
        '
        Me.DmvWebSiteMenuItem.Image = ImageResources.GetBitmap013()
        Me.DmvWebSiteMenuItem.Name = ResourceStrings.GetString(-1516760201)
        Me.DmvWebSiteMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.DmvWebSiteMenuItem.Text = ResourceStrings.GetString(-1516760236)
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Image = ImageResources.GetBitmap105()
        Me.CheckForUpdatesToolStripMenuItem.Name = ResourceStrings.GetString(-1516760242)
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = ResourceStrings.GetString(-1516760175)
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Image = ImageResources.GetBitmap059()
        Me.RegisterToolStripMenuItem.Name = ResourceStrings.GetString(-1516760179)
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.RegisterToolStripMenuItem.Text = ResourceStrings.GetString(-1516760083)
        Me.RegisterToolStripMenuItem.Visible = False
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Image = ImageResources.GetBitmap058()
        Me.AboutMenuItem.Name = ResourceStrings.GetString(-1516760128)
        Me.AboutMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.AboutMenuItem.Text = ResourceStrings.GetString(-1516761048)
        '
        'MainToolStrip
        '
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsDropDown, Me.FileSeparator, Me.AppointmentSchedulerButton, Me.EditSeparator, Me.ViewDropDown, Me.RecentSeparator, Me.StatisticsLabel, Me.ToolbarSeparator, Me.UserLabel, Me.LogoutButton, Me.ButtonSeparator, Me.ExitProgramButton})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.MainToolStrip.Name = "_toolStrip"
        Me.MainToolStrip.Size = New System.Drawing.Size(862, 25)
        Me.MainToolStrip.TabIndex = 21
        Me.MainToolStrip.Text = "_toolStrip"
        '
        'ToolsDropDown
        '
        Me.ToolsDropDown.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddStudentMenuItem, Me.GovernmentRecordsMenuItem})
        Me.ToolsDropDown.Image = ImageResources.GetBitmap079()
        Me.ToolsDropDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolsDropDown.Name = "_ActionDropDownButton"
        Me.ToolsDropDown.Size = New System.Drawing.Size(60, 22)
        Me.ToolsDropDown.Text = "&Action"
        '
        'AddStudentMenuItem
        '
        Me.AddStudentMenuItem.Image = ImageResources.GetBitmap088()
        Me.AddStudentMenuItem.Name = "_NewToolStripMenuItem1"
        Me.AddStudentMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.AddStudentMenuItem.Text = "Atten&dance"
        '
        'GovernmentRecordsMenuItem
        '
        Me.GovernmentRecordsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateCourseMenuItem})
        Me.GovernmentRecordsMenuItem.Image = ImageResources.GetBitmap009()
        Me.GovernmentRecordsMenuItem.Name = "_OpenToolStripMenuItem1"
        Me.GovernmentRecordsMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.GovernmentRecordsMenuItem.Text = "Gove&rnment Records"
        '
        'CreateCourseMenuItem
        '
        Me.CreateCourseMenuItem.Image = ImageResources.GetBitmap062()
        Me.CreateCourseMenuItem.Name = ResourceStrings.GetString(-1516760941)
        Me.CreateCourseMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.CreateCourseMenuItem.Text = ResourceStrings.GetString(-1516740156)
        '
        'FileSeparator
        '
        Me.FileSeparator.Name = "_toolStripSeparator"
        Me.FileSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'AppointmentSchedulerButton
        '
        Me.AppointmentSchedulerButton.Image = ImageResources.GetBitmap018()
        Me.AppointmentSchedulerButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AppointmentSchedulerButton.Name = "_SaveToolStripButton"
        Me.AppointmentSchedulerButton.Size = New System.Drawing.Size(133, 22)
        Me.AppointmentSchedulerButton.Text = "&Save and Report"
        '
        'EditSeparator
        '
        Me.EditSeparator.Name = "_toolStripSeparator11"
        Me.EditSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'ViewDropDown
        '
        Me.ViewDropDown.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenStudentMenuItem, Me.CoursesMenuItem})
        Me.ViewDropDown.Image = CType(resources.GetObject("HelpToolBarDropDownButton.Image"), System.Drawing.Image)
        Me.ViewDropDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ViewDropDown.Name = "HelpToolBarDropDownButton"
        Me.ViewDropDown.Size = New System.Drawing.Size(71, 22)
        Me.ViewDropDown.Text = ResourceStrings.GetString(-1516760653)
        '
        'OpenStudentMenuItem
        '
        Me.OpenStudentMenuItem.Image = ImageResources.GetBitmap088()
        Me.OpenStudentMenuItem.Name = "_TopicsToolStripMenuItem"
        Me.OpenStudentMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.OpenStudentMenuItem.Text = "&Permission"
        '
        'CoursesMenuItem
        '
        Me.CoursesMenuItem.Image = ImageResources.GetBitmap009()
        Me.CoursesMenuItem.Name = "_AboutToolBarMenuItem"
        Me.CoursesMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.CoursesMenuItem.Text = "&About"
        '
        'RecentSeparator
        '
        Me.RecentSeparator.Name = "_helpToolStripLabel"
        Me.RecentSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'StatisticsLabel
        '
        Me.StatisticsLabel.Image = CType(resources.GetObject("_GoToolStripButton1.Image"), System.Drawing.Image)
        Me.StatisticsLabel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StatisticsLabel.Name = "_GoToolStripButton1"
        Me.StatisticsLabel.Size = New System.Drawing.Size(69, 22)
        Me.StatisticsLabel.Text = "Search for"
        '
        'ToolbarSeparator
        '
        Me.ToolbarSeparator.Name = "_toolStripSeparator1"
        Me.ToolbarSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'UserLabel
        '
        Me.UserLabel.Image = ImageResources.GetBitmap060()
        Me.UserLabel.Name = ResourceStrings.GetString(-1516757313)
        Me.UserLabel.Size = New System.Drawing.Size(99, 22)
        Me.UserLabel.Text = ResourceStrings.GetString(-1516757355)
        '
        'LogoutButton
        '
        Me.LogoutButton.Image = ImageResources.GetBitmap059()
        Me.LogoutButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LogoutButton.Name = "_HelpToolStripButton"
        Me.LogoutButton.Size = New System.Drawing.Size(57, 22)
        Me.LogoutButton.Text = "&Search"
        '
        'ButtonSeparator
        '
        Me.ButtonSeparator.Name = "_toolStripSeparator5"
        Me.ButtonSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'ExitProgramButton
        '
        Me.ExitProgramButton.Image = ImageResources.GetBitmap025()
        Me.ExitProgramButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExitProgramButton.Name = "_BrowseLabel"
        Me.ExitProgramButton.Size = New System.Drawing.Size(97, 22)
        Me.ExitProgramButton.Text = "&Browse Windows"
        '
        'ContentPanel
        '
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 49)
        Me.ContentPanel.Name = "ToobarToolStripDown"
        Me.ContentPanel.Size = New System.Drawing.Size(862, 556)
        Me.ContentPanel.TabIndex = 22
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(862, 627)
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.MainToolStrip)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.MainMenu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DSCommander"
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
