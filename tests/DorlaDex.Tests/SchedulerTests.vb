''' <summary>
''' Checks that appointments added in AppointmentScheduler for one instructor and day are saved, and
''' appear again only under that instructor and day. Subjects selects the instructor in the combo
''' box and the day in the date navigator. It then reads the Subject column of the grid, so its
''' result reflects those two choices.
''' </summary>
Public Class SchedulerTests

    Public Sub New()
        TestDatabase.Fresh()
    End Sub

    Private Shared Function Subjects(ByVal s As AppointmentScheduler, ByVal instructor As Integer, ByVal day As Date) As String()
        s.ResourcesComboBoxControl1.EditValue = instructor
        s.DateNavigator1.SetDate(day)
        Return s.SchedulerControl1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("Subject").Value)).ToArray()
    End Function

    <Fact>
    Public Sub AppointmentsBookedForAnInstructorAndDayAreShownThereAfterSave()
        Dim ann As Integer = SaveEmployee("Ann", "Teach", EmployeeType.Instructor)
        Dim bob As Integer = SaveEmployee("Bob", "Teach", EmployeeType.Instructor)
        Dim day As Date = #7/1/2025#
        Dim s As New AppointmentScheduler
        Host(s, Sub()
                    ' Ann and the day are selected first, so the two rows added next belong to
                    ' that instructor and day.
                    Subjects(s, ann, day)
                    ' Two clicks add two rows, which are then edited by index 0 and 1.
                    s.btnNewAppointment.PerformClick()
                    s.btnNewAppointment.PerformClick()
                    s.SchedulerControl1.Rows(0).Cells("Subject").Value = "Parking"
                    s.SchedulerControl1.Rows(1).Cells("Subject").Value = "Freeway"
                    s.btnSave.PerformClick()
                End Sub)
        ' A second scheduler reads from the database, so the rows it shows can only come from the
        ' save.
        s = New AppointmentScheduler
        Host(s, Sub()
                    ' The subjects are sorted because the grid's row order is not part of the
                    ' check.
                    Assert.Equal({"Freeway", "Parking"}, Subjects(s, ann, day).OrderBy(Function(x) x).ToArray())
                    Assert.Empty(Subjects(s, bob, day))
                    Assert.Empty(Subjects(s, ann, day.AddDays(1)))
                End Sub)
    End Sub

End Class
