''' <summary>
''' When the load button is clicked, opens a ReportViewer set to report kind 6 with both edited
''' dates as strings, then closes this form.
''' </summary>
Public Class PaymentsPerDate

    Private Sub LoadReportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadReportButton.Click
        Dim newRV As New ReportViewer
        Me.Cursor = Cursors.WaitCursor
        newRV.ReportKind = 6
        newRV.StartDate = CStr(StartDateEdit.EditValue)
        newRV.EndDate = CStr(EndDateEdit.EditValue)
        newRV.Show()
        Me.Close()
    End Sub

End Class
