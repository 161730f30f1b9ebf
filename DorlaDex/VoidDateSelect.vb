''' <summary>
''' Collects a start and end date, opens a report viewer for that range and closes itself; Cancel
''' closes it without opening a report.
''' </summary>
Public Class VoidDateSelect

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' Each OK click builds a new viewer, so each confirmation opens its own report window.
        Dim reportView As New ReportViewer
        reportView.ReportKind = 3
        reportView.StartDate = CStr(Me.StartDateEdit.EditValue)
        reportView.EndDate = CStr(Me.EndDateEdit.EditValue)
        ' Shown modeless, so the report stays open after this dialog closes.
        reportView.Show()
        Me.Close()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub
End Class
