''' <summary>
''' Checks that traffic school enrolments saved through TrafficSchoolForm appear in the browse list
''' and in the instructor roster report for a date range. Enrol puts 8 into every listed text field
''' and sets the birth date, first class date and instructor. It then clicks OK inside Host and
''' returns the saved record's ID. The roster test enrols one student in March and one in May, and
''' expects only the March one in a March roster.
''' </summary>
Public Class TrafficSchoolTests

    Public Sub New()
        TestDatabase.Fresh()
    End Sub

    Private Shared Function Enrol(ByVal instructor As Integer, ByVal firstClass As Date) As Integer
        Dim tsf As New TrafficSchoolForm(TrafficSchool.NewTrafficSchool())
        Host(tsf, Sub()
                      For Each t As DevExpress.XtraEditors.TextEdit In New DevExpress.XtraEditors.TextEdit() {tsf.txtFirstName, tsf.txtLastName, tsf.txtAddress1, tsf.txtCity, tsf.txtState, tsf.txtZipcode, tsf.txtHomePhone, tsf.txtPermitNumber, tsf.txtCertificateNumber, tsf.txtDocketCase, tsf.txtCourt, tsf.txtTestScore, tsf.txtHoursCompleted}
                          ' The same value 8 is used for every listed field, the score and hours
                          ' fields included.
                          Put(tsf, t, "8")
                      Next
                      Put(tsf, tsf.dtDOB, #1/2/1990#)
                      Put(tsf, tsf.dtFirstClassDate, firstClass)
                      Put(tsf, tsf.lkuInstructor, instructor)
                      tsf.OKButton.PerformClick()
                  End Sub)
        Return tsf.GetTrafficSchool().TrafficSchoolID
    End Function

    <Fact>
    Public Sub RosterListsTheInstructorsEnrolmentsInTheRange()
        NameCompany()
        Dim ann As Integer = SaveEmployee("Ann", "Teach", EmployeeType.Instructor)
        Dim inRange As Integer = Enrol(ann, #3/10/2025#)
        Enrol(ann, #5/20/2025#)
        Using lb As New TrafficSchoolListBrowse
            lb.Show()
            ' The March enrolment is expected in the first row of the browse grid.
            Assert.Equal(inRange, lb.DataGridView1.Rows(0).Cells(0).Value)
        End Using
        Dim saved As TrafficSchool = TrafficSchool.GetTrafficSchool(inRange)
        Assert.Equal(ann, saved.Instructor)
        Assert.Equal(#3/10/2025#, saved.FirstClassDate)
        Using sel As New AppointmentsReportSelect
            sel.Show()
            ' The combo box items are text starting with the employee ID and " --- ", so FindIndex
            ' picks Ann's item by that prefix.
            sel.InstructorComboBox.SelectedIndex = sel.InstructorComboBox.Properties.Items.Cast(Of String)().ToList().FindIndex(Function(i) i.StartsWith(ann & " --- "))
            sel.StartRosterDateEdit.EditValue = #3/1/2025#
            sel.EndRosterDateEdit.EditValue = #3/31/2025#
            sel.LoadReportButton.PerformClick()
        End Using
        Assert.Equal(inRange, Assert.Single(CType(ViewerData(), TrafficSchools)).ID)
    End Sub

End Class
