Imports System.IO

Partial Public NotInheritable Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim appName As String
        ' An empty assembly title falls back to the assembly name without any extension, so the
        ' caption never reads just "About ".
        If My.Application.Info.Title <> String.Empty Then
            appName = My.Application.Info.Title
        Else
            appName = Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        Text = String.Format("About {0}", appName)
        LabelProductName.Text = My.Application.Info.ProductName
        ' Version.ToString gives the full dotted version number after the "Version: " prefix.
        LabelVersion.Text = String.Format("Version: {0}", My.Application.Info.Version.ToString)
        LabelCopyright.Text = My.Application.Info.Copyright
        LabelCompanyName.Text = My.Application.Info.CompanyName
        TextBoxDescription.Text = My.Application.Info.Description
    End Sub


    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
