' Lists the instructors as checkable items and, on OK, opens a report for the chosen start date
' covering only the checked instructors. The load handler puts each instructor's ID at the start
' of the item text. The OK handler reads those IDs back from the checked items, passes them to a
' ReportViewer, shows it and closes this form.
Imports SolroVia.Library
Imports DevExpress.XtraEditors
Imports Csla.Validation
Imports DevExpress.XtraEditors.DXErrorProvider


Public Class AppointmentDaySelect
    Private anInstructors As Integer()

    Private Sub AppointmentDaySelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' lista istruttori
        Dim i As Integer = 0
        Dim instructors As EmployeesRO = EmployeesRO.GetEmployeesRO(EmployeeType.Instructor)
        For i = 0 To instructors.Count - 1
            ' The text must start with the ID, because btnOK_Click recovers the ID by parsing this
            ' text.
            chkListboxInstructors.Items.Add(instructors(i).EmployeeID & " - " & instructors(i).FirstName.Trim & " " & instructors(i).LastName.Trim, CheckState.Unchecked)
        Next

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' setup report days selezionati
        Dim reportView As New ReportViewer
        Me.Cursor = Cursors.WaitCursor
        reportView.ReportKind = 7

        ' If nothing is checked, this makes an empty array and the loop below never runs.
        ReDim anInstructors(Me.chkListboxInstructors.CheckedItems.Count - 1)
        Dim i As Integer = 0
        For i = 0 To UBound(anInstructors)
            ' Val reads the leading digits of "42 - First Last" and stops at the space, which
            ' gives 42.
            anInstructors(i) = Val(Me.chkListboxInstructors.CheckedItems(i))
        Next

        reportView.Instructors = anInstructors
        reportView.StartRoster = Me.dtSelect.EditValue

        reportView.Show()

        Me.Close()
    End Sub


End Class
