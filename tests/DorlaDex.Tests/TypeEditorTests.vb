''' <summary>
''' Checks that a row added in a type editor pane is saved and then offered by the matching lookup
''' list. AddRow adds a row through the pane's binding source, sets its Name by late binding,
''' commits it with EndEdit and clicks Save inside Host. The Insert-key test instead adds its row
''' from the grid itself.
''' </summary>
Public Class TypeEditorTests

    Public Sub New()
        TestDatabase.Fresh()
    End Sub

    Private Shared Sub AddRow(ByVal pane As BaseUserControl, ByVal source As BindingSource, ByVal save As Button, ByVal name As String)
        Host(pane, Sub()
                       ' CallByName sets Name without knowing the row's type, so one helper serves
                       ' three different editors.
                       CallByName(source.AddNew(), "Name", CallType.Let, name)
                       ' EndEdit commits the pending new row; otherwise the row could still be
                       ' uncommitted when Save runs.
                       source.EndEdit()
                       save.PerformClick()
                   End Sub)
    End Sub

    <Fact>
    Public Sub CourseTypeAddedIsOfferedToCourses()
        Dim f As New CourseTypesForm
        AddRow(f, f.CourseTypesBindingSource, f.SaveButton, "Night Course")
        Assert.Contains(CourseTypeList.GetList(), Function(t) t.Value = "Night Course")
    End Sub

    <Fact>
    Public Sub CourseTypeAddedByInsertKeyInGridIsOffered()
        Dim f As New CourseTypesForm, count = CourseTypes.GetCourseTypes().Count
        Host(f, Sub()
                    ' OnKeyDown is not public, so reflection invokes it to press Insert on the
                    ' grid. The test expects this to add a row and make its cell current.
                    GetType(DataGridView).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.DataGridView, {New KeyEventArgs(Keys.Insert)})
                    f.DataGridView.CurrentCell.Value = "Weekend Course"
                    f.SaveButton.PerformClick()
                End Sub)
        ' The count was taken before the key press, and exactly one new course type is expected.
        Assert.Equal(count + 1, CourseTypeList.GetList().Count)
        Assert.Contains(CourseTypeList.GetList(), Function(t) t.Value = "Weekend Course")
    End Sub

    <Fact>
    Public Sub CertificateTypeAddedIsOfferedToCertificates()
        Dim f As New CertificateTypeEditor
        AddRow(f, f.CertificateTypesBindingSource, f.SaveButton, "Motorcycle")
        Assert.Contains(CertificateTypeList.GetList(), Function(t) t.Value = "Motorcycle")
    End Sub

    <Fact>
    Public Sub LessonTypeAddedIsOfferedToLessons()
        Dim f As New LessonTypesForm
        AddRow(f, f.LessonTypesBindingSource, f.SaveButton, "Parallel Parking")
        ' Lesson types are read back through AppointmentTypes.GetList.
        Assert.Contains(AppointmentTypes.GetList(), Function(t) t.Value = "Parallel Parking")
    End Sub

End Class
