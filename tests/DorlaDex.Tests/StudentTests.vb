''' <summary>
''' Drives StudentEditForm end to end. The OK button must be enabled only once the required fields
''' are filled in, and Apply must save the student. StudentList, GetStudent and StudentSearch must
''' then all find the saved record.
''' </summary>
Public Class StudentTests

    Public Sub New()
        TestDatabase.Fresh()
    End Sub

    <Fact>
    Public Sub StudentSavedThroughPaneIsFoundByListAndReloaded()
        Dim sef As New StudentEditForm(Student.NewStudent())
        ' The answering timer closes any modal box that comes up while the pane is in use.
        Using host As New Form, t As Timer = Answer(DialogResult.OK)
            host.Controls.Add(sef)
            host.Show()
            Dim enter = Sub(box As TextBox, text As String)
                            box.Text = text
                            ' Validating after each entry pushes the text to the bound student, so
                            ' OK's enabled state is current.
                            sef.ValidateChildren()
                        End Sub
            enter(sef.txtFirstName, "Ann")
            enter(sef.txtLastName, "Lee")
            enter(sef.txtAddress1, "1 Main St")
            enter(sef.txtZipcode, "12345")
            ' With the home phone still empty, OK stays disabled; the phone is the last required
            ' field entered here.
            Assert.False(sef.OKButton.Enabled)
            enter(sef.txtHomePhone, "5550001234")
            Assert.True(sef.OKButton.Enabled)
            sef.ApplyButton.PerformClick()
            sef.lkuStudentType.EditValue = 1
            ' The second Apply saves the student type onto the already saved student.
            sef.ApplyButton.PerformClick()
        End Using
        Dim id As Integer = sef.Student.StudentID
        Assert.NotEqual(0, id)
        Assert.Equal(id, Assert.Single(StudentList.GetStudentListByLastName("Lee")).Id)
        Dim s As Student = Student.GetStudent(id)
        Assert.Equal("Ann", s.FirstName)
        Assert.Equal("5550001234", s.HomePhone)
        Assert.Equal(1, s.StudentTypeID)
        Using search As New StudentSearch, t As Timer = Answer(DialogResult.OK)
            search.Show()
            search.ComboBoxEdit1.EditValue = "Student#"
            ' The number search is given the ID with a letter appended and must still return
            ' exactly one row.
            search.TextEdit1.Text = id & "a"
            search.FindButton.PerformClick()
            Assert.Equal(1, search.StudentsListView.Items.Count)
        End Using
    End Sub

End Class
