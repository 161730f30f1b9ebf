''' <summary>
''' Checks that a DMV appointment entered through its pane is stored and read back with its date,
''' times, instructor, amount and copied pickup address. The test then prints the appointment under
''' a Spanish (Mexico) culture and checks the report's data and the appointments list. It relies on
''' the Panes helpers: Host shows the pane, Put enters and validates each editor, and ViewerData
''' reads the report window. The constructor resets the database for each test.
''' </summary>
Public Class DmvTests

    Public Sub New()
        TestDatabase.Fresh()
    End Sub

    <Fact>
    Public Sub AppointmentReopensWithItsDateAndTimesAndPrints()
        NameCompany()
        Dim ann As Integer = SaveEmployee("Ann", "Teach", EmployeeType.Instructor)
        Dim st As Student = Student.NewStudent()
        st.FirstName = "Ann"
        st.LastName = "Lee"
        st.Zipcode = "12345"
        st.Address1 = "1 Main St"
        st.HomePhone = "5550001234"
        ' Save's result supplies the StudentID, so the appointment belongs to the student just
        ' stored.
        Dim f As New DmvAppointmentEditForm(DmvAppointment.NewDmvAppointment(st.Save().StudentID))
        Host(f, Sub()
                    f.CopyAddressButton.PerformClick()
                    Put(f, f.AppointmentDateEdit, #6/15/2025#)
                    ' The times share the appointment's day, and the checks compare only
                    ' TimeOfDay, so any date part stored with the times does not matter.
                    Put(f, f.AppointmentTimeEdit, #6/15/2025 9:30:00 AM#)
                    Put(f, f.ArrivingTimeEdit, #6/15/2025 9:00:00 AM#)
                    Put(f, f.InstructorLookUp, ann)
                    Put(f, f.DueEdit, 40D)
                    f.OKButton.PerformClick()
                End Sub)
        Dim back As DmvAppointment = DmvAppointment.GetDmvAppointment(f.GetAppointment().DMVAppointmentID)
        Assert.Equal(#6/15/2025#, back.AppointmentDate.Date)
        Assert.Equal(New TimeSpan(9, 30, 0), back.AppointmentTime.TimeOfDay)
        Assert.Equal(New TimeSpan(9, 0, 0), back.ArrivingTime.TimeOfDay)
        Assert.Equal(ann, back.InstructorID)
        Assert.Equal(40D, back.Due)
        ' Only the stored side is upper-cased, so the pickup address matches the student's "1 Main
        ' St" whatever case the form stores it in.
        Assert.Equal("1 MAIN ST", back.PickupAddress1.ToUpper())
        Dim c As Company = Company.GetCompany()
        c.Telephone1 = "555-123-4567"
        c.Save()
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The culture is switched only around the print click and restored in Finally, so a
        ' failure in printing cannot leave es-MX in place for later code on this thread.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-MX")
        Dim g As New DmvAppointmentEditForm(back)
        Try
            Host(g, Sub() g.PrintReport1Button.PerformClick())
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' ViewerData closes the report window that the print opened, and its data source must be
        ' the same appointment.
        Assert.Equal(back.DMVAppointmentID, CType(ViewerData(), DmvAppointment).DMVAppointmentID)
        Using l As New DmvListBrowse
            l.Show()
            ' After the reset, this appointment is the only one, so the first row's first cell is
            ' expected to hold its ID.
            Assert.Equal(back.DMVAppointmentID, CInt(l.DataGridView1.Rows(0).Cells(0).Value))
        End Using
    End Sub

End Class
