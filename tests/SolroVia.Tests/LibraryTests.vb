''' <summary>
''' Exercises the library's business objects without any forms. The tests cover student save, fetch,
''' matchcode, list search and undo, and validation refusing incomplete students. They also cover
''' errors raised in the data portal and a course saving its lessons, payments and certificates,
''' with the statistics derived from them. The last two cover a lesson type appearing among
''' appointment types and a user rename followed by login. The constructor recreates the database
''' for every test.
''' </summary>
Public Class LibraryTests

    Public Sub New()
        TestDatabase.Fresh()
    End Sub

    Private Shared Function SavedStudent(ByVal first As String, ByVal last As String, ByVal phone As String) As Student
        Dim s As Student = Student.NewStudent()
        s.FirstName = first
        s.LastName = last
        s.Zipcode = "12345"
        s.Address1 = "1 Main St"
        s.HomePhone = phone
        Return s.Save()
    End Function

    <Fact>
    Public Sub StudentSavedIsFoundFetchedAndEditable()
        Dim s As Student = SavedStudent("Ann", "Lee", "5550001234")
        ' Save returns an object that is neither new nor dirty, and a fresh fetch must match that.
        Assert.False(s.IsNew Or s.IsDirty)
        Dim f As Student = Student.GetStudent(s.StudentID)
        Assert.False(f.IsNew Or f.IsDirty)
        Assert.Equal("12345LEEXXA1XMAINX555000", f.Matchcode)
        ' Partial values still match: "An" and "555" find Ann Lee, while a first name matching no
        ' one gives an empty list.
        Dim found As StudentList = StudentList.GetStudentList("An", "Lee", "555")
        Assert.Equal(s.StudentID, Assert.Single(found).Id)
        Assert.Empty(StudentList.GetStudentList("Bob", "", ""))
        ' CancelEdit after BeginEdit restores the last name and leaves the object clean again.
        f.BeginEdit()
        f.LastName = "Other"
        f.CancelEdit()
        Assert.Equal("Lee", f.LastName)
        Assert.False(f.IsDirty)
    End Sub

    <Fact>
    Public Sub StudentWithoutRequiredFieldIsRefused()
        ' The last name is never set, so the student is invalid, Save throws and no row is
        ' written.
        Dim s As Student = Student.NewStudent()
        s.FirstName = "Ann"
        s.Zipcode = "12345"
        s.Address1 = "1 Main St"
        s.HomePhone = "5550001234"
        Assert.False(s.IsValid)
        Assert.ThrowsAny(Of Exception)(Function() s.Save())
        Assert.Empty(StudentList.GetStudentList("Ann", "", ""))
        ' A short zipcode and phone with an empty first name must also leave the student invalid.
        s.Zipcode = "123"
        s.HomePhone = "555"
        s.FirstName = ""
        Assert.False(s.IsValid)
    End Sub

    <Fact>
    Public Sub FetchErrorReachesCallerAsDataPortalException()
        ' A missing ID reaches the caller as a DataPortalException with its BusinessException set.
        Dim ex As Csla.DataPortalException = Assert.Throws(Of Csla.DataPortalException)(Function() Student.GetStudent(424242))
        Assert.NotNull(ex.BusinessException)
        ' After company 1000 is deleted, GetCompany's failure is expected as a DataException
        ' inside the portal exception.
        Company.DeleteCompany(1000)
        ex = Assert.Throws(Of Csla.DataPortalException)(Function() Company.GetCompany())
        Assert.IsType(Of DataException)(ex.BusinessException)
    End Sub

    <Fact>
    Public Sub CourseSavesLessonsAndStatisticsCountPaymentsOnce()
        Dim s As Student = SavedStudent("Ann", "Lee", "5550001234")
        Dim c As Course = Course.NewCourse(s.StudentID)
        c.CourseStatusID = 2
        c.ReceptionistID = 1
        c.CourseTypeID = 1
        Dim l As Lesson = c.Lessons.AddNew()
        ' Instructor 7 is queried again below, where the saved lesson must show up as one
        ' appointment for that instructor.
        l.InstructorID = 7
        l.Paid = 10D
        Dim p As Payment = c.Payments.AddNew()
        p.PaymentDate = Date.Today
        p.PaymentAmount = 25D
        Dim ct As Certificate = c.Certificates.AddNew()
        ct.CertificateTypeID = 1000
        ct.ReplaceNumber = "R-1"
        Assert.True(c.IsDirty)
        c = c.Save()
        Dim f As Course = Course.GetCourse(c.CourseID)
        Assert.Single(f.Lessons)
        Assert.Single(f.Payments)
        Assert.Equal("R-1", Assert.Single(f.Certificates).ReplaceNumber)
        Assert.Equal(2, f.CourseStatusID)
        Assert.False(f.IsDirty)
        Dim st As Statistics = Statistics.GetStatistics()
        ' Lesson payments are 10 and today's payment is 25, so the total of 35 = 10 + 25 counts
        ' each payment once.
        Assert.Equal(10D, st.LessonPayments)
        Assert.Equal(25D, st.TodayPayments)
        Assert.Equal(35D, st.TotalPayments)
        Assert.Single(Appointments.GetAppointments(7))
        ' A payment dated a year back must leave today's total at 25. Removing the lesson must
        ' also remove its appointment.
        Dim lastYear As Payment = f.Payments.AddNew()
        lastYear.PaymentDate = Date.Today.AddYears(-1)
        lastYear.PaymentAmount = 40D
        f.Lessons.RemoveAt(0)
        f.Certificates(0).ReplacedBy = 5
        f.Save()
        Assert.Empty(Appointments.GetAppointments(7))
        Assert.Equal(5, Course.GetCourse(c.CourseID).Certificates(0).ReplacedBy)
        Assert.Equal(25D, Statistics.GetStatistics().TodayPayments)
    End Sub

    <Fact>
    Public Sub LessonTypeAddedInEditorIsOfferedToLessons()
        Dim types As LessonTypes = LessonTypes.GetLessonTypes()
        types.AddNew().Name = "Freeway"
        types.Save()
        Assert.Contains(AppointmentTypes.GetList(), Function(t) t.Value = "Freeway")
    End Sub

    <Fact>
    Public Sub UserRenameAndLogin()
        Dim u As UserRoot = UserRoot.NewUserRoot()
        u.UserName = "bob"
        u.Password = "pw"
        u.PasswordConfirmation = "pw"
        u.Save()
        Assert.True(SolroViaPrincipal.Login("bob", "pw"))
        Assert.False(SolroViaPrincipal.Login("bob", "wrong"))
        Dim users As Users = Users.GetUsers()
        ' GetUserById is looked up by user name here. After the rename the old name must fail to
        ' log in and the new one succeed.
        users.GetUserById("bob").User = "rob"
        users.Save()
        Assert.False(SolroViaPrincipal.Login("bob", "pw"))
        Assert.True(SolroViaPrincipal.Login("rob", "pw"))
        ' A successful Login sets the current user, whose name is now the new one.
        Assert.Equal("rob", Csla.ApplicationContext.User.Identity.Name)
    End Sub

End Class
