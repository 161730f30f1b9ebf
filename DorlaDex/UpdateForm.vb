''' <summary>
''' On load, shows the update text and, if the key named by SoftKeyCorrupta exists, asks whether to
''' delete it and exits the application once deletion succeeds; otherwise it shows an information
''' message.
''' </summary>
Public Class UpdateForm

    Private Sub UpdateForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim msg As String = String.Empty

        msg = BsConstantes.Mensaje.UpdateInfoMsg
        Me.lblLeyend.Text = msg
        Dim key As String = String.Empty
        Dim kRs As String = BsConstantes.Mensaje.SoftKeyCorrupta
        If AppConstants.KeyExists(kRs) Then
            key = MsgBox(BsConstantes.Mensaje.KeyCorruptaPregunta, MsgBoxStyle.YesNo, BsConstantes.Mensaje.AttributeCaptionMsg)


            ' If the user answers No or DeleteKey returns False, the form stays open and no
            ' further message appears.
            If key = vbYes Then
                If AppConstants.DeleteKey(kRs) Then
                    Me.Dispose()
                    System.Windows.Forms.Application.Exit()


                End If
            End If
        Else
            MsgBox(BsConstantes.Mensaje.MessageOfProceso, MsgBoxStyle.Information, BsConstantes.Mensaje.AttributeCaptionMsg)
        End If

    End Sub
End Class
