''' <summary>
''' Gathers a certificate category from radio buttons and a date range from two editors, then passes
''' them to a new ReportViewer set to report kind 5, shows it and closes; Cancel simply closes the
''' form.
''' </summary>
Public Class CertificateSelect


    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Dim reportView As New ReportViewer
        reportView.ReportKind = 5
        ' If no radio button is checked, no branch runs and CertificateType keeps whatever value
        ' the viewer starts with.
        If Me.DriverEducationRadio.Checked Then
            reportView.CertificateType = 999
        ElseIf Me.BtwRadio.Checked Then
            reportView.CertificateType = 1000
        ElseIf Me.StudentLicenseRadio.Checked Then
            reportView.CertificateType = 1001
        ElseIf Me.EdTrainingRadio.Checked Then
            reportView.CertificateType = 1002
        ElseIf Me.AllRadio.Checked Then
            reportView.CertificateType = 666
        End If
        reportView.StartDate = CStr(StartDateEdit.EditValue)
        reportView.EndDate = CStr(EndDateEdit.EditValue)
        ' Show does not wait, so this form closes right after the viewer opens.
        reportView.Show()
        Me.Close()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub DriverEducationRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DriverEducationRadio.CheckedChanged

    End Sub
End Class
