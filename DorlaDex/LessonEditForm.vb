' Edits one Lesson in a dialog. The constructor binds the lesson through LessonBindingSource to
' two lookup editors: employees shown by Name and keyed by Id, and appointment types shown by
' Value and keyed by Key. Each pick writes back InstructorID or LessonTypeID at once. OK is
' enabled only when Student.CanEditObject() allows editing and the lesson is valid, and this is
' rechecked on every current-item change.
Imports SolroVia.Library
Imports Csla.Windows


Public NotInheritable Class LessonEditForm

#Region " Constructors "

    Public Sub New(ByRef l As Lesson)
        MyBase.New()
        InitializeComponent()
        ' GetLesson returns this same field, so the caller reads the edited lesson from it.
        mLesson = l

        'Bind to Instructor Name control
        LessonBindingSource.DataSource = mLesson
        Dim instructorLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = _
         DirectCast(lkuInstructor.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
        instructorLookup.DataSource = EmployeeList.GetEmployeeList()
        ' This is only a placeholder; the binding added below replaces it with the lesson's
        ' InstructorID.
        lkuInstructor.EditValue = "-1"
        instructorLookup.DisplayMember = "Name"
        instructorLookup.ValueMember = "Id"
        ' OnPropertyChanged pushes each pick into the lesson immediately, so CurrentItemChanged
        ' rechecks validity as the user edits.
        lkuInstructor.DataBindings.Add("EditValue", LessonBindingSource, "InstructorID", False, DataSourceUpdateMode.OnPropertyChanged)

        'Bind to lesson Name control
        Dim lessonTypeLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = _
         DirectCast(lkuLessonType.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
        lessonTypeLookup.DataSource = AppointmentTypes.GetList()
        ' This is the same kind of placeholder as the instructor editor's; the binding below
        ' replaces it with LessonTypeID.
        lkuLessonType.EditValue = "-1"
        lessonTypeLookup.DisplayMember = "Value"
        lessonTypeLookup.ValueMember = "Key"
        lkuLessonType.DataBindings.Add("EditValue", LessonBindingSource, "LessonTypeID", False, DataSourceUpdateMode.OnPropertyChanged)

        'set control states for authorization
        ApplySecurityRules()
    End Sub

#End Region
#Region " Business Methods "

    Private WithEvents mLesson As SolroVia.Library.Lesson

    Public ReadOnly Property GetLesson() As SolroVia.Library.Lesson
        Get
            Return mLesson
        End Get
    End Property

    Private Sub LessonEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ApplySecurityRules()
        'set control states for authorization
        ReadWriteAuthorization.ResetControlAuthorization()

        Dim canEdit As Boolean = Student.CanEditObject()
        OKButton.Enabled = canEdit
        Cancel_Button.Enabled = canEdit
        ' OK is reassigned so it also needs a valid lesson, while Cancel depends on permission
        ' alone; for an editable but invalid lesson, Cancel is on and OK is off.
        OKButton.Enabled = canEdit AndAlso mLesson.IsValid
    End Sub

    Private Sub LessonBindingSource_CurrentItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LessonBindingSource.CurrentItemChanged
        OKButton.Enabled = Student.CanEditObject() AndAlso mLesson.IsValid
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' This reverts the lesson's pending edits but does not itself close the form.
        mLesson.CancelEdit()
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Nothing is saved here; the caller takes the lesson through GetLesson.
        Me.Close()
    End Sub

#End Region

End Class
