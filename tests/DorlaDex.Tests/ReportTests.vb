''' <summary>
''' Checks that the report dialogs pass only matching rows to the report. PaymentsPerDate and
''' CertificateSelect filter by a date range. AppointmentDaySelect and AppointmentWeekSelect filter
''' by the checked instructor and by a day or a week. Each test first seeds records through the
''' business objects. It then drives the dialog by setting its editors and clicking its button, and
''' casts ViewerData() to the list type the report is expected to receive. The constructor recreates
''' the database before NameCompany runs, so no test sees another's rows.
''' </summary>
Public Class ReportTests

    Public Sub New()
        ' Fresh runs first so that NameCompany acts on the newly created database files.
        TestDatabase.Fresh()
        NameCompany()
    End Sub

    ''' <summary>
    ''' Saves one student and one course that holds a 25.00 payment and a certificate, both dated
    ''' day. The month of day goes into the last name and certificate number, so calls for different
    ''' months stay apart: 3/10/2025 gives last name Lee3 and certificate C-3.
    ''' </summary>
    Private Shared Function CourseWithPaymentAndCertificate(ByVal day As Date) As Course
        Dim s As Student = Student.NewStudent()
        s.FirstName = "Ann"
        s.LastName = "Lee" & day.Month
        s.Zipcode = "12345"
        s.Address1 = "1 Main St"
        s.HomePhone = "5550001234"
        ' Save returns the saved student, whose StudentID the course, payment and certificate
        ' below take.
        s = s.Save()
        Dim c As Course = Course.NewCourse(s.StudentID)
        c.CourseStatusID = 2
        c.ReceptionistID = 1
        c.CourseTypeID = 1
        Dim p As Payment = c.Payments.AddNew()
        p.PaymentDate = day
        p.PaymentAmount = 25D
        p.PaymentTypeID = 1
        p.StudentID = s.StudentID
        Dim ct As Certificate = c.Certificates.AddNew()
        ct.CertificateTypeID = 1000
        ct.CertificateNumber = "C-" & day.Month
        ct.DateIssued = day
        ct.StudentID = s.StudentID
        ' The payment and certificate are saved with the course as its children; the caller only
        ' needs them in the database.
        Return c.Save()
    End Function

    <Fact>
    Public Sub PaymentAndCertificateReportsListTheirDates()
        ' One course in March and one in May, so the March range used below must leave the May
        ' rows out.
        CourseWithPaymentAndCertificate(#3/10/2025#)
        CourseWithPaymentAndCertificate(#5/10/2025#)
        Using d As New PaymentsPerDate
            d.Show()
            d.StartDateEdit.EditValue = #3/1/2025#
            d.EndDateEdit.EditValue = #3/31/2025#
            d.LoadReportButton.PerformClick()
        End Using
        ' Only the 3/10 payment lies in 3/1 to 3/31, so exactly one row of 25.00 is expected.
        Assert.Equal(25D, Assert.Single(CType(ViewerData(), PaymentList)).Amount)
        Using d As New CertificateSelect
            d.Show()
            ' The between option is checked so the search uses the date range set next, which is
            ' what excludes the May certificate.
            d.BtwRadio.Checked = True
            d.StartDateEdit.EditValue = #3/1/2025#
            d.EndDateEdit.EditValue = #3/31/2025#
            d.OkButton.PerformClick()
        End Using
        ' C-3 is the March certificate's number, as built by CourseWithPaymentAndCertificate.
        Assert.Equal("C-3", Assert.Single(CType(ViewerData(), CertificateList)).CertificateNumber)
    End Sub

    <Fact>
    Public Sub AppointmentReportsListTheCheckedInstructorsDays()
        Dim ann As Integer = SaveEmployee("Ann", "Teach", EmployeeType.Instructor)
        Dim bob As Integer = SaveEmployee("Bob", "Teach", EmployeeType.Instructor)
        Dim list As Appointments = Appointments.GetAppointments()
        ' Ann gets lessons on 1/1/2026 and 12/30/2025, Bob one on 1/1/2026. Subjects end with the
        ' day of month, so Ann's read Lesson 1 and Lesson 30.
        For Each a In {New With {.Who = ann, .Day = #1/1/2026 10:00:00 AM#}, New With {.Who = ann, .Day = #12/30/2025 10:00:00 AM#}, New With {.Who = bob, .Day = #1/1/2026 11:00:00 AM#}}
            Dim apt As Appointment = list.AddNew()
            apt.ResourceID = a.Who
            apt.StartDate = a.Day
            apt.EndDate = a.Day.AddHours(1)
            apt.Subject = "Lesson " & a.Day.Day
        Next
        list.Save()
        Using d As New AppointmentDaySelect
            d.Show()
            ' FindString matches items by prefix, so the employee ID followed by " - " picks Ann's
            ' entry.
            d.chkListboxInstructors.SetItemChecked(d.chkListboxInstructors.FindString(ann & " - "), True)
            d.dtSelect.EditValue = #1/1/2026#
            d.btnOK.PerformClick()
        End Using
        ' Bob's lesson on the same day is left out because only Ann is checked.
        Assert.Equal("Lesson 1", Assert.Single(CType(ViewerData(), AppointmentList)).Subject)
        Using d As New AppointmentWeekSelect
            d.Show()
            ' This dialog's entry for Ann is found by her ID followed by a single space.
            d.chkListboxInstructors.SetItemChecked(d.chkListboxInstructors.FindString(ann & " "), True)
            d.dtStartDate.EditValue = #12/29/2025#
            d.dtEndDate.EditValue = #1/4/2026#
            d.btnOK.PerformClick()
        End Using
        ' 12/29/2025 to 1/4/2026 covers both of Ann's lessons.
        Assert.Equal(2, CType(ViewerData(), AppointmentList).Count)
        ' This time the date is left unset, and both of Ann's lessons are still expected, not just
        ' one day's.
        Using d As New AppointmentDaySelect
            d.Show()
            d.chkListboxInstructors.SetItemChecked(d.chkListboxInstructors.FindString(ann & " - "), True)
            d.btnOK.PerformClick()
        End Using
        Assert.Equal(2, CType(ViewerData(), AppointmentList).Count)
        Using d As New AppointmentWeekSelect
            d.Show()
            ' Only Bob is checked and no dates are set, so his single lesson is the one row
            ' expected.
            d.chkListboxInstructors.SetItemChecked(d.chkListboxInstructors.FindString(bob & " "), True)
            d.btnOK.PerformClick()
        End Using
        Assert.Equal("Lesson 1", Assert.Single(CType(ViewerData(), AppointmentList)).Subject)
    End Sub

End Class
