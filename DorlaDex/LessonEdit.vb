' A dialog that edits one Lesson handed in through Child, which must be set before the form loads.
' On load it opens a CSLA edit level on the lesson, fills the instructor and lesson-type lookups
' from their lists and binds them to the lesson, then copies the lesson's values into the
' controls. OK writes the control values back into the lesson and closes the form, while the other
' button only closes it. Leaving the start-time box moves the end time to one hour after the
' start.
Imports SolroVia.Library
Imports Csla

Public Class LessonEdit
    Private mOldID As Integer
    Private mInstructorID As Integer
    Private mLessonTypeID As Integer
    Private mLessonDate As SmartDate
    Private mStartTime As SmartDate
    Private mEndTime As SmartDate
    Private mPaid As Decimal
    Private mCost As Decimal
    Private mComment As String

    Dim mLesson As Lesson

    ''' <summary>
    ''' The caller sets this before showing the form, and both Load and OK read the lesson through
    ''' it.
    ''' </summary>
    Property Child() As Lesson
        Get
            Return (mLesson)
        End Get
        Set(ByVal value As Lesson)
            mLesson = value
        End Set
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        mLesson.InstructorID = Me.lkuInstructors.EditValue
        ' IIf evaluates both branches, and a non-date entry falls back to today's date as an
        ' MM/dd/yyyy string.
        mLesson.LessonDate = IIf(IsDate(Me.dtLessonDate.EditValue), Me.dtLessonDate.EditValue, Format(Now, "MM/dd/yyyy"))
        mLesson.StartTime = Me.tmStartTime.EditValue
        mLesson.EndTime = Me.tmEndTime.EditValue
        mLesson.Paid = Me.txtLessonPaid.Text
        mLesson.Comment = Me.memoNotes.EditValue

        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub LessonEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.CenterParent

        Me.Child.BeginEdit()

        Me.lkuInstructors.Properties.DataSource = SolroVia.Library.EmployeeList.GetEmployeeList()
        Me.lkuInstructors.EditValue = "0"
        Me.lkuInstructors.Properties.DisplayMember = "NameLastFirst"
        Me.lkuInstructors.Properties.ValueMember = "ID"
        ' OnPropertyChanged updates the lesson's Instructor property as soon as the selection
        ' changes, before OK is pressed.
        Me.lkuInstructors.DataBindings.Add("EditValue", mLesson, "Instructor", False, DataSourceUpdateMode.OnPropertyChanged)
        Me.lkuLessonType.Properties.DataSource = SolroVia.Library.LessonTypeList.GetList()
        Me.lkuLessonType.EditValue = "0"
        Me.lkuLessonType.Properties.DisplayMember = "LessonTypeName"
        Me.lkuLessonType.Properties.ValueMember = "ID"
        Me.lkuLessonType.DataBindings.Add("EditValue", Child, "LessonType", False, DataSourceUpdateMode.OnPropertyChanged)
        ' The lesson's own values replace these current-time defaults a few lines below.
        Me.dtLessonDate.EditValue = FormatDateTime(Now, DateFormat.ShortDate)
        Me.tmStartTime.EditValue = FormatDateTime(Now, DateFormat.ShortTime)
        Me.tmEndTime.EditValue = FormatDateTime(Now, DateFormat.ShortTime)
        Me.lkuInstructors.EditValue = mLesson.InstructorID
        Me.dtLessonDate.EditValue = mLesson.LessonDate
        Me.tmStartTime.EditValue = mLesson.StartTime
        Me.tmEndTime.EditValue = mLesson.EndTime
        Me.txtLessonPaid.EditValue = mLesson.Paid
        Me.memoNotes.EditValue = mLesson.Comment

    End Sub

    Private Sub tmStartTime_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmStartTime.LostFocus
        If IsDate(Me.tmStartTime.EditValue) Then
            ' A start of 9:30 gives an end of 10:30, and a blank or unparsable start leaves the
            ' end unchanged.
            Dim endTime As DateTime = DateAdd(DateInterval.Hour, 1, Me.tmStartTime.EditValue)
            Me.tmEndTime.EditValue = endTime
        End If
    End Sub
End Class
