''' <summary>
''' Checks basic data access through the business objects. Saved students get consecutive identity
''' values and read back, the student list joins first and last names, and the payment list keeps to
''' a date range that includes both of its ends. Each test recreates the database itself.
''' </summary>
Public Class DataTests

    Private Shared Function SaveStudent(ByVal firstName As String, ByVal lastName As String) As Student
        Dim s As Student = Student.NewStudent()
        s.FirstName = firstName
        s.LastName = lastName
        s.Address1 = "1 Main St"
        s.City = "Springfield"
        s.Zipcode = "12345"
        s.HomePhone = "5551234567"
        Return s.Save()
    End Function

    <Fact>
    Public Sub InsertGivesBackIdentity()
        TestDatabase.Fresh()
        Dim first As Student = SaveStudent("Ann", "Smith")
        Dim second As Student = SaveStudent("Bob", "Jones")
        ' On a fresh database the second insert must get the next identity value, one above the
        ' first.
        Assert.Equal(first.StudentID + 1, second.StudentID)
        Assert.Equal("Jones", Student.GetStudent(second.StudentID).LastName)
    End Sub

    <Fact>
    Public Sub StudentListBuildsNames()
        TestDatabase.Fresh()
        SaveStudent("Ann", "Smith")
        Assert.Equal("Ann Smith", StudentList.GetStudentListByLastName("Smith")(0).Name)
    End Sub

    <Fact>
    Public Sub PaymentListKeepsToDateRange()
        TestDatabase.Fresh()
        Dim s As Student = SaveStudent("Ann", "Smith")
        Dim c As Course = Course.NewCourse(s.StudentID)
        c.ReceptionistID = 1
        c.CourseTypeID = 1
        ' The amounts are the day of month, 30, 1, 31 and 1. For May 1 to May 31 exactly two
        ' amounts, 1 and 31, are expected back.
        For Each day As Date In New Date() {#4/30/2008#, #5/1/2008#, #5/31/2008#, #6/1/2008#}
            Dim p As Payment = c.Payments.AddNew()
            p.StudentID = s.StudentID
            p.PaymentTypeID = 1
            p.PaymentDate = day
            p.PaymentAmount = day.Day
        Next
        c.Save()
        ' Dates come as text in the current culture, as the UI passes them.
        Dim amounts As New List(Of Decimal)
        For Each item As PaymentInfo In PaymentList.GetPaymentList(CStr(#5/1/2008#), CStr(#5/31/2008#))
            amounts.Add(item.Amount)
        Next
        ' Sorted because the list's order is not part of the check.
        amounts.Sort()
        Assert.Equal(New Decimal() {1D, 31D}, amounts.ToArray())
    End Sub

End Class
