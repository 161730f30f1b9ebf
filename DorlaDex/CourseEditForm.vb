Imports SolroVia.Library
Imports Csla.Validation
Imports DevExpress.Utils

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class CourseEditForm
    Inherits BaseUserControl

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents CertificatesTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents CommentsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PaymentsTab As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' Enables or disables bound controls according to the read and write rights the business
    ''' object reports for each property.
    ''' </summary>
    Friend WithEvents ReadWriteAuthorization As Csla.Windows.ReadWriteAuthorization
    ''' <summary>
    ''' Refreshes bound controls when the business object changes a value while it is being set,
    ''' which plain Windows Forms binding would not show.
    ''' </summary>
    Friend WithEvents BindingSourceRefresh As Csla.Windows.BindingSourceRefresh
    Friend WithEvents RemoveCertificateButton As System.Windows.Forms.Button
    Friend WithEvents EditCertificateButton As System.Windows.Forms.Button
    Friend WithEvents AddCertificateButton As System.Windows.Forms.Button
    Friend WithEvents CommentsMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents RemovePaymentButton As System.Windows.Forms.Button
    Friend WithEvents EditPaymentButton As System.Windows.Forms.Button
    Friend WithEvents AddPaymentButton As System.Windows.Forms.Button
    Friend WithEvents LessonsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TotalHoursLabel As System.Windows.Forms.Label
    Friend WithEvents RemoveLessonButton As System.Windows.Forms.Button
    Friend WithEvents EditLessonButton As System.Windows.Forms.Button
    Friend WithEvents AddLessonButton As System.Windows.Forms.Button
    Friend WithEvents CourseBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LessonsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CertificatesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PaymentsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FreeFormCommentsLabel As System.Windows.Forms.Label
    Friend WithEvents ScreenLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents LessonsListView As SortableListViewLib.SortableListView
    Friend WithEvents LessonIdColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents InstructorColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents FromColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents TotalColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents LessonPaidColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents CertificatesListView As SortableListViewLib.SortableListView
    Friend WithEvents CertificateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents CourseColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents DateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents TypeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents NumberColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailColumn1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailColumn2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailColumn3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailColumn4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailColumn5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailColumn6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailColumn7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailColumn8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailColumn9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailColumn10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailColumn11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailColumn12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailColumn13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailColumn14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailColumn15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetailColumn16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PaymentsListView As SortableListViewLib.SortableListView
    Friend WithEvents PaymentColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents EmployeeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents PaymentTypeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents PaymentDateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents PaymentAmountColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents NoteColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ValidationProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents CourseGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SelectStudentButton As System.Windows.Forms.Button
    Friend WithEvents CellPhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WorkPhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HomePhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FullAddressMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents StudentNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CellPhoneLabel As System.Windows.Forms.Label
    Friend WithEvents WorkPhoneLabel As System.Windows.Forms.Label
    Friend WithEvents HomePhoneLabel As System.Windows.Forms.Label
    Friend WithEvents StudentAddressLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents StudentIdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CourseIdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CourseIdLabel As System.Windows.Forms.Label
    Friend WithEvents PaymentGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ReceptionistLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CourseTypeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BalanceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalPaymentsEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EnrollmentDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents InfoLabel7 As System.Windows.Forms.Label
    Friend WithEvents InfoLabel6 As System.Windows.Forms.Label
    Friend WithEvents InfoLabel5 As System.Windows.Forms.Label
    Friend WithEvents InfoLabel4 As System.Windows.Forms.Label
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents InfoLabel3 As System.Windows.Forms.Label
    Friend WithEvents MakePaymentButton As System.Windows.Forms.Button
    Friend WithEvents CommentColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents StartColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents EndColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents LessonTypeColumn As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' The course must not be Nothing, because its Lessons, Payments and Certificates are read
    ''' below without a check. Each list must be in place when the form is built, since the sub-list
    ''' sources are bound to it once here.
    ''' </summary>
    Public Sub New(ByVal objCourse As Course)
        MyBase.New()

        AddCurrentPrincipalChangedHandler(New EventHandler(AddressOf CourseEditForm_CurrentPrincipalChanged))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' set the course business object as the data source for the data binding
        CurrentCourse = objCourse

        ' CourseBindingSource holds the course itself, and each sub-list gets its own source. The
        ' numbering is not in tab order: Second holds lessons, Third holds certificates and Fourth
        ' holds payments.
        CourseBindingSource.DataSource = CurrentCourse
        LessonsBindingSource.DataSource = CurrentCourse.Lessons
        PaymentsBindingSource.DataSource = CurrentCourse.Payments
        CertificatesBindingSource.DataSource = CurrentCourse.Certificates

        ' The list is filled once per form, so employees added while the form is open do not
        ' appear until it is opened again.
        Me.ReceptionistLookUp.Properties.DataSource = EmployeeList.GetEmployeeList()

        ' setup employee dropdown home properties
        Me.ReceptionistLookUp.EditValue = "AssignedToPerson"
        Me.ReceptionistLookUp.Properties.DisplayMember = "Name"
        ' ValueMember must name a property of the list items whose type matches
        ' ReceptionistID. Otherwise the bound id never matches a row and the drop-down shows
        ' blank. The binding below uses OnPropertyChanged, so the course is updated as soon as a
        ' choice is made, not when the editor loses focus.
        Me.ReceptionistLookUp.Properties.ValueMember = "Id"

        ' setup the bindings for the lookupedit
        Me.ReceptionistLookUp.DataBindings.Add("EditValue", Me.CourseBindingSource, "ReceptionistID", False, DataSourceUpdateMode.OnPropertyChanged)

        ' This follows the same order as the employee drop-down: data source first, then display
        ' and value members, then the binding. With that order, the bound CourseTypeID resolves to
        ' a row as soon as it is bound.
        Me.CourseTypeLookUp.Properties.DataSource = CourseTypeList.GetList()

        ' setup course type dropdown home properties
        Me.CourseTypeLookUp.EditValue = "AssignedToPerson"
        Me.CourseTypeLookUp.Properties.DisplayMember = "Value"
        ' Key on the list items must match the type of the course's CourseTypeID for the
        ' selected row to show.
        Me.CourseTypeLookUp.Properties.ValueMember = "Key"

        ' setup the bindings for the lookupedit
        Me.CourseTypeLookUp.DataBindings.Add("EditValue", Me.CourseBindingSource, "CourseTypeID", False, DataSourceUpdateMode.OnPropertyChanged)

        'setup the course sub-lists
        InitializeCourseLists()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' _components can be Nothing when the designer created no components. MyBase.Dispose is
        ' called in every case.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
