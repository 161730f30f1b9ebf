''' <summary>
''' Answers the program's modal boxes (MsgBox, dialogs) with one result while a step runs.
''' </summary>
Friend Module Dialogs
    ''' <summary>
    ''' Starts a 100 ms timer that sets DialogResult on every modal open form at each tick, which
    ''' closes it. The caller owns the timer, and the answers stop when it is disposed, as the Using
    ''' blocks do.
    ''' </summary>
    Friend Function Answer(ByVal result As DialogResult) As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' ToArray copies OpenForms first, because closing forms while
                               ' looping over the live collection would change it.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                   If f.Modal Then f.DialogResult = result
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Fills in a UserEditor and confirms it while the timer answers any modal box, then returns
    ''' how many users exist. On a fresh database a successful add gives 1.
    ''' </summary>
    Friend Function AddUser(ByVal name As String, ByVal password As String) As Integer
        Using ue As New UserEditor, t As Timer = Answer(DialogResult.OK)
            ue.Show()
            ue.Activate()
            ' DoEvents lets the newly shown form process its pending messages before typing
            ' starts.
            Application.DoEvents()
            Type(ue.UserNameEdit, name)
            Type(ue.PasswordEdit, password)
            Type(ue.PasswordConfirmationEdit, password)
            ' ValidateChildren validates the last field, so its text reaches the bound object
            ' before OK is clicked.
            ue.ValidateChildren()
            Application.DoEvents()
            ue.OkButton.PerformClick()
        End Using
        Return Users.GetUsers().Count
    End Function

    ''' <summary>
    ''' Types into a field as a user does; leaving it writes the text to the bound object.
    ''' </summary>
    Friend Sub Type(ByVal edit As Control, ByVal text As String)
        edit.Focus()
        edit.Text = text
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Logging out first makes the result reflect only this form's attempt, not an earlier sign-in.
    ''' </summary>
    Friend Function SignIn(ByVal name As String, ByVal password As String) As Boolean
        SolroViaPrincipal.Logout()
        Using f As New LoginForm
            f.Show()
            f.UserNameEdit.Text = name
            f.PasswordEdit.Text = password
            f.OkButton.PerformClick()
        End Using
        Return Csla.ApplicationContext.User.Identity.IsAuthenticated
    End Function
End Module

Public Class StartTests

    Public Sub New()
        TestDatabase.Fresh()
    End Sub

    <Fact>
    Public Sub FirstUserSavedByAddUserSignsInThroughLoginForm()
        Assert.Equal(0, Users.GetUsers().Count)
        Assert.Equal(1, AddUser("anna", "secret"))
        ' The account exists, yet a wrong password must leave the user unauthenticated.
        Assert.False(SignIn("anna", "wrong"))
        Assert.True(SignIn("anna", "secret"))
        Assert.Equal("anna", Csla.ApplicationContext.User.Identity.Name)
    End Sub

End Class
