Public Class LoginForm

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' The caller reads the outcome from Csla.ApplicationContext.User.
        SolroVia.Library.Security.SolroViaPrincipal.Login(UserNameEdit.Text, PasswordEdit.Text)
        PasswordEdit.Text = String.Empty
    End Sub

End Class
