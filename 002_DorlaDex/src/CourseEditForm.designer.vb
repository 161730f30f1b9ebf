Partial Public NotInheritable Class CourseEditForm
    Inherits BaseUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Me.MainTabCtrl = New DevExpress.XtraTab.XtraTabControl
        Me.FourthTabPage = New DevExpress.XtraTab.XtraTabPage
        Me.CourseTasksLV = New SortableListViewLib.SortableListView
        Me.Column1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column31 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column32 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column33 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column34 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.FirstLabel = New System.Windows.Forms.Label
        Me.SeventhButton = New System.Windows.Forms.Button
        Me.EighthButton = New System.Windows.Forms.Button
        Me.NinthButton = New System.Windows.Forms.Button
        Me.StudentGroupTasksPg = New DevExpress.XtraTab.XtraTabPage
        Me.SecondListView = New SortableListViewLib.SortableListView
        Me.Column7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.RENAME_STUDENT_TASK_BTN = New System.Windows.Forms.Button
        Me.SecondButton = New System.Windows.Forms.Button
        Me.ThirdButton = New System.Windows.Forms.Button
        Me.AttendanceTasksPg = New DevExpress.XtraTab.XtraTabPage
        Me.ThirdListView = New SortableListViewLib.SortableListView
        Me.Column28 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column29 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column30 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column35 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column36 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column37 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.FourthButton = New System.Windows.Forms.Button
        Me.FifthButton = New System.Windows.Forms.Button
        Me.SixthButton = New System.Windows.Forms.Button
        Me.SecondTabPage = New DevExpress.XtraTab.XtraTabPage
        Me.SecondLabel = New System.Windows.Forms.Label
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit
        Me.PrimaryBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.DataRefresher = New Csla.Windows.BindingSourceRefresh(Me._components)
        Me.SecondBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.ThirdBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.FourthBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.AuthorizationRule = New Csla.Windows.ReadWriteAuthorization(Me._components)
        Me.ThirdLabel = New System.Windows.Forms.Label
        Me.TenthButton = New System.Windows.Forms.Button
        Me.EleventhButton = New System.Windows.Forms.Button
        Me.TwelfthButton = New System.Windows.Forms.Button
        Me.CANCEL_COURSE_BTN = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.BlockET = New DevExpress.XtraEditors.TextEdit
        Me.CitzTxt = New DevExpress.XtraEditors.TextEdit
        Me.MathTxt = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Button
        Me.ChangeTextBtn = New DevExpress.XtraEditors.TextEdit
        Me.FullCourseLengthET = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit
        Me.FirstSemesterET = New DevExpress.XtraEditors.MemoEdit
        Me.SecondSemesterET = New DevExpress.XtraEditors.TextEdit
        Me.SyllubusET = New System.Windows.Forms.Label
        Me.DepartmentET = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.TermLUE = New DevExpress.XtraEditors.LookUpEdit
        Me.DepartmentLUE = New DevExpress.XtraEditors.LookUpEdit
        Me.CourseFullNameET = New DevExpress.XtraEditors.TextEdit
        Me.CourseNumberET = New DevExpress.XtraEditors.TextEdit
        Me.CourseNameET = New DevExpress.XtraEditors.TextEdit
        Me.CourseStartDateET = New DevExpress.XtraEditors.DateEdit
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Column12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column17 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column18 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column19 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column20 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column21 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column22 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column23 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column24 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column25 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column26 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Column27 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CourseErrorProvider = New System.Windows.Forms.ErrorProvider(Me._components)
        CType(Me.MainTabCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabCtrl.SuspendLayout()
        Me.FourthTabPage.SuspendLayout()
        Me.StudentGroupTasksPg.SuspendLayout()
        Me.AttendanceTasksPg.SuspendLayout()
        Me.SecondTabPage.SuspendLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.BlockET.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CitzTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChangeTextBtn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FullCourseLengthET.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstSemesterET.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondSemesterET.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TermLUE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentLUE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CourseFullNameET.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CourseNumberET.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CourseNameET.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CourseStartDateET.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CourseStartDateET.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CourseErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTabCtrl
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.MainTabCtrl, False)
        Me.MainTabCtrl.Location = New System.Drawing.Point(28, 243)
        Me.MainTabCtrl.Name = "MainTabCtrl"
        Me.MainTabCtrl.SelectedTabPage = Me.FourthTabPage
        Me.MainTabCtrl.Size = New System.Drawing.Size(699, 304)
        Me.MainTabCtrl.TabIndex = 17
        Me.MainTabCtrl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.FourthTabPage, Me.StudentGroupTasksPg, Me.AttendanceTasksPg, Me.SecondTabPage})
        '
        'FourthTabPage
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.FourthTabPage, False)
        Me.FourthTabPage.Controls.Add(Me.CourseTasksLV)
        Me.FourthTabPage.Controls.Add(Me.FirstLabel)
        Me.FourthTabPage.Controls.Add(Me.SeventhButton)
        Me.FourthTabPage.Controls.Add(Me.EighthButton)
        Me.FourthTabPage.Controls.Add(Me.NinthButton)
        Me.FourthTabPage.Name = "CourseTasksPage"
        Me.FourthTabPage.Size = New System.Drawing.Size(690, 273)
        Me.FourthTabPage.Text = "Tasks & Category Weights"
        '
        'CourseTasksLV
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.CourseTasksLV, False)
        Me.CourseTasksLV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Column1, Me.Column2, Me.Column3, Me.Column31, Me.Column32, Me.Column4, Me.Column33, Me.Column5, Me.Column6, Me.Column34})
        Me.CourseTasksLV.FullRowSelect = True
        Me.CourseTasksLV.Location = New System.Drawing.Point(12, 11)
        Me.CourseTasksLV.MultiSelect = False
        Me.CourseTasksLV.Name = "CourseTasksLV"
        Me.CourseTasksLV.Size = New System.Drawing.Size(665, 227)
        Me.CourseTasksLV.SortStyle = SortableListViewLib.SortableListView.SortStyles.mSortInitNumCol
        Me.CourseTasksLV.TabIndex = 11
        Me.CourseTasksLV.UseCompatibleStateImageBehavior = False
        Me.CourseTasksLV.View = System.Windows.Forms.View.Details
        '
        'Column1
        '
        Me.Column1.Text = ""
        Me.Column1.Width = 34
        '
        'Column2
        '
        Me.Column2.Text = "Task Name"
        Me.Column2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column2.Width = 80
        '
        'Column3
        '
        Me.Column3.Text = "Category"
        Me.Column3.Width = 87
        '
        'Column31
        '
        Me.Column31.Text = "Points"
        Me.Column31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column31.Width = 71
        '
        'Column32
        '
        Me.Column32.Text = "Percentage"
        Me.Column32.Width = 62
        '
        'Column4
        '
        Me.Column4.Text = "Cat. Weight"
        Me.Column4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column4.Width = 75
        '
        'Column33
        '
        Me.Column33.Text = "Color"
        Me.Column33.Width = 57
        '
        'Column5
        '
        Me.Column5.Text = "Task"
        Me.Column5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Column5.Width = 44
        '
        'Column6
        '
        Me.Column6.Text = "Cat"
        Me.Column6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Column6.Width = 40
        '
        'Column34
        '
        Me.Column34.Text = "Rounding"
        Me.Column34.Width = 101
        '
        'FirstLabel
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.FirstLabel, False)
        Me.FirstLabel.AutoSize = True
        Me.FirstLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstLabel.Location = New System.Drawing.Point(475, 250)
        Me.FirstLabel.Name = "NEW_TASK_NAME_LBL"
        Me.FirstLabel.Size = New System.Drawing.Size(75, 13)
        Me.FirstLabel.TabIndex = 9
        Me.FirstLabel.Text = "Add Task - Edit"
        '
        'SeventhButton
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.SeventhButton, False)
        Me.SeventhButton.Image = CType(ImageResources.GetBitmap007(), System.Drawing.Image)
        Me.SeventhButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SeventhButton.Location = New System.Drawing.Point(302, 244)
        Me.SeventhButton.Name = "DELETE_TASK_BTN"
        Me.SeventhButton.Size = New System.Drawing.Size(139, 24)
        Me.SeventhButton.TabIndex = 8
        Me.SeventhButton.Text = "Delete Selected Task"
        Me.SeventhButton.UseVisualStyleBackColor = True
        '
        'EighthButton
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.EighthButton, False)
        Me.EighthButton.Image = CType(ImageResources.GetBitmap008(), System.Drawing.Image)
        Me.EighthButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EighthButton.Location = New System.Drawing.Point(157, 244)
        Me.EighthButton.Name = "RENAME_TASK_BTN"
        Me.EighthButton.Size = New System.Drawing.Size(139, 24)
        Me.EighthButton.TabIndex = 7
        Me.EighthButton.Text = "Edit Selected Task"
        Me.EighthButton.UseVisualStyleBackColor = True
        '
        'NinthButton
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.NinthButton, False)
        Me.NinthButton.Image = CType(ImageResources.GetBitmap006(), System.Drawing.Image)
        Me.NinthButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.NinthButton.Location = New System.Drawing.Point(12, 244)
        Me.NinthButton.Name = "ADD_TASK_BTN"
        Me.NinthButton.Size = New System.Drawing.Size(139, 24)
        Me.NinthButton.TabIndex = 6
        Me.NinthButton.Text = "Add New Task"
        Me.NinthButton.UseVisualStyleBackColor = True
        '
        'StudentGroupTasksPg
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.StudentGroupTasksPg, False)
        Me.StudentGroupTasksPg.Controls.Add(Me.SecondListView)
        Me.StudentGroupTasksPg.Controls.Add(Me.RENAME_STUDENT_TASK_BTN)
        Me.StudentGroupTasksPg.Controls.Add(Me.SecondButton)
        Me.StudentGroupTasksPg.Controls.Add(Me.ThirdButton)
        Me.StudentGroupTasksPg.Name = "StudentGroupTasksPg"
        Me.StudentGroupTasksPg.Size = New System.Drawing.Size(690, 273)
        Me.StudentGroupTasksPg.Text = "Student Groups"
        '
        'SecondListView
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.SecondListView, False)
        Me.SecondListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11})
        Me.SecondListView.FullRowSelect = True
        Me.SecondListView.Location = New System.Drawing.Point(11, 11)
        Me.SecondListView.Name = "StudentTaskLV"
        Me.SecondListView.Size = New System.Drawing.Size(651, 227)
        Me.SecondListView.SortStyle = SortableListViewLib.SortableListView.SortStyles.mSortInitNumCol
        Me.SecondListView.TabIndex = 9
        Me.SecondListView.UseCompatibleStateImageBehavior = False
        Me.SecondListView.View = System.Windows.Forms.View.Details
        '
        'Column7
        '
        Me.Column7.Text = "Task Name"
        Me.Column7.Width = 90
        '
        'Column8
        '
        Me.Column8.Text = "Category"
        Me.Column8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column8.Width = 93
        '
        'Column9
        '
        Me.Column9.Text = "Student Group"
        Me.Column9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column9.Width = 100
        '
        'Column10
        '
        Me.Column10.Text = "Status Weight"
        Me.Column10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column10.Width = 162
        '
        'Column11
        '
        Me.Column11.Text = "Color"
        Me.Column11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column11.Width = 163
        '
        'RENAME_STUDENT_TASK_BTN
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.RENAME_STUDENT_TASK_BTN, False)
        Me.RENAME_STUDENT_TASK_BTN.Image = CType(ImageResources.GetBitmap074(), System.Drawing.Image)
        Me.RENAME_STUDENT_TASK_BTN.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RENAME_STUDENT_TASK_BTN.Location = New System.Drawing.Point(300, 244)
        Me.RENAME_STUDENT_TASK_BTN.Name = "RENAME_STUDENT_TASK_BTN"
        Me.RENAME_STUDENT_TASK_BTN.Size = New System.Drawing.Size(139, 24)
        Me.RENAME_STUDENT_TASK_BTN.TabIndex = 6
        Me.RENAME_STUDENT_TASK_BTN.Text = "Edit Selected Task"
        Me.RENAME_STUDENT_TASK_BTN.UseVisualStyleBackColor = True
        '
        'SecondButton
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.SecondButton, False)
        Me.SecondButton.Image = CType(ImageResources.GetBitmap075(), System.Drawing.Image)
        Me.SecondButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SecondButton.Location = New System.Drawing.Point(155, 244)
        Me.SecondButton.Name = "DELETE_STUDENT_TASK_BTN"
        Me.SecondButton.Size = New System.Drawing.Size(139, 24)
        Me.SecondButton.TabIndex = 5
        Me.SecondButton.Text = "Delete Selected Task"
        Me.SecondButton.UseVisualStyleBackColor = True
        '
        'ThirdButton
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.ThirdButton, False)
        Me.ThirdButton.Image = CType(ImageResources.GetBitmap073(), System.Drawing.Image)
        Me.ThirdButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ThirdButton.Location = New System.Drawing.Point(10, 244)
        Me.ThirdButton.Name = "ADD_STUDENT_TASK_BTN"
        Me.ThirdButton.Size = New System.Drawing.Size(139, 24)
        Me.ThirdButton.TabIndex = 4
        Me.ThirdButton.Text = "Add New Task"
        Me.ThirdButton.UseVisualStyleBackColor = True
        '
        'AttendanceTasksPg
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.AttendanceTasksPg, False)
        Me.AttendanceTasksPg.Controls.Add(Me.ThirdListView)
        Me.AttendanceTasksPg.Controls.Add(Me.FourthButton)
        Me.AttendanceTasksPg.Controls.Add(Me.FifthButton)
        Me.AttendanceTasksPg.Controls.Add(Me.SixthButton)
        Me.AttendanceTasksPg.Name = "AttendanceTasksPg"
        Me.AttendanceTasksPg.Size = New System.Drawing.Size(690, 273)
        Me.AttendanceTasksPg.Text = "Attendance"
        '
        'ThirdListView
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.ThirdListView, False)
        Me.ThirdListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Column28, Me.Column29, Me.Column30, Me.Column35, Me.Column36, Me.Column37})
        Me.ThirdListView.FullRowSelect = True
        Me.ThirdListView.Location = New System.Drawing.Point(11, 11)
        Me.ThirdListView.Name = "AttendanceTaskLV"
        Me.ThirdListView.Size = New System.Drawing.Size(651, 227)
        Me.ThirdListView.SortStyle = SortableListViewLib.SortableListView.SortStyles.mSortInitStringCol
        Me.ThirdListView.TabIndex = 13
        Me.ThirdListView.UseCompatibleStateImageBehavior = False
        Me.ThirdListView.View = System.Windows.Forms.View.Details
        '
        'Column28
        '
        Me.Column28.Text = "Task Name"
        Me.Column28.Width = 67
        '
        'Column29
        '
        Me.Column29.Text = "Category"
        Me.Column29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column29.Width = 107
        '
        'Column30
        '
        Me.Column30.Text = "Status Options"
        Me.Column30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column30.Width = 99
        '
        'Column35
        '
        Me.Column35.Text = "Status Weight"
        Me.Column35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column35.Width = 91
        '
        'Column36
        '
        Me.Column36.Text = "Color"
        Me.Column36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Column36.Width = 97
        '
        'Column37
        '
        Me.Column37.Text = "Rounding"
        Me.Column37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column37.Width = 186
        '
        'FourthButton
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.FourthButton, False)
        Me.FourthButton.Image = CType(ImageResources.GetBitmap066(), System.Drawing.Image)
        Me.FourthButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FourthButton.Location = New System.Drawing.Point(301, 244)
        Me.FourthButton.Name = "RENAME_ATTENDANCE_TASK_BTN"
        Me.FourthButton.Size = New System.Drawing.Size(139, 24)
        Me.FourthButton.TabIndex = 11
        Me.FourthButton.Text = "Edit Selected Task"
        Me.FourthButton.UseVisualStyleBackColor = True
        '
        'FifthButton
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.FifthButton, False)
        Me.FifthButton.Image = CType(ImageResources.GetBitmap064(), System.Drawing.Image)
        Me.FifthButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FifthButton.Location = New System.Drawing.Point(156, 244)
        Me.FifthButton.Name = "DELETE_ATTENDANCE_TASK_BTN"
        Me.FifthButton.Size = New System.Drawing.Size(139, 24)
        Me.FifthButton.TabIndex = 10
        Me.FifthButton.Text = "Delete Selected Task"
        Me.FifthButton.UseVisualStyleBackColor = True
        '
        'SixthButton
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.SixthButton, False)
        Me.SixthButton.Image = CType(ImageResources.GetBitmap065(), System.Drawing.Image)
        Me.SixthButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SixthButton.Location = New System.Drawing.Point(11, 244)
        Me.SixthButton.Name = "ADD_ATTENDANCE_TASK_BTN"
        Me.SixthButton.Size = New System.Drawing.Size(139, 24)
        Me.SixthButton.TabIndex = 9
        Me.SixthButton.Text = "Add New Task"
        Me.SixthButton.UseVisualStyleBackColor = True
        '
        'SecondTabPage
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.SecondTabPage, False)
        Me.SecondTabPage.Controls.Add(Me.SecondLabel)
        Me.SecondTabPage.Controls.Add(Me.NotesMemo)
        Me.SecondTabPage.Name = "DatesPage"
        Me.SecondTabPage.Size = New System.Drawing.Size(690, 273)
        Me.SecondTabPage.Text = "Description"
        '
        'SecondLabel
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.SecondLabel, False)
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.ForeColor = System.Drawing.Color.Gray
        Me.SecondLabel.Location = New System.Drawing.Point(7, 11)
        Me.SecondLabel.Name = "DescriptionLbl"
        Me.SecondLabel.Size = New System.Drawing.Size(109, 13)
        Me.SecondLabel.TabIndex = 1
        Me.SecondLabel.Text = "Course Description"
        '
        'NotesMemo
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.NotesMemo, False)
        Me.NotesMemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PrimaryBindingSource, "Description", True))
        Me.NotesMemo.DataBindings.Add(New System.Windows.Forms.Binding("EnterMoveNextControl", Me.PrimaryBindingSource, "Description", True))
        Me.NotesMemo.Location = New System.Drawing.Point(9, 27)
        Me.NotesMemo.Name = "DescriptionET"
        Me.NotesMemo.Size = New System.Drawing.Size(653, 228)
        Me.NotesMemo.TabIndex = 0
        '
        'PrimaryBindingSource
        '
        Me.PrimaryBindingSource.DataSource = GetType(SolroVia.Library.Course)
        Me.DataRefresher.SetReadValuesOnChange(Me.PrimaryBindingSource, True)
        '
        'SecondBindingSource
        '
        Me.SecondBindingSource.DataMember = "Tasks & Category Weights"
        Me.SecondBindingSource.DataSource = Me.PrimaryBindingSource
        Me.DataRefresher.SetReadValuesOnChange(Me.SecondBindingSource, True)
        '
        'ThirdBindingSource
        '
        Me.ThirdBindingSource.DataMember = "Student Groups"
        Me.ThirdBindingSource.DataSource = Me.PrimaryBindingSource
        Me.DataRefresher.SetReadValuesOnChange(Me.ThirdBindingSource, True)
        '
        'FourthBindingSource
        '
        Me.FourthBindingSource.DataMember = "Attendance"
        Me.FourthBindingSource.DataSource = Me.PrimaryBindingSource
        Me.DataRefresher.SetReadValuesOnChange(Me.FourthBindingSource, True)
        '
        'ThirdLabel
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.ThirdLabel, False)
        Me.ThirdLabel.AutoSize = True
        Me.ThirdLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdLabel.Location = New System.Drawing.Point(24, 11)
        Me.ThirdLabel.Name = "CourseDatesLbl"
        Me.ThirdLabel.Size = New System.Drawing.Size(146, 23)
        Me.ThirdLabel.TabIndex = 218
        Me.ThirdLabel.Text = "Course Edit Mode"
        '
        'TenthButton
        '
        Me.TenthButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AuthorizationRule.SetApplyAuthorization(Me.TenthButton, False)
        Me.TenthButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TenthButton.Image = CType(ImageResources.GetBitmap002(), System.Drawing.Image)
        Me.TenthButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TenthButton.Location = New System.Drawing.Point(787, 112)
        Me.TenthButton.Name = "CANCEL_DATES_BTN"
        Me.TenthButton.Size = New System.Drawing.Size(88, 24)
        Me.TenthButton.TabIndex = 223
        Me.TenthButton.Text = "Cancel"
        Me.TenthButton.UseVisualStyleBackColor = True
        '
        'EleventhButton
        '
        Me.EleventhButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AuthorizationRule.SetApplyAuthorization(Me.EleventhButton, False)
        Me.EleventhButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.EleventhButton.Image = CType(ImageResources.GetBitmap004(), System.Drawing.Image)
        Me.EleventhButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EleventhButton.Location = New System.Drawing.Point(787, 54)
        Me.EleventhButton.Name = "SAVE_DATES_BTN"
        Me.EleventhButton.Size = New System.Drawing.Size(88, 24)
        Me.EleventhButton.TabIndex = 221
        Me.EleventhButton.Text = "Save"
        Me.EleventhButton.UseVisualStyleBackColor = True
        '
        'TwelfthButton
        '
        Me.TwelfthButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AuthorizationRule.SetApplyAuthorization(Me.TwelfthButton, False)
        Me.TwelfthButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TwelfthButton.Image = CType(ImageResources.GetBitmap020(), System.Drawing.Image)
        Me.TwelfthButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TwelfthButton.Location = New System.Drawing.Point(787, 83)
        Me.TwelfthButton.Name = "SAVE_COURSE_BTN"
        Me.TwelfthButton.Size = New System.Drawing.Size(88, 24)
        Me.TwelfthButton.TabIndex = 222
        Me.TwelfthButton.Text = "Save and Exit"
        Me.TwelfthButton.UseVisualStyleBackColor = True
        '
        'CANCEL_COURSE_BTN
        '
        Me.CANCEL_COURSE_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AuthorizationRule.SetApplyAuthorization(Me.CANCEL_COURSE_BTN, False)
        Me.CANCEL_COURSE_BTN.Image = CType(ImageResources.GetBitmap003(), System.Drawing.Image)
        Me.CANCEL_COURSE_BTN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CANCEL_COURSE_BTN.Location = New System.Drawing.Point(787, 25)
        Me.CANCEL_COURSE_BTN.Name = "CANCEL_COURSE_BTN"
        Me.CANCEL_COURSE_BTN.Size = New System.Drawing.Size(88, 24)
        Me.CANCEL_COURSE_BTN.TabIndex = 220
        Me.CANCEL_COURSE_BTN.Text = "Cancel"
        Me.CANCEL_COURSE_BTN.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.GroupBox3, False)
        Me.GroupBox3.Controls.Add(Me.BlockET)
        Me.GroupBox3.Controls.Add(Me.CitzTxt)
        Me.GroupBox3.Controls.Add(Me.MathTxt)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.ChangeTextBtn)
        Me.GroupBox3.Controls.Add(Me.FullCourseLengthET)
        Me.GroupBox3.Controls.Add(Me.TextEdit1)
        Me.GroupBox3.Controls.Add(Me.FirstSemesterET)
        Me.GroupBox3.Controls.Add(Me.SecondSemesterET)
        Me.GroupBox3.Controls.Add(Me.SyllubusET)
        Me.GroupBox3.Controls.Add(Me.DepartmentET)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Location = New System.Drawing.Point(26, 37)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(343, 194)
        Me.GroupBox3.TabIndex = 235
        Me.GroupBox3.TabStop = False
        '
        'BlockET
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.BlockET, False)
        Me.BlockET.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PrimaryBindingSource, "Block", True))
        Me.BlockET.DataBindings.Add(New System.Windows.Forms.Binding("EnterMoveNextControl", Me.PrimaryBindingSource, "Block", True))
        Me.BlockET.Location = New System.Drawing.Point(193, 19)
        Me.BlockET.Name = "BlockET"
        Me.BlockET.Size = New System.Drawing.Size(98, 20)
        Me.BlockET.TabIndex = 206
        '
        'CitzTxt
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.CitzTxt, False)
        Me.CitzTxt.DataBindings.Add(New System.Windows.Forms.Binding("EnterMoveNextControl", Me.PrimaryBindingSource, "Citizenship", True))
        Me.CitzTxt.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PrimaryBindingSource, "Citizenship", True))
        Me.CitzTxt.Location = New System.Drawing.Point(92, 19)
        Me.CitzTxt.Name = "CitzTxt"
        Me.CitzTxt.Size = New System.Drawing.Size(98, 20)
        Me.CitzTxt.TabIndex = 205
        '
        'MathTxt
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.MathTxt, False)
        Me.MathTxt.AutoSize = True
        Me.MathTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MathTxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MathTxt.Location = New System.Drawing.Point(16, 22)
        Me.MathTxt.Name = "MathTxt"
        Me.MathTxt.Size = New System.Drawing.Size(56, 13)
        Me.MathTxt.TabIndex = 204
        Me.MathTxt.Text = "Citizenship"
        '
        'Label19
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.Label19, False)
        Me.Label19.Location = New System.Drawing.Point(295, 42)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(37, 21)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "..."
        Me.Label19.UseVisualStyleBackColor = True
        '
        'ChangeTextBtn
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.ChangeTextBtn, False)
        Me.ChangeTextBtn.DataBindings.Add(New System.Windows.Forms.Binding("EnterMoveNextControl", Me.PrimaryBindingSource, ResourceStrings.abp(-1516745718), True))
        Me.ChangeTextBtn.Location = New System.Drawing.Point(92, 158)
        Me.ChangeTextBtn.Name = "ChangeTextBtn"
        Me.ChangeTextBtn.Properties.Mask.EditMask = "MMM dd, yyyy"
        Me.ChangeTextBtn.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.ChangeTextBtn.Properties.Mask.SaveLiteral = False
        Me.ChangeTextBtn.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ChangeTextBtn.Properties.ReadOnly = True
        Me.ChangeTextBtn.Size = New System.Drawing.Size(109, 20)
        Me.ChangeTextBtn.TabIndex = 25
        '
        'FullCourseLengthET
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.FullCourseLengthET, False)
        Me.FullCourseLengthET.DataBindings.Add(New System.Windows.Forms.Binding("EnterMoveNextControl", Me.PrimaryBindingSource, ResourceStrings.abp(-1516745661), True))
        Me.FullCourseLengthET.Location = New System.Drawing.Point(92, 134)
        Me.FullCourseLengthET.Name = "FullCourseLengthET"
        Me.FullCourseLengthET.Properties.Mask.EditMask = "MMM dd, yyyy"
        Me.FullCourseLengthET.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.FullCourseLengthET.Properties.Mask.SaveLiteral = False
        Me.FullCourseLengthET.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FullCourseLengthET.Properties.ReadOnly = True
        Me.FullCourseLengthET.Size = New System.Drawing.Size(109, 20)
        Me.FullCourseLengthET.TabIndex = 24
        '
        'TextEdit1
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.TextEdit1, False)
        Me.TextEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EnterMoveNextControl", Me.PrimaryBindingSource, ResourceStrings.abp(-1516745562), True))
        Me.TextEdit1.Location = New System.Drawing.Point(92, 110)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Mask.EditMask = "MMM dd, yyyy"
        Me.TextEdit1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.TextEdit1.Properties.Mask.SaveLiteral = False
        Me.TextEdit1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit1.Properties.ReadOnly = True
        Me.TextEdit1.Size = New System.Drawing.Size(109, 20)
        Me.TextEdit1.TabIndex = 23
        '
        'FirstSemesterET
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.FirstSemesterET, False)
        Me.FirstSemesterET.DataBindings.Add(New System.Windows.Forms.Binding("EnterMoveNextControl", Me.PrimaryBindingSource, ResourceStrings.abp(-1516745595), True))
        Me.FirstSemesterET.Location = New System.Drawing.Point(92, 67)
        Me.FirstSemesterET.Name = "FirstSemesterET"
        Me.FirstSemesterET.Properties.ReadOnly = True
        Me.FirstSemesterET.Size = New System.Drawing.Size(240, 39)
        Me.FirstSemesterET.TabIndex = 22
        '
        'SecondSemesterET
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.SecondSemesterET, False)
        Me.SecondSemesterET.DataBindings.Add(New System.Windows.Forms.Binding("EnterMoveNextControl", Me.PrimaryBindingSource, ResourceStrings.abp(-1516745491), True))
        Me.SecondSemesterET.Location = New System.Drawing.Point(92, 43)
        Me.SecondSemesterET.Name = "SecondSemesterET"
        Me.SecondSemesterET.Properties.ReadOnly = True
        Me.SecondSemesterET.Size = New System.Drawing.Size(199, 20)
        Me.SecondSemesterET.TabIndex = 21
        '
        'SyllubusET
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.SyllubusET, False)
        Me.SyllubusET.AutoSize = True
        Me.SyllubusET.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SyllubusET.Location = New System.Drawing.Point(16, 161)
        Me.SyllubusET.Name = "SyllubusET"
        Me.SyllubusET.Size = New System.Drawing.Size(61, 13)
        Me.SyllubusET.TabIndex = 20
        Me.SyllubusET.Text = "Full Length"
        '
        'DepartmentET
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.DepartmentET, False)
        Me.DepartmentET.AutoSize = True
        Me.DepartmentET.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DepartmentET.Location = New System.Drawing.Point(16, 137)
        Me.DepartmentET.Name = "DepartmentET"
        Me.DepartmentET.Size = New System.Drawing.Size(70, 13)
        Me.DepartmentET.TabIndex = 19
        Me.DepartmentET.Text = "First Semester"
        '
        'Label11
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.Label11, False)
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(16, 113)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Second Semester"
        '
        'Label8
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.Label8, False)
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(16, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Syllubus"
        '
        'Label7
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.Label7, False)
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(16, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Block"
        '
        'GroupBox2
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.GroupBox2, False)
        Me.GroupBox2.Controls.Add(Me.Button6)
        Me.GroupBox2.Controls.Add(Me.TermLUE)
        Me.GroupBox2.Controls.Add(Me.DepartmentLUE)
        Me.GroupBox2.Controls.Add(Me.CourseFullNameET)
        Me.GroupBox2.Controls.Add(Me.CourseNumberET)
        Me.GroupBox2.Controls.Add(Me.CourseNameET)
        Me.GroupBox2.Controls.Add(Me.CourseStartDateET)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(384, 37)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(343, 194)
        Me.GroupBox2.TabIndex = 236
        Me.GroupBox2.TabStop = False
        '
        'Button6
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.Button6, False)
        Me.Button6.Location = New System.Drawing.Point(222, 117)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(30, 21)
        Me.Button6.TabIndex = 250
        Me.Button6.Text = "..."
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TermLUE
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.TermLUE, False)
        Me.TermLUE.Location = New System.Drawing.Point(131, 68)
        Me.TermLUE.Name = "TermLUE"
        Me.TermLUE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TermLUE.Size = New System.Drawing.Size(124, 20)
        Me.TermLUE.TabIndex = 249
        '
        'DepartmentLUE
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.DepartmentLUE, False)
        Me.DepartmentLUE.Location = New System.Drawing.Point(131, 18)
        Me.DepartmentLUE.Name = "DepartmentLUE"
        Me.DepartmentLUE.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.DepartmentLUE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DepartmentLUE.Size = New System.Drawing.Size(124, 20)
        Me.DepartmentLUE.TabIndex = 248
        '
        'CourseFullNameET
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.CourseFullNameET, False)
        Me.CourseFullNameET.DataBindings.Add(New System.Windows.Forms.Binding("EnterMoveNextControl", Me.PrimaryBindingSource, "CourseFullName", True))
        Me.CourseFullNameET.Location = New System.Drawing.Point(131, 143)
        Me.CourseFullNameET.Name = "CourseFullNameET"
        Me.CourseFullNameET.Properties.Mask.EditMask = "MMM dd, yyyy"
        Me.CourseFullNameET.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CourseFullNameET.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CourseFullNameET.Size = New System.Drawing.Size(88, 20)
        Me.CourseFullNameET.TabIndex = 244
        Me.CourseFullNameET.Tag = String.Empty
        '
        'CourseNumberET
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.CourseNumberET, False)
        Me.CourseNumberET.DataBindings.Add(New System.Windows.Forms.Binding("EnterMoveNextControl", Me.PrimaryBindingSource, "CourseNumber", True))
        Me.CourseNumberET.Location = New System.Drawing.Point(131, 118)
        Me.CourseNumberET.Name = "CourseNumberET"
        Me.CourseNumberET.Properties.DisplayFormat.FormatString = "MMM dd, yyyy"
        Me.CourseNumberET.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CourseNumberET.Properties.Mask.EditMask = "MMM dd, yyyy"
        Me.CourseNumberET.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CourseNumberET.Size = New System.Drawing.Size(88, 20)
        Me.CourseNumberET.TabIndex = 243
        Me.CourseNumberET.Tag = String.Empty
        '
        'CourseNameET
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.CourseNameET, False)
        Me.CourseNameET.DataBindings.Add(New System.Windows.Forms.Binding("EnterMoveNextControl", Me.PrimaryBindingSource, "CourseName", True))
        Me.CourseNameET.Location = New System.Drawing.Point(131, 93)
        Me.CourseNameET.Name = "CourseNameET"
        Me.CourseNameET.Properties.DisplayFormat.FormatString = "MMM dd, yyyy"
        Me.CourseNameET.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CourseNameET.Properties.Mask.EditMask = "MMM dd, yyyy"
        Me.CourseNameET.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CourseNameET.Size = New System.Drawing.Size(88, 20)
        Me.CourseNameET.TabIndex = 242
        Me.CourseNameET.Tag = String.Empty
        '
        'CourseStartDateET
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.CourseStartDateET, False)
        Me.CourseStartDateET.DataBindings.Add(New System.Windows.Forms.Binding("EnterMoveNextControl", Me.PrimaryBindingSource, "CourseStartDate", True))
        Me.CourseStartDateET.EditValue = Nothing
        Me.CourseStartDateET.Location = New System.Drawing.Point(131, 43)
        Me.CourseStartDateET.Name = "CourseStartDateET"
        Me.CourseStartDateET.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CourseStartDateET.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CourseStartDateET.Size = New System.Drawing.Size(124, 20)
        Me.CourseStartDateET.TabIndex = 241
        '
        'Label14
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.Label14, False)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(30, 146)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 13)
        Me.Label14.TabIndex = 240
        Me.Label14.Text = "Full Name"
        '
        'Label13
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.Label13, False)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(30, 121)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 13)
        Me.Label13.TabIndex = 239
        Me.Label13.Text = "Number and Sec."
        '
        'Label12
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.Label12, False)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(30, 96)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(34, 13)
        Me.Label12.TabIndex = 238
        Me.Label12.Text = "Name"
        '
        'Label10
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.Label10, False)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(30, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 13)
        Me.Label10.TabIndex = 237
        Me.Label10.Text = "Course Length"
        '
        'Label2
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.Label2, False)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(30, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 236
        Me.Label2.Text = "Course Start Date"
        '
        'Label1
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me.Label1, False)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(30, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 235
        Me.Label1.Text = "Department"
        '
        'Column12
        '
        Me.Column12.Text = ""
        Me.Column12.Width = 45
        '
        'Column13
        '
        Me.Column13.Text = "Task Name"
        Me.Column13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column13.Width = 113
        '
        'Column14
        '
        Me.Column14.Text = "Points"
        Me.Column14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column14.Width = 82
        '
        'Column15
        '
        Me.Column15.Text = "Points"
        Me.Column15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column15.Width = 79
        '
        'Column16
        '
        Me.Column16.Text = "Cat. Weight"
        Me.Column16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column16.Width = 85
        '
        'Column17
        '
        Me.Column17.Text = "Task"
        Me.Column17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Column18
        '
        Me.Column18.Text = "Task"
        Me.Column18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Column18.Width = 89
        '
        'Column19
        '
        Me.Column19.Text = "Cat"
        Me.Column19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Column19.Width = 93
        '
        'Column20
        '
        Me.Column20.Text = ""
        Me.Column20.Width = 45
        '
        'Column21
        '
        Me.Column21.Text = "Task Name"
        Me.Column21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column21.Width = 113
        '
        'Column22
        '
        Me.Column22.Text = "Points"
        Me.Column22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column22.Width = 82
        '
        'Column23
        '
        Me.Column23.Text = "Points"
        Me.Column23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column23.Width = 79
        '
        'Column24
        '
        Me.Column24.Text = "Cat. Weight"
        Me.Column24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Column24.Width = 85
        '
        'Column25
        '
        Me.Column25.Text = "Task"
        Me.Column25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Column26
        '
        Me.Column26.Text = "Task"
        Me.Column26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Column26.Width = 89
        '
        'Column27
        '
        Me.Column27.Text = "Cat"
        Me.Column27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Column27.Width = 93
        '
        'CourseErrorProvider
        '
        Me.CourseErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.CourseErrorProvider.ContainerControl = Me
        Me.CourseErrorProvider.DataSource = Me.PrimaryBindingSource
        '
        'CourseEditForm
        '
        Me.AuthorizationRule.SetApplyAuthorization(Me, False)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.TenthButton)
        Me.Controls.Add(Me.EleventhButton)
        Me.Controls.Add(Me.TwelfthButton)
        Me.Controls.Add(Me.CANCEL_COURSE_BTN)
        Me.Controls.Add(Me.ThirdLabel)
        Me.Controls.Add(Me.MainTabCtrl)
        Me.Name = "MainForm"
        Me.Size = New System.Drawing.Size(906, 668)
        CType(Me.MainTabCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabCtrl.ResumeLayout(False)
        Me.FourthTabPage.ResumeLayout(False)
        Me.FourthTabPage.PerformLayout()
        Me.StudentGroupTasksPg.ResumeLayout(False)
        Me.AttendanceTasksPg.ResumeLayout(False)
        Me.SecondTabPage.ResumeLayout(False)
        Me.SecondTabPage.PerformLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.BlockET.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CitzTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChangeTextBtn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FullCourseLengthET.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstSemesterET.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondSemesterET.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TermLUE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentLUE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CourseFullNameET.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CourseNumberET.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CourseNameET.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CourseStartDateET.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CourseStartDateET.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CourseErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
