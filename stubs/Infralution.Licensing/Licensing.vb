' Stand-in for the Infralution licensing library, written from this program's callers. There is no licence
' server and no key here: the provider always refuses, the install form refuses any key, and the evaluation
' monitor counts the days since first use on this machine.
Namespace Infralution.Licensing

    Public NotInheritable Class EncryptedLicense
        Private Sub New()
        End Sub
    End Class

    Public Class EncryptedLicenseProvider
        Public Function GetLicense(ByVal productId As String, ByVal licenseFile As String) As EncryptedLicense
            Return Nothing
        End Function
    End Class

    Public Class LicenseInstallForm
        Inherits Form

        Private ReadOnly _key As New TextBox With {.Location = New Point(12, 32), .Width = 300}

        Public Sub New()
            Dim ok As New Button With {.Text = "Install", .Location = New Point(156, 64), .DialogResult = DialogResult.OK}
            Dim cancel As New Button With {.Text = "Cancel", .Location = New Point(237, 64), .DialogResult = DialogResult.Cancel}
            Controls.AddRange(New Control() {New Label With {.Text = "License key:", .Location = New Point(12, 12), .AutoSize = True}, _key, ok, cancel})
            AcceptButton = ok
            CancelButton = cancel
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(324, 100)
        End Sub

        Public Overloads Function ShowDialog(ByVal title As String, ByVal productId As String, ByVal licenseFile As String) As EncryptedLicense
            Text = title
            If ShowDialog() = DialogResult.OK Then
                MessageBox.Show("The license key is not valid for " & productId & ".", title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return Nothing
        End Function
    End Class

    ' The first use is recorded in <common application data>/Infralution/<productId>.eval (the date, round-trip format).
    Public Class EvaluationMonitor
        Public ReadOnly Property DaysInUse As Integer
        Public ReadOnly Property Invalid As Boolean

        Public Sub New(ByVal productId As String)
            Dim record = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Infralution", productId & ".eval")
            Dim firstUse As Date
            Try
                If Not File.Exists(record) Then
                    Directory.CreateDirectory(Path.GetDirectoryName(record))
                    File.WriteAllText(record, Date.Now.ToString("o", CultureInfo.InvariantCulture))
                End If
                firstUse = Date.Parse(File.ReadAllText(record).Trim(), CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind)
            Catch
                _Invalid = True
                Return
            End Try
            _Invalid = firstUse > Date.Now
            _DaysInUse = (Date.Today - firstUse.Date).Days
        End Sub
    End Class

End Namespace
