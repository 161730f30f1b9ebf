''' <summary>
''' Exercises the course editing pane, the course picker and the lesson dialog against a database
''' that the constructor resets. xUnit builds a new instance of this class for each test, so every
''' test starts from TestDatabase.Fresh. Each test creates data through the business objects, hosts
''' a pane or form, drives it by setting editors and clicking buttons, and then reloads through
''' Course.GetCourse or reads the shown list to check what was stored. A Timer from Answer is held
''' for each hosted block and disposed when the block ends.
''' </summary>
Public Class CourseTests

    Public Sub New()
        TestDatabase.Fresh()
    End Sub

    <Fact>
    Public Sub CourseSavedThroughPaneReloadsItsLessonsPaymentsAndCertificate()
        Dim s As Student = Student.NewStudent()
        s.FirstName = "Ann" : s.LastName = "Lee" : s.Zipcode = "12345" : s.Address1 = "1 Main St" : s.HomePhone = "5550001234"
        ' The student is replaced by Save's result, and the StudentID that the course is created
        ' for is taken from that result.
        s = s.Save()
        Dim c As Course = Course.NewCourse(s.StudentID)
        c.ReceptionistID = 1
        ' Two passes give instructors 1 and 2 and payments of 10 and 20, so the reloaded course is
        ' expected to hold 2 lessons and a total of 30.
        For i As Integer = 1 To 2
            Dim l As Lesson = c.Lessons.AddNew()
            l.InstructorID = i : l.LessonTypeID = 1000 : l.Comment = "lesson " & i
            Dim p As Payment = c.Payments.AddNew()
            p.PaymentTypeID = 1 : p.PaymentDate = Date.Today : p.PaymentAmount = 10D * i
        Next
        c.Certificates.AddNew().CertificateNumber = "A123"
        Dim cef As New CourseEditForm(c)
        Using host As New Form, t As Timer = Answer(DialogResult.OK)
            host.Controls.Add(cef)
            ' The host is shown before any editor is touched, so the pane's controls exist when
            ' the test sets and validates them.
            host.Show()
            cef.CourseTypeLookUp.SelectedIndex = 0
            cef.TabControl.SelectedTab = cef.CommentsTab
            cef.CommentsMemo.Text = "first course"
            ' The memo is validated before Apply is clicked, in the same way that Put validates
            ' each editor it fills.
            cef.ValidateChildren()
            cef.ApplyButton.PerformClick()
        End Using
        ' The new CourseID is read from the pane's own object after Apply, because the local
        ' course was built before any ID existed.
        Dim saved As Course = Course.GetCourse(cef.DataObject.CourseID)
        Assert.Equal("first course", saved.Comments)
        Assert.Equal(2, saved.Lessons.Count)
        Assert.Equal(30D, saved.TotalPayments)
        Assert.Equal("A123", Assert.Single(saved.Certificates).CertificateNumber)
        cef = New CourseEditForm(saved)
        Using host As New Form, t As Timer = Answer(DialogResult.Yes)
            host.Controls.Add(cef)
            host.Show()
            Assert.Equal(2, cef.LessonsListView.Items.Count)
            cef.TabControl.SelectedTab = cef.PaymentsTab
            ' The first row is both selected and focused, as a user's click would leave it, before
            ' Remove is pressed.
            cef.PaymentsListView.Items(0).Selected = True
            cef.PaymentsListView.Items(0).Focused = True
            cef.RemovePaymentButton.PerformClick()
            ' Add is clicked with Answer given DialogResult.Yes, yet a single payment of 20 is
            ' expected afterwards. So the removed row must be the payment of 10, and the Add click
            ' must leave no further payment saved.
            cef.AddPaymentButton.PerformClick()
            cef.TabControl.SelectedTab = cef.CertificatesTab
            cef.CertificatesListView.Items(0).Selected = True
            cef.CertificatesListView.Items(0).Focused = True
            cef.RemoveCertificateButton.PerformClick()
            cef.ApplyButton.PerformClick()
        End Using
        saved = Course.GetCourse(saved.CourseID)
        Assert.Equal(20D, Assert.Single(saved.Payments).PaymentAmount)
        Assert.Empty(saved.Certificates)
        Assert.Equal(2, saved.Lessons.Count)
    End Sub

    <Fact>
    Public Sub CoursePickerShowsAndFindsEnrollmentDate()
        Dim s As Student = Student.NewStudent()
        s.FirstName = "Ann" : s.LastName = "Lee" : s.Zipcode = "12345" : s.Address1 = "1 Main St" : s.HomePhone = "5550001234"
        s = s.Save()
        ' One course is enrolled on 5 March 2025 at 10:30, written as text in the current culture,
        ' and the other has an empty enrollment date.
        For Each enrolled As String In {CStr(#3/5/2025 10:30:00 AM#), ""}
            Dim c As Course = Course.NewCourse(s.StudentID)
            c.ReceptionistID = 1 : c.CourseTypeID = 1 : c.EnrollmentDate = enrolled
            c.Save()
        Next
        Using sel As New CourseSelect
            sel.Show()
            ' The list is expected to show the date as dd-MM-yyyy, so 5 March becomes
            ' "05-03-2025". A descending sort puts that text before the empty string, which makes
            ' the expected order independent of the row order.
            Assert.Equal({"05-03-2025", ""}, sel.CourseListView.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).OrderByDescending(Function(t) t).ToArray())
            sel.SearchTypeCombo.SelectedIndex = 1
            ' The date search for 5 March should find only the enrolled course; the course with
            ' the empty date must not match.
            sel.EnrollmentDateEdit.EditValue = #3/5/2025#
            sel.FindButton.PerformClick()
            Assert.Single(sel.CourseListView.Items)
            ' Search type 3 is expected to swap the editors, showing the text box and hiding the
            ' date editor.
            sel.SearchTypeCombo.SelectedIndex = 3
            Assert.True(sel.SearchTextEdit.Visible)
            Assert.False(sel.EnrollmentDateEdit.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub LessonEndingBeforeItStartsIsRefused()
        Dim l As Lesson = Course.NewCourse().Lessons.AddNew()
        Using f As New LessonEditForm(l)
            f.Show()
            Assert.True(f.OKButton.Enabled)
            ' The end is set one day before the lesson's start, and validation is then expected to
            ' disable OK.
            f.dteEnd.EditValue = l.StartTime.AddDays(-1)
            f.ValidateChildren()
            Assert.False(f.OKButton.Enabled)
        End Using
    End Sub

End Class
