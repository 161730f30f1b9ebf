' Lists instructors as checkable entries; on OK, turns the checked entries back into employee IDs
' and passes them, with the chosen start and end dates, to a new report window, then closes.
Imports SolroVia.Library
Public Class AppointmentWeekSelect
    Private arrayinstructors() As Integer

    Private Sub AppointmentWeekSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim count As Integer = 0
        Dim instructors As EmployeesRO

        instructors = EmployeesRO.GetEmployeesRO(EmployeeType.Instructor)

        ' cargarmos el listBox con los instructores disponibles.
        For count = 0 To (instructors.Count - 1)
            ' Each entry must start with the employee ID and a space, because the OK handler
            ' recovers the ID from that prefix.
            chkListboxInstructors.Items.Add((CStr(instructors.Item(count).EmployeeID)) & " " & instructors.Item(count).FirstName.Trim & " " & instructors.Item(count).LastName.Trim, CheckState.Unchecked)
        Next

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim Report As New ReportViewer
        Dim i As Integer
        Me.Cursor = Cursors.WaitCursor

        'send instructors.
        Report.ReportKind = 8

        ' With nothing checked the bound is -1, giving an empty array and skipping the loop.
        ReDim arrayinstructors(chkListboxInstructors.CheckedItems.Count - 1)
        For i = 0 To UBound(arrayinstructors)
            ' Val reads only the leading number, so "12 Ana Ruiz" yields 12.
            arrayinstructors(i) = Val(chkListboxInstructors.CheckedItems.Item(i))
        Next

        Report.Instructors = arrayinstructors

        Report.StartRoster = dtStartDate.EditValue
        Report.EndRoster = dtEndDate.EditValue

        Report.Show()
        Me.Close()


    End Sub

End Class
