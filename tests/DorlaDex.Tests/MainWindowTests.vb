''' <summary>
''' Covers the main window's features end to end: renaming and removing users, saving the company,
''' the statistics figures, opening a DMV appointment beside a course, backing up the database and
''' the exit prompt. Each test starts from a database that the constructor resets. Panes are shown
''' in a throwaway form by InPane, and tests that open MainForm hold a Timer from Answer for the
''' length of the block.
''' </summary>
Public Class MainWindowTests

    Public Sub New()
        TestDatabase.Fresh()
    End Sub

    ''' <summary>
    ''' InPane matches Host in the Panes module but accepts only BaseUserControl panes; the pane is
    ''' disposed with its host when the block ends.
    ''' </summary>
    Private Shared Sub InPane(ByVal pane As BaseUserControl, ByVal work As Action)
        Using host As New Form
            host.Controls.Add(pane)
            host.Show()
            work()
        End Using
    End Sub

    <Fact>
    Public Sub UsersListRenamesAndRemovesUsers()
        AddUser("anna", "secret")
        AddUser("bob", "pw")
        ' Bob must be able to sign in before the edit, so that his refusal afterwards shows the
        ' removal took effect.
        Assert.True(SignIn("bob", "pw"))
        Dim uef As New UserEditForm
        InPane(uef, Sub()
                        Dim list As Users = CType(uef.UsersBindingSource.DataSource, Users)
                        Assert.Equal("anna", uef.DataGridView1.Rows(0).Cells(0).Value)
                        ' The rename and the removal are made on the list behind the binding
                        ' source and not in the grid, and Save then stores that list.
                        list.GetUserById("anna").User = "ann"
                        list.Remove("bob")
                        uef.SaveButton.PerformClick()
                    End Sub)
        Assert.Equal("ann", Assert.Single(Users.GetUsers()).UserName)
        ' The renamed user is expected to keep the original password, while the removed user can
        ' no longer sign in.
        Assert.True(SignIn("ann", "secret"))
        Assert.False(SignIn("bob", "pw"))
    End Sub

    <Fact>
    Public Sub CompanyFormSavesTheCompany()
        Dim cef As New CompanyEditForm(Company.GetCompany())
        InPane(cef, Sub()
                        Type(cef.companyNameTextEdit, "Best Driving")
                        ' OK is given focus before the click, which moves focus off the text
                        ' editor first.
                        cef.okButton.Focus()
                        cef.okButton.PerformClick()
                    End Sub)
        Dim c As Company = Company.GetCompany()
        ' The name was typed as "Best Driving" but is expected back upper-cased.
        Assert.Equal("BEST DRIVING", c.CompanyName)
    End Sub

    <Fact>
    Public Sub StatisticsShowTodaysFigures()
        Dim s As Student = Student.NewStudent()
        s.FirstName = "Ann" : s.LastName = "Lee" : s.Zipcode = "12345" : s.Address1 = "1 Main St" : s.HomePhone = "5550001234"
        s = s.Save()
        Dim c As Course = Course.NewCourse(s.StudentID)
        c.CourseStatusID = 2 : c.ReceptionistID = 1 : c.CourseTypeID = 1
        c.Lessons.AddNew().InstructorID = 7
        Dim p As Payment = c.Payments.AddNew()
        p.PaymentDate = Date.Today
        p.PaymentAmount = 25D
        c.Save()
        Using f As New DorlaDex.Statistics
            f.Show()
            Assert.Equal("1", f.lblNewStudents.Text)
            Assert.Equal("1", f.lblLessonToday.Text)
            ' The label is parsed with CDec in the current culture and compared as a decimal, so
            ' the check does not depend on how the label formats 25.
            Assert.Equal(25D, CDec(f.lblTotalPayment.Text))
        End Using
    End Sub

    <Fact>
    Public Sub DmvAppointmentOpensForTheStudentBesideACourseWithTheSameNumber()
        Dim s As Student = Student.NewStudent()
        s.FirstName = "Ann" : s.LastName = "Lee" : s.Zipcode = "12345" : s.Address1 = "1 Main St" : s.HomePhone = "5550001234"
        s = s.Save()
        Dim c As Course = Course.NewCourse(s.StudentID)
        c.ReceptionistID = 1 : c.CourseTypeID = 1
        ' In a fresh database the first student and the first course both get the same ID, which
        ' is the case this test needs; the appointment must still be opened for the student.
        Assert.Equal(s.StudentID, c.Save().CourseID)
        Using f As New MainForm, t As Timer = Answer(DialogResult.OK)
            f.ShowEditCourse(s.StudentID)
            f.CreateDMVAppointment(s.StudentID)
            Assert.Equal(s.StudentID, Assert.Single(f.ContentPanel.Controls.OfType(Of DmvAppointmentEditForm)()).GetAppointment().StudentID)
        End Using
    End Sub

    <Fact>
    Public Sub BackupCopiesTheDatabaseNextToIt()
        ' Mid is 1-based, so starting at Len("Data Source=") + 1, which is 13, drops that prefix.
        ' For example, "Data Source=X:\data\SolroViaDB.SDF" gives "X:/data/SolroViaDB.SDF", and
        ' the folder then becomes "X:/data/".
        Dim db As String = Mid(SolroVia.Library.Database.SolroViaDBConnection, Len("Data Source=") + 1).Replace("\", "/")
        Dim folder As String = db.Substring(0, db.LastIndexOf("/"c) + 1)
        Dim before As String() = IO.Directory.GetFiles(folder, "*).SDF")
        Using f As New MainForm, t As Timer = Answer(DialogResult.OK)
            f.BackupDatabaseMenuItem.PerformClick()
        End Using
        ' Files present before the click are removed from the list, so exactly one new file
        ' matching "*).SDF" is expected. That file must equal the database byte for byte and is
        ' deleted afterwards, which keeps later runs' counts right.
        Dim copy As String = Assert.Single(IO.Directory.GetFiles(folder, "*).SDF").Except(before))
        Assert.Equal(IO.File.ReadAllBytes(folder & "SolroViaDB.SDF"), IO.File.ReadAllBytes(copy))
        IO.File.Delete(copy)
    End Sub

    <Fact>
    Public Sub ExitAsksAndStaysOpenOnNo()
        ' Answer is given DialogResult.No, and the form is expected to stay undisposed after Exit
        ' is clicked.
        Using f As New MainForm, t As Timer = Answer(DialogResult.No)
            f.ExitProgramMenuItem.PerformClick()
            Assert.False(f.IsDisposed)
        End Using
    End Sub

End Class
