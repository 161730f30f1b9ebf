Public Class VoidDateSelect

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Dim x As New ReportViewer
        x.ReportKind = 3
        x.StartDate = CStr(Me.StartDate.EditValue)
        x.EndDate = CStr(Me.EndDate.EditValue)
        ' Shown modeless, so the report stays open after this dialog closes.
        x.Show()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub
End Class
