Partial Public NotInheritable Class CourseEditForm
    Inherits BaseUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl
        Me.LessonsTab = New DevExpress.XtraTab.XtraTabPage
        Me.LessonsListView = New SortableListViewLib.SortableListView
        Me.LessonIdColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.InstructorColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LessonTypeColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.FromColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.StartColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ToColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.EndColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TotalColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LessonPaidColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CommentColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TotalHoursLabel = New System.Windows.Forms.Label
        Me.RemoveLessonButton = New System.Windows.Forms.Button
        Me.EditLessonButton = New System.Windows.Forms.Button
        Me.AddLessonButton = New System.Windows.Forms.Button
        Me.CertificatesTab = New DevExpress.XtraTab.XtraTabPage
        Me.CertificatesListView = New SortableListViewLib.SortableListView
        Me.CertificateColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CourseColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DateColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TypeColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.NumberColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.EditCertificateButton = New System.Windows.Forms.Button
        Me.RemoveCertificateButton = New System.Windows.Forms.Button
        Me.AddCertificateButton = New System.Windows.Forms.Button
        Me.PaymentsTab = New DevExpress.XtraTab.XtraTabPage
        Me.PaymentsListView = New SortableListViewLib.SortableListView
        Me.PaymentColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.EmployeeColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.PaymentTypeColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.PaymentDateColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.PaymentAmountColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.NoteColumn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.EditPaymentButton = New System.Windows.Forms.Button
        Me.RemovePaymentButton = New System.Windows.Forms.Button
        Me.AddPaymentButton = New System.Windows.Forms.Button
        Me.CommentsTab = New DevExpress.XtraTab.XtraTabPage
        Me.FreeFormCommentsLabel = New System.Windows.Forms.Label
        Me.CommentsMemo = New DevExpress.XtraEditors.MemoEdit
        Me.CourseBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.BindingSourceRefresh = New Csla.Windows.BindingSourceRefresh(Me._components)
        Me.LessonsBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.CertificatesBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.PaymentsBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.ReadWriteAuthorization = New Csla.Windows.ReadWriteAuthorization(Me._components)
        Me.ScreenLabel = New System.Windows.Forms.Label
        Me.CloseButton = New System.Windows.Forms.Button
        Me.ApplyButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.OkButton = New System.Windows.Forms.Button
        Me.CourseGroupBox = New System.Windows.Forms.GroupBox
        Me.StudentIdEdit = New DevExpress.XtraEditors.TextEdit
        Me.CourseIdEdit = New DevExpress.XtraEditors.TextEdit
        Me.CourseIdLabel = New System.Windows.Forms.Label
        Me.SelectStudentButton = New System.Windows.Forms.Button
        Me.CellPhoneEdit = New DevExpress.XtraEditors.TextEdit
        Me.WorkPhoneEdit = New DevExpress.XtraEditors.TextEdit
        Me.HomePhoneEdit = New DevExpress.XtraEditors.TextEdit
        Me.FullAddressMemo = New DevExpress.XtraEditors.MemoEdit
        Me.StudentNameEdit = New DevExpress.XtraEditors.TextEdit
        Me.CellPhoneLabel = New System.Windows.Forms.Label
        Me.WorkPhoneLabel = New System.Windows.Forms.Label
        Me.HomePhoneLabel = New System.Windows.Forms.Label
        Me.StudentAddressLabel = New System.Windows.Forms.Label
        Me.NameLabel = New System.Windows.Forms.Label
        Me.PaymentGroupBox = New System.Windows.Forms.GroupBox
        Me.MakePaymentButton = New System.Windows.Forms.Button
        Me.ReceptionistLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.CourseTypeLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.BalanceEdit = New DevExpress.XtraEditors.TextEdit
        Me.TotalPaymentsEdit = New DevExpress.XtraEditors.TextEdit
        Me.PriceEdit = New DevExpress.XtraEditors.TextEdit
        Me.EnrollmentDateEdit = New DevExpress.XtraEditors.DateEdit
        Me.InfoLabel7 = New System.Windows.Forms.Label
        Me.InfoLabel6 = New System.Windows.Forms.Label
        Me.InfoLabel5 = New System.Windows.Forms.Label
        Me.InfoLabel4 = New System.Windows.Forms.Label
        Me.EndDateLabel = New System.Windows.Forms.Label
        Me.InfoLabel3 = New System.Windows.Forms.Label
        Me.DetailColumn1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DetailColumn2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DetailColumn3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DetailColumn4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DetailColumn5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DetailColumn6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DetailColumn7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DetailColumn8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DetailColumn9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DetailColumn10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DetailColumn11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DetailColumn12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DetailColumn13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DetailColumn14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DetailColumn15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DetailColumn16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ValidationProvider = New System.Windows.Forms.ErrorProvider(Me._components)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.LessonsTab.SuspendLayout()
        Me.CertificatesTab.SuspendLayout()
        Me.PaymentsTab.SuspendLayout()
        Me.CommentsTab.SuspendLayout()
        CType(Me.CommentsMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CourseBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LessonsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CertificatesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CourseGroupBox.SuspendLayout()
        CType(Me.StudentIdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CourseIdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CellPhoneEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorkPhoneEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HomePhoneEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FullAddressMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudentNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PaymentGroupBox.SuspendLayout()
        CType(Me.ReceptionistLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CourseTypeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalPaymentsEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnrollmentDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnrollmentDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTabCtrl
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.TabControl, False)
        Me.TabControl.Location = New System.Drawing.Point(28, 243)
        Me.TabControl.Name = "MainTabCtrl"
        Me.TabControl.SelectedTabPage = Me.LessonsTab
        Me.TabControl.Size = New System.Drawing.Size(699, 304)
        Me.TabControl.TabIndex = 17
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.LessonsTab, Me.CertificatesTab, Me.PaymentsTab, Me.CommentsTab})
        '
        'FourthTabPage
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.LessonsTab, False)
        Me.LessonsTab.Controls.Add(Me.LessonsListView)
        Me.LessonsTab.Controls.Add(Me.TotalHoursLabel)
        Me.LessonsTab.Controls.Add(Me.RemoveLessonButton)
        Me.LessonsTab.Controls.Add(Me.EditLessonButton)
        Me.LessonsTab.Controls.Add(Me.AddLessonButton)
        Me.LessonsTab.Name = "CourseTasksPage"
        Me.LessonsTab.Size = New System.Drawing.Size(690, 273)
        Me.LessonsTab.Text = "Lessons"
        '
        'CourseTasksLV
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.LessonsListView, False)
        Me.LessonsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LessonIdColumn, Me.InstructorColumn, Me.LessonTypeColumn, Me.FromColumn, Me.StartColumn, Me.ToColumn, Me.EndColumn, Me.TotalColumn, Me.LessonPaidColumn, Me.CommentColumn})
        Me.LessonsListView.FullRowSelect = True
        Me.LessonsListView.Location = New System.Drawing.Point(12, 11)
        Me.LessonsListView.MultiSelect = False
        Me.LessonsListView.Name = "CourseTasksLV"
        Me.LessonsListView.Size = New System.Drawing.Size(665, 227)
        Me.LessonsListView.SortStyle = SortableListViewLib.SortableListView.SortStyles.mSortInitNumCol
        Me.LessonsListView.TabIndex = 11
        Me.LessonsListView.UseCompatibleStateImageBehavior = False
        Me.LessonsListView.View = System.Windows.Forms.View.Details
        '
        'Column1
        '
        Me.LessonIdColumn.Text = ""
        Me.LessonIdColumn.Width = 34
        '
        'Column2
        '
        Me.InstructorColumn.Text = "Task Name"
        Me.InstructorColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.InstructorColumn.Width = 80
        '
        'Column3
        '
        Me.LessonTypeColumn.Text = "Category"
        Me.LessonTypeColumn.Width = 87
        '
        'Column31
        '
        Me.FromColumn.Text = "Points"
        Me.FromColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FromColumn.Width = 71
        '
        'Column32
        '
        Me.StartColumn.Text = "Percentage"
        Me.StartColumn.Width = 62
        '
        'Column4
        '
        Me.ToColumn.Text = "Cat. Weight"
        Me.ToColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToColumn.Width = 75
        '
        'Column33
        '
        Me.EndColumn.Text = "Color"
        Me.EndColumn.Width = 57
        '
        'Column5
        '
        Me.TotalColumn.Text = "Task"
        Me.TotalColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalColumn.Width = 44
        '
        'Column6
        '
        Me.LessonPaidColumn.Text = "Cat"
        Me.LessonPaidColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LessonPaidColumn.Width = 40
        '
        'Column34
        '
        Me.CommentColumn.Text = "Rounding"
        Me.CommentColumn.Width = 101
        '
        'FirstLabel
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.TotalHoursLabel, False)
        Me.TotalHoursLabel.AutoSize = True
        Me.TotalHoursLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalHoursLabel.Location = New System.Drawing.Point(475, 250)
        Me.TotalHoursLabel.Name = "NEW_TASK_NAME_LBL"
        Me.TotalHoursLabel.Size = New System.Drawing.Size(75, 13)
        Me.TotalHoursLabel.TabIndex = 9
        Me.TotalHoursLabel.Text = "Add Task - Edit"
        '
        'SeventhButton
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.RemoveLessonButton, False)
        Me.RemoveLessonButton.Image = CType(ImageResources.GetBitmap007(), System.Drawing.Image)
        Me.RemoveLessonButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RemoveLessonButton.Location = New System.Drawing.Point(302, 244)
        Me.RemoveLessonButton.Name = "DELETE_TASK_BTN"
        Me.RemoveLessonButton.Size = New System.Drawing.Size(139, 24)
        Me.RemoveLessonButton.TabIndex = 8
        Me.RemoveLessonButton.Text = "Delete Selected Task"
        Me.RemoveLessonButton.UseVisualStyleBackColor = True
        '
        'EighthButton
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.EditLessonButton, False)
        Me.EditLessonButton.Image = CType(ImageResources.GetBitmap008(), System.Drawing.Image)
        Me.EditLessonButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EditLessonButton.Location = New System.Drawing.Point(157, 244)
        Me.EditLessonButton.Name = "RENAME_TASK_BTN"
        Me.EditLessonButton.Size = New System.Drawing.Size(139, 24)
        Me.EditLessonButton.TabIndex = 7
        Me.EditLessonButton.Text = "Edit Selected Task"
        Me.EditLessonButton.UseVisualStyleBackColor = True
        '
        'NinthButton
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.AddLessonButton, False)
        Me.AddLessonButton.Image = CType(ImageResources.GetBitmap006(), System.Drawing.Image)
        Me.AddLessonButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.AddLessonButton.Location = New System.Drawing.Point(12, 244)
        Me.AddLessonButton.Name = "ADD_TASK_BTN"
        Me.AddLessonButton.Size = New System.Drawing.Size(139, 24)
        Me.AddLessonButton.TabIndex = 6
        Me.AddLessonButton.Text = "Add New Task"
        Me.AddLessonButton.UseVisualStyleBackColor = True
        '
        'StudentGroupTasksPg
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.CertificatesTab, False)
        Me.CertificatesTab.Controls.Add(Me.CertificatesListView)
        Me.CertificatesTab.Controls.Add(Me.EditCertificateButton)
        Me.CertificatesTab.Controls.Add(Me.RemoveCertificateButton)
        Me.CertificatesTab.Controls.Add(Me.AddCertificateButton)
        Me.CertificatesTab.Name = "StudentGroupTasksPg"
        Me.CertificatesTab.Size = New System.Drawing.Size(690, 273)
        Me.CertificatesTab.Text = "Certificates"
        '
        'SecondListView
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.CertificatesListView, False)
        Me.CertificatesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CertificateColumn, Me.CourseColumn, Me.DateColumn, Me.TypeColumn, Me.NumberColumn})
        Me.CertificatesListView.FullRowSelect = True
        Me.CertificatesListView.Location = New System.Drawing.Point(11, 11)
        Me.CertificatesListView.Name = "StudentTaskLV"
        Me.CertificatesListView.Size = New System.Drawing.Size(651, 227)
        Me.CertificatesListView.SortStyle = SortableListViewLib.SortableListView.SortStyles.mSortInitNumCol
        Me.CertificatesListView.TabIndex = 9
        Me.CertificatesListView.UseCompatibleStateImageBehavior = False
        Me.CertificatesListView.View = System.Windows.Forms.View.Details
        '
        'Column7
        '
        Me.CertificateColumn.Text = "Task Name"
        Me.CertificateColumn.Width = 90
        '
        'Column8
        '
        Me.CourseColumn.Text = "Category"
        Me.CourseColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CourseColumn.Width = 93
        '
        'Column9
        '
        Me.DateColumn.Text = "Student Group"
        Me.DateColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DateColumn.Width = 100
        '
        'Column10
        '
        Me.TypeColumn.Text = "Status Weight"
        Me.TypeColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TypeColumn.Width = 162
        '
        'Column11
        '
        Me.NumberColumn.Text = "Color"
        Me.NumberColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumberColumn.Width = 163
        '
        'RENAME_STUDENT_TASK_BTN
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.EditCertificateButton, False)
        Me.EditCertificateButton.Image = CType(ImageResources.GetBitmap074(), System.Drawing.Image)
        Me.EditCertificateButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EditCertificateButton.Location = New System.Drawing.Point(300, 244)
        Me.EditCertificateButton.Name = "RENAME_STUDENT_TASK_BTN"
        Me.EditCertificateButton.Size = New System.Drawing.Size(139, 24)
        Me.EditCertificateButton.TabIndex = 6
        Me.EditCertificateButton.Text = "Edit Selected Task"
        Me.EditCertificateButton.UseVisualStyleBackColor = True
        '
        'SecondButton
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.RemoveCertificateButton, False)
        Me.RemoveCertificateButton.Image = CType(ImageResources.GetBitmap075(), System.Drawing.Image)
        Me.RemoveCertificateButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RemoveCertificateButton.Location = New System.Drawing.Point(155, 244)
        Me.RemoveCertificateButton.Name = "DELETE_STUDENT_TASK_BTN"
        Me.RemoveCertificateButton.Size = New System.Drawing.Size(139, 24)
        Me.RemoveCertificateButton.TabIndex = 5
        Me.RemoveCertificateButton.Text = "Delete Selected Task"
        Me.RemoveCertificateButton.UseVisualStyleBackColor = True
        '
        'ThirdButton
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.AddCertificateButton, False)
        Me.AddCertificateButton.Image = CType(ImageResources.GetBitmap073(), System.Drawing.Image)
        Me.AddCertificateButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.AddCertificateButton.Location = New System.Drawing.Point(10, 244)
        Me.AddCertificateButton.Name = "ADD_STUDENT_TASK_BTN"
        Me.AddCertificateButton.Size = New System.Drawing.Size(139, 24)
        Me.AddCertificateButton.TabIndex = 4
        Me.AddCertificateButton.Text = "Add New Task"
        Me.AddCertificateButton.UseVisualStyleBackColor = True
        '
        'AttendanceTasksPg
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.PaymentsTab, False)
        Me.PaymentsTab.Controls.Add(Me.PaymentsListView)
        Me.PaymentsTab.Controls.Add(Me.EditPaymentButton)
        Me.PaymentsTab.Controls.Add(Me.RemovePaymentButton)
        Me.PaymentsTab.Controls.Add(Me.AddPaymentButton)
        Me.PaymentsTab.Name = "AttendanceTasksPg"
        Me.PaymentsTab.Size = New System.Drawing.Size(690, 273)
        Me.PaymentsTab.Text = "Payments"
        '
        'ThirdListView
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.PaymentsListView, False)
        Me.PaymentsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PaymentColumn, Me.EmployeeColumn, Me.PaymentTypeColumn, Me.PaymentDateColumn, Me.PaymentAmountColumn, Me.NoteColumn})
        Me.PaymentsListView.FullRowSelect = True
        Me.PaymentsListView.Location = New System.Drawing.Point(11, 11)
        Me.PaymentsListView.Name = "AttendanceTaskLV"
        Me.PaymentsListView.Size = New System.Drawing.Size(651, 227)
        Me.PaymentsListView.SortStyle = SortableListViewLib.SortableListView.SortStyles.mSortInitStringCol
        Me.PaymentsListView.TabIndex = 13
        Me.PaymentsListView.UseCompatibleStateImageBehavior = False
        Me.PaymentsListView.View = System.Windows.Forms.View.Details
        '
        'Column28
        '
        Me.PaymentColumn.Text = "Task Name"
        Me.PaymentColumn.Width = 67
        '
        'Column29
        '
        Me.EmployeeColumn.Text = "Category"
        Me.EmployeeColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.EmployeeColumn.Width = 107
        '
        'Column30
        '
        Me.PaymentTypeColumn.Text = "Status Options"
        Me.PaymentTypeColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PaymentTypeColumn.Width = 99
        '
        'Column35
        '
        Me.PaymentDateColumn.Text = "Status Weight"
        Me.PaymentDateColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PaymentDateColumn.Width = 91
        '
        'Column36
        '
        Me.PaymentAmountColumn.Text = "Color"
        Me.PaymentAmountColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PaymentAmountColumn.Width = 97
        '
        'Column37
        '
        Me.NoteColumn.Text = "Rounding"
        Me.NoteColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NoteColumn.Width = 186
        '
        'FourthButton
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.EditPaymentButton, False)
        Me.EditPaymentButton.Image = CType(ImageResources.GetBitmap066(), System.Drawing.Image)
        Me.EditPaymentButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EditPaymentButton.Location = New System.Drawing.Point(301, 244)
        Me.EditPaymentButton.Name = "RENAME_ATTENDANCE_TASK_BTN"
        Me.EditPaymentButton.Size = New System.Drawing.Size(139, 24)
        Me.EditPaymentButton.TabIndex = 11
        Me.EditPaymentButton.Text = "Edit Selected Task"
        Me.EditPaymentButton.UseVisualStyleBackColor = True
        '
        'FifthButton
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.RemovePaymentButton, False)
        Me.RemovePaymentButton.Image = CType(ImageResources.GetBitmap064(), System.Drawing.Image)
        Me.RemovePaymentButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RemovePaymentButton.Location = New System.Drawing.Point(156, 244)
        Me.RemovePaymentButton.Name = "DELETE_ATTENDANCE_TASK_BTN"
        Me.RemovePaymentButton.Size = New System.Drawing.Size(139, 24)
        Me.RemovePaymentButton.TabIndex = 10
        Me.RemovePaymentButton.Text = "Delete Selected Task"
        Me.RemovePaymentButton.UseVisualStyleBackColor = True
        '
        'SixthButton
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.AddPaymentButton, False)
        Me.AddPaymentButton.Image = CType(ImageResources.GetBitmap065(), System.Drawing.Image)
        Me.AddPaymentButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.AddPaymentButton.Location = New System.Drawing.Point(11, 244)
        Me.AddPaymentButton.Name = "ADD_ATTENDANCE_TASK_BTN"
        Me.AddPaymentButton.Size = New System.Drawing.Size(139, 24)
        Me.AddPaymentButton.TabIndex = 9
        Me.AddPaymentButton.Text = "Add New Task"
        Me.AddPaymentButton.UseVisualStyleBackColor = True
        '
        'SecondTabPage
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.CommentsTab, False)
        Me.CommentsTab.Controls.Add(Me.FreeFormCommentsLabel)
        Me.CommentsTab.Controls.Add(Me.CommentsMemo)
        Me.CommentsTab.Name = "DatesPage"
        Me.CommentsTab.Size = New System.Drawing.Size(690, 273)
        Me.CommentsTab.Text = "Comments"
        '
        'SecondLabel
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.FreeFormCommentsLabel, False)
        Me.FreeFormCommentsLabel.AutoSize = True
        Me.FreeFormCommentsLabel.ForeColor = System.Drawing.Color.Gray
        Me.FreeFormCommentsLabel.Location = New System.Drawing.Point(7, 11)
        Me.FreeFormCommentsLabel.Name = "DescriptionLbl"
        Me.FreeFormCommentsLabel.Size = New System.Drawing.Size(109, 13)
        Me.FreeFormCommentsLabel.TabIndex = 1
        Me.FreeFormCommentsLabel.Text = "Course Description"
        '
        'NotesMemo
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.CommentsMemo, False)
        Me.CommentsMemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.CourseBindingSource, "Comments", True))
        Me.CommentsMemo.Location = New System.Drawing.Point(9, 27)
        Me.CommentsMemo.Name = "DescriptionET"
        Me.CommentsMemo.Size = New System.Drawing.Size(653, 228)
        Me.CommentsMemo.TabIndex = 0
        '
        'CourseBindingSource
        '
        Me.CourseBindingSource.DataSource = GetType(SolroVia.Library.Course)
        Me.BindingSourceRefresh.SetReadValuesOnChange(Me.CourseBindingSource, True)
        '
        'LessonsBindingSource
        '
        Me.LessonsBindingSource.DataSource = Me.CourseBindingSource
        Me.BindingSourceRefresh.SetReadValuesOnChange(Me.LessonsBindingSource, True)
        '
        'CertificatesBindingSource
        '
        Me.CertificatesBindingSource.DataSource = Me.CourseBindingSource
        Me.BindingSourceRefresh.SetReadValuesOnChange(Me.CertificatesBindingSource, True)
        '
        'PaymentsBindingSource
        '
        Me.PaymentsBindingSource.DataSource = Me.CourseBindingSource
        Me.BindingSourceRefresh.SetReadValuesOnChange(Me.PaymentsBindingSource, True)
        '
        'ThirdLabel
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.ScreenLabel, False)
        Me.ScreenLabel.AutoSize = True
        Me.ScreenLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScreenLabel.Location = New System.Drawing.Point(24, 11)
        Me.ScreenLabel.Name = "CourseDatesLbl"
        Me.ScreenLabel.Size = New System.Drawing.Size(146, 23)
        Me.ScreenLabel.TabIndex = 218
        Me.ScreenLabel.Text = "Course Edit Mode"
        '
        'TenthButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.CloseButton, False)
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = CType(ImageResources.GetBitmap002(), System.Drawing.Image)
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(787, 112)
        Me.CloseButton.Name = "CANCEL_DATES_BTN"
        Me.CloseButton.Size = New System.Drawing.Size(88, 24)
        Me.CloseButton.TabIndex = 223
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'EleventhButton
        '
        Me.ApplyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.ApplyButton, False)
        Me.ApplyButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ApplyButton.Image = CType(ImageResources.GetBitmap004(), System.Drawing.Image)
        Me.ApplyButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ApplyButton.Location = New System.Drawing.Point(787, 54)
        Me.ApplyButton.Name = "SAVE_DATES_BTN"
        Me.ApplyButton.Size = New System.Drawing.Size(88, 24)
        Me.ApplyButton.TabIndex = 221
        Me.ApplyButton.Text = "Apply"
        Me.ApplyButton.UseVisualStyleBackColor = True
        '
        'TwelfthButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.CancelButton, False)
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = CType(ImageResources.GetBitmap020(), System.Drawing.Image)
        Me.CancelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CancelButton.Location = New System.Drawing.Point(787, 83)
        Me.CancelButton.Name = "SAVE_COURSE_BTN"
        Me.CancelButton.Size = New System.Drawing.Size(88, 24)
        Me.CancelButton.TabIndex = 222
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'CANCEL_COURSE_BTN
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.OkButton, False)
        Me.OkButton.Image = CType(ImageResources.GetBitmap003(), System.Drawing.Image)
        Me.OkButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OkButton.Location = New System.Drawing.Point(787, 25)
        Me.OkButton.Name = "CANCEL_COURSE_BTN"
        Me.OkButton.Size = New System.Drawing.Size(88, 24)
        Me.OkButton.TabIndex = 220
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.CourseGroupBox, False)
        Me.CourseGroupBox.Controls.Add(Me.StudentIdEdit)
        Me.CourseGroupBox.Controls.Add(Me.CourseIdEdit)
        Me.CourseGroupBox.Controls.Add(Me.CourseIdLabel)
        Me.CourseGroupBox.Controls.Add(Me.SelectStudentButton)
        Me.CourseGroupBox.Controls.Add(Me.CellPhoneEdit)
        Me.CourseGroupBox.Controls.Add(Me.WorkPhoneEdit)
        Me.CourseGroupBox.Controls.Add(Me.HomePhoneEdit)
        Me.CourseGroupBox.Controls.Add(Me.FullAddressMemo)
        Me.CourseGroupBox.Controls.Add(Me.StudentNameEdit)
        Me.CourseGroupBox.Controls.Add(Me.CellPhoneLabel)
        Me.CourseGroupBox.Controls.Add(Me.WorkPhoneLabel)
        Me.CourseGroupBox.Controls.Add(Me.HomePhoneLabel)
        Me.CourseGroupBox.Controls.Add(Me.StudentAddressLabel)
        Me.CourseGroupBox.Controls.Add(Me.NameLabel)
        Me.CourseGroupBox.Location = New System.Drawing.Point(26, 37)
        Me.CourseGroupBox.Name = "GroupBox3"
        Me.CourseGroupBox.Size = New System.Drawing.Size(343, 194)
        Me.CourseGroupBox.TabIndex = 235
        Me.CourseGroupBox.TabStop = False
        '
        'BlockET
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.StudentIdEdit, False)
        Me.StudentIdEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.CourseBindingSource, "StudentID", True))
        Me.StudentIdEdit.Location = New System.Drawing.Point(193, 19)
        Me.StudentIdEdit.Name = "BlockET"
        Me.StudentIdEdit.Size = New System.Drawing.Size(98, 20)
        Me.StudentIdEdit.TabIndex = 206
        '
        'CitzTxt
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.CourseIdEdit, False)
        Me.CourseIdEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.CourseBindingSource, "CourseID", True))
        Me.CourseIdEdit.Location = New System.Drawing.Point(92, 19)
        Me.CourseIdEdit.Name = "CitzTxt"
        Me.CourseIdEdit.Size = New System.Drawing.Size(98, 20)
        Me.CourseIdEdit.TabIndex = 205
        '
        'MathTxt
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.CourseIdLabel, False)
        Me.CourseIdLabel.AutoSize = True
        Me.CourseIdLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CourseIdLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CourseIdLabel.Location = New System.Drawing.Point(16, 22)
        Me.CourseIdLabel.Name = "MathTxt"
        Me.CourseIdLabel.Size = New System.Drawing.Size(56, 13)
        Me.CourseIdLabel.TabIndex = 204
        Me.CourseIdLabel.Text = "Citizenship"
        '
        'Label19
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.SelectStudentButton, False)
        Me.SelectStudentButton.Location = New System.Drawing.Point(295, 42)
        Me.SelectStudentButton.Name = "Label19"
        Me.SelectStudentButton.Size = New System.Drawing.Size(37, 21)
        Me.SelectStudentButton.TabIndex = 0
        Me.SelectStudentButton.Text = "..."
        Me.SelectStudentButton.UseVisualStyleBackColor = True
        '
        'ChangeTextBtn
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.CellPhoneEdit, False)
        Me.CellPhoneEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.CourseBindingSource, "CellPhone", True))
        Me.CellPhoneEdit.Location = New System.Drawing.Point(92, 158)
        Me.CellPhoneEdit.Name = "ChangeTextBtn"
        Me.CellPhoneEdit.Properties.Mask.EditMask = "MMM dd, yyyy"
        Me.CellPhoneEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.CellPhoneEdit.Properties.Mask.SaveLiteral = False
        Me.CellPhoneEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CellPhoneEdit.Properties.ReadOnly = True
        Me.CellPhoneEdit.Size = New System.Drawing.Size(109, 20)
        Me.CellPhoneEdit.TabIndex = 25
        '
        'FullCourseLengthET
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.WorkPhoneEdit, False)
        Me.WorkPhoneEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.CourseBindingSource, "WorkPhone", True))
        Me.WorkPhoneEdit.Location = New System.Drawing.Point(92, 134)
        Me.WorkPhoneEdit.Name = "FullCourseLengthET"
        Me.WorkPhoneEdit.Properties.Mask.EditMask = "MMM dd, yyyy"
        Me.WorkPhoneEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.WorkPhoneEdit.Properties.Mask.SaveLiteral = False
        Me.WorkPhoneEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.WorkPhoneEdit.Properties.ReadOnly = True
        Me.WorkPhoneEdit.Size = New System.Drawing.Size(109, 20)
        Me.WorkPhoneEdit.TabIndex = 24
        '
        'TextEdit1
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.HomePhoneEdit, False)
        Me.HomePhoneEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.CourseBindingSource, "HomePhone", True))
        Me.HomePhoneEdit.Location = New System.Drawing.Point(92, 110)
        Me.HomePhoneEdit.Name = "TextEdit1"
        Me.HomePhoneEdit.Properties.Mask.EditMask = "MMM dd, yyyy"
        Me.HomePhoneEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.HomePhoneEdit.Properties.Mask.SaveLiteral = False
        Me.HomePhoneEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.HomePhoneEdit.Properties.ReadOnly = True
        Me.HomePhoneEdit.Size = New System.Drawing.Size(109, 20)
        Me.HomePhoneEdit.TabIndex = 23
        '
        'FirstSemesterET
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.FullAddressMemo, False)
        Me.FullAddressMemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.CourseBindingSource, "FullAddress", True))
        Me.FullAddressMemo.Location = New System.Drawing.Point(92, 67)
        Me.FullAddressMemo.Name = "FirstSemesterET"
        Me.FullAddressMemo.Properties.ReadOnly = True
        Me.FullAddressMemo.Size = New System.Drawing.Size(240, 39)
        Me.FullAddressMemo.TabIndex = 22
        '
        'SecondSemesterET
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.StudentNameEdit, False)
        Me.StudentNameEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.CourseBindingSource, "FullName", True))
        Me.StudentNameEdit.Location = New System.Drawing.Point(92, 43)
        Me.StudentNameEdit.Name = "SecondSemesterET"
        Me.StudentNameEdit.Properties.ReadOnly = True
        Me.StudentNameEdit.Size = New System.Drawing.Size(199, 20)
        Me.StudentNameEdit.TabIndex = 21
        '
        'SyllubusET
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.CellPhoneLabel, False)
        Me.CellPhoneLabel.AutoSize = True
        Me.CellPhoneLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CellPhoneLabel.Location = New System.Drawing.Point(16, 161)
        Me.CellPhoneLabel.Name = "SyllubusET"
        Me.CellPhoneLabel.Size = New System.Drawing.Size(61, 13)
        Me.CellPhoneLabel.TabIndex = 20
        Me.CellPhoneLabel.Text = "Full Length"
        '
        'DepartmentET
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.WorkPhoneLabel, False)
        Me.WorkPhoneLabel.AutoSize = True
        Me.WorkPhoneLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.WorkPhoneLabel.Location = New System.Drawing.Point(16, 137)
        Me.WorkPhoneLabel.Name = "DepartmentET"
        Me.WorkPhoneLabel.Size = New System.Drawing.Size(70, 13)
        Me.WorkPhoneLabel.TabIndex = 19
        Me.WorkPhoneLabel.Text = "First Semester"
        '
        'Label11
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.HomePhoneLabel, False)
        Me.HomePhoneLabel.AutoSize = True
        Me.HomePhoneLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HomePhoneLabel.Location = New System.Drawing.Point(16, 113)
        Me.HomePhoneLabel.Name = "Label11"
        Me.HomePhoneLabel.Size = New System.Drawing.Size(72, 13)
        Me.HomePhoneLabel.TabIndex = 18
        Me.HomePhoneLabel.Text = "Second Semester"
        '
        'Label8
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.StudentAddressLabel, False)
        Me.StudentAddressLabel.AutoSize = True
        Me.StudentAddressLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StudentAddressLabel.Location = New System.Drawing.Point(16, 72)
        Me.StudentAddressLabel.Name = "Label8"
        Me.StudentAddressLabel.Size = New System.Drawing.Size(48, 13)
        Me.StudentAddressLabel.TabIndex = 17
        Me.StudentAddressLabel.Text = "Syllubus"
        '
        'Label7
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.NameLabel, False)
        Me.NameLabel.AutoSize = True
        Me.NameLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.NameLabel.Location = New System.Drawing.Point(16, 49)
        Me.NameLabel.Name = "Label7"
        Me.NameLabel.Size = New System.Drawing.Size(38, 13)
        Me.NameLabel.TabIndex = 16
        Me.NameLabel.Text = "Block"
        '
        'GroupBox2
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.PaymentGroupBox, False)
        Me.PaymentGroupBox.Controls.Add(Me.MakePaymentButton)
        Me.PaymentGroupBox.Controls.Add(Me.ReceptionistLookUp)
        Me.PaymentGroupBox.Controls.Add(Me.CourseTypeLookUp)
        Me.PaymentGroupBox.Controls.Add(Me.BalanceEdit)
        Me.PaymentGroupBox.Controls.Add(Me.TotalPaymentsEdit)
        Me.PaymentGroupBox.Controls.Add(Me.PriceEdit)
        Me.PaymentGroupBox.Controls.Add(Me.EnrollmentDateEdit)
        Me.PaymentGroupBox.Controls.Add(Me.InfoLabel7)
        Me.PaymentGroupBox.Controls.Add(Me.InfoLabel6)
        Me.PaymentGroupBox.Controls.Add(Me.InfoLabel5)
        Me.PaymentGroupBox.Controls.Add(Me.InfoLabel4)
        Me.PaymentGroupBox.Controls.Add(Me.EndDateLabel)
        Me.PaymentGroupBox.Controls.Add(Me.InfoLabel3)
        Me.PaymentGroupBox.Location = New System.Drawing.Point(384, 37)
        Me.PaymentGroupBox.Name = "GroupBox2"
        Me.PaymentGroupBox.Size = New System.Drawing.Size(343, 194)
        Me.PaymentGroupBox.TabIndex = 236
        Me.PaymentGroupBox.TabStop = False
        '
        'Button6
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.MakePaymentButton, False)
        Me.MakePaymentButton.Location = New System.Drawing.Point(222, 117)
        Me.MakePaymentButton.Name = "Button6"
        Me.MakePaymentButton.Size = New System.Drawing.Size(30, 21)
        Me.MakePaymentButton.TabIndex = 250
        Me.MakePaymentButton.Text = "..."
        Me.MakePaymentButton.UseVisualStyleBackColor = True
        '
        'TermLUE
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.ReceptionistLookUp, False)
        Me.ReceptionistLookUp.Location = New System.Drawing.Point(131, 68)
        Me.ReceptionistLookUp.Name = "TermLUE"
        Me.ReceptionistLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReceptionistLookUp.Size = New System.Drawing.Size(124, 20)
        Me.ReceptionistLookUp.TabIndex = 249
        '
        'DepartmentLUE
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.CourseTypeLookUp, False)
        Me.CourseTypeLookUp.Location = New System.Drawing.Point(131, 18)
        Me.CourseTypeLookUp.Name = "DepartmentLUE"
        Me.CourseTypeLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.CourseTypeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CourseTypeLookUp.Size = New System.Drawing.Size(124, 20)
        Me.CourseTypeLookUp.TabIndex = 248
        '
        'CourseFullNameET
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.BalanceEdit, False)
        Me.BalanceEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.CourseBindingSource, "Balance", True))
        Me.BalanceEdit.Location = New System.Drawing.Point(131, 143)
        Me.BalanceEdit.Name = "CourseFullNameET"
        Me.BalanceEdit.Properties.Mask.EditMask = "MMM dd, yyyy"
        Me.BalanceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BalanceEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BalanceEdit.Size = New System.Drawing.Size(88, 20)
        Me.BalanceEdit.TabIndex = 244
        Me.BalanceEdit.Tag = String.Empty
        '
        'CourseNumberET
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.TotalPaymentsEdit, False)
        Me.TotalPaymentsEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.CourseBindingSource, "TotalPayments", True))
        Me.TotalPaymentsEdit.Location = New System.Drawing.Point(131, 118)
        Me.TotalPaymentsEdit.Name = "CourseNumberET"
        Me.TotalPaymentsEdit.Properties.DisplayFormat.FormatString = "MMM dd, yyyy"
        Me.TotalPaymentsEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TotalPaymentsEdit.Properties.Mask.EditMask = "MMM dd, yyyy"
        Me.TotalPaymentsEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalPaymentsEdit.Size = New System.Drawing.Size(88, 20)
        Me.TotalPaymentsEdit.TabIndex = 243
        Me.TotalPaymentsEdit.Tag = String.Empty
        '
        'CourseNameET
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.PriceEdit, False)
        Me.PriceEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.CourseBindingSource, "Price", True))
        Me.PriceEdit.Location = New System.Drawing.Point(131, 93)
        Me.PriceEdit.Name = "CourseNameET"
        Me.PriceEdit.Properties.DisplayFormat.FormatString = "MMM dd, yyyy"
        Me.PriceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceEdit.Properties.Mask.EditMask = "MMM dd, yyyy"
        Me.PriceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PriceEdit.Size = New System.Drawing.Size(88, 20)
        Me.PriceEdit.TabIndex = 242
        Me.PriceEdit.Tag = String.Empty
        '
        'CourseStartDateET
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.EnrollmentDateEdit, False)
        Me.EnrollmentDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.CourseBindingSource, "EnrollmentDate", True))
        Me.EnrollmentDateEdit.DataBindings("EditValue").DataSourceNullValue = String.Empty
        Me.EnrollmentDateEdit.EditValue = Nothing
        Me.EnrollmentDateEdit.Location = New System.Drawing.Point(131, 43)
        Me.EnrollmentDateEdit.Name = "CourseStartDateET"
        Me.EnrollmentDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EnrollmentDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EnrollmentDateEdit.Size = New System.Drawing.Size(124, 20)
        Me.EnrollmentDateEdit.TabIndex = 241
        '
        'Label14
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.InfoLabel7, False)
        Me.InfoLabel7.AutoSize = True
        Me.InfoLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InfoLabel7.Location = New System.Drawing.Point(30, 146)
        Me.InfoLabel7.Name = "Label14"
        Me.InfoLabel7.Size = New System.Drawing.Size(48, 13)
        Me.InfoLabel7.TabIndex = 240
        Me.InfoLabel7.Text = "Full Name"
        '
        'Label13
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.InfoLabel6, False)
        Me.InfoLabel6.AutoSize = True
        Me.InfoLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InfoLabel6.Location = New System.Drawing.Point(30, 121)
        Me.InfoLabel6.Name = "Label13"
        Me.InfoLabel6.Size = New System.Drawing.Size(85, 13)
        Me.InfoLabel6.TabIndex = 239
        Me.InfoLabel6.Text = "Number and Sec."
        '
        'Label12
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.InfoLabel5, False)
        Me.InfoLabel5.AutoSize = True
        Me.InfoLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InfoLabel5.Location = New System.Drawing.Point(30, 96)
        Me.InfoLabel5.Name = "Label12"
        Me.InfoLabel5.Size = New System.Drawing.Size(34, 13)
        Me.InfoLabel5.TabIndex = 238
        Me.InfoLabel5.Text = "Name"
        '
        'Label10
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.InfoLabel4, False)
        Me.InfoLabel4.AutoSize = True
        Me.InfoLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InfoLabel4.Location = New System.Drawing.Point(30, 71)
        Me.InfoLabel4.Name = "Label10"
        Me.InfoLabel4.Size = New System.Drawing.Size(72, 13)
        Me.InfoLabel4.TabIndex = 237
        Me.InfoLabel4.Text = "Course Length"
        '
        'Label2
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.EndDateLabel, False)
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDateLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.EndDateLabel.Location = New System.Drawing.Point(30, 46)
        Me.EndDateLabel.Name = "Label2"
        Me.EndDateLabel.Size = New System.Drawing.Size(87, 13)
        Me.EndDateLabel.TabIndex = 236
        Me.EndDateLabel.Text = "Course Start Date"
        '
        'Label1
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.InfoLabel3, False)
        Me.InfoLabel3.AutoSize = True
        Me.InfoLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InfoLabel3.Location = New System.Drawing.Point(30, 21)
        Me.InfoLabel3.Name = "Label1"
        Me.InfoLabel3.Size = New System.Drawing.Size(70, 13)
        Me.InfoLabel3.TabIndex = 235
        Me.InfoLabel3.Text = "Department"
        '
        'Column12
        '
        Me.DetailColumn1.Text = ""
        Me.DetailColumn1.Width = 45
        '
        'Column13
        '
        Me.DetailColumn2.Text = "Task Name"
        Me.DetailColumn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DetailColumn2.Width = 113
        '
        'Column14
        '
        Me.DetailColumn3.Text = "Points"
        Me.DetailColumn3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DetailColumn3.Width = 82
        '
        'Column15
        '
        Me.DetailColumn4.Text = "Points"
        Me.DetailColumn4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DetailColumn4.Width = 79
        '
        'Column16
        '
        Me.DetailColumn5.Text = "Cat. Weight"
        Me.DetailColumn5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DetailColumn5.Width = 85
        '
        'Column17
        '
        Me.DetailColumn6.Text = "Task"
        Me.DetailColumn6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Column18
        '
        Me.DetailColumn7.Text = "Task"
        Me.DetailColumn7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DetailColumn7.Width = 89
        '
        'Column19
        '
        Me.DetailColumn8.Text = "Cat"
        Me.DetailColumn8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DetailColumn8.Width = 93
        '
        'Column20
        '
        Me.DetailColumn9.Text = ""
        Me.DetailColumn9.Width = 45
        '
        'Column21
        '
        Me.DetailColumn10.Text = "Task Name"
        Me.DetailColumn10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DetailColumn10.Width = 113
        '
        'Column22
        '
        Me.DetailColumn11.Text = "Points"
        Me.DetailColumn11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DetailColumn11.Width = 82
        '
        'Column23
        '
        Me.DetailColumn12.Text = "Points"
        Me.DetailColumn12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DetailColumn12.Width = 79
        '
        'Column24
        '
        Me.DetailColumn13.Text = "Cat. Weight"
        Me.DetailColumn13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DetailColumn13.Width = 85
        '
        'Column25
        '
        Me.DetailColumn14.Text = "Task"
        Me.DetailColumn14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Column26
        '
        Me.DetailColumn15.Text = "Task"
        Me.DetailColumn15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DetailColumn15.Width = 89
        '
        'Column27
        '
        Me.DetailColumn16.Text = "Cat"
        Me.DetailColumn16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DetailColumn16.Width = 93
        '
        'CourseErrorProvider
        '
        Me.ValidationProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ValidationProvider.ContainerControl = Me
        Me.ValidationProvider.DataSource = Me.CourseBindingSource
        '
        'CourseEditForm
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me, False)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PaymentGroupBox)
        Me.Controls.Add(Me.CourseGroupBox)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.ScreenLabel)
        Me.Controls.Add(Me.TabControl)
        Me.Name = "CourseEditForm"
        Me.Size = New System.Drawing.Size(906, 668)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.LessonsTab.ResumeLayout(False)
        Me.LessonsTab.PerformLayout()
        Me.CertificatesTab.ResumeLayout(False)
        Me.PaymentsTab.ResumeLayout(False)
        Me.CommentsTab.ResumeLayout(False)
        Me.CommentsTab.PerformLayout()
        CType(Me.CommentsMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CourseBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LessonsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CertificatesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CourseGroupBox.ResumeLayout(False)
        Me.CourseGroupBox.PerformLayout()
        CType(Me.StudentIdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CourseIdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CellPhoneEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorkPhoneEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HomePhoneEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FullAddressMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudentNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PaymentGroupBox.ResumeLayout(False)
        Me.PaymentGroupBox.PerformLayout()
        CType(Me.ReceptionistLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CourseTypeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalPaymentsEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnrollmentDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnrollmentDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
