<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.UserNameLabel = New System.Windows.Forms.Label
        Me.PasswordLabel = New System.Windows.Forms.Label
        Me.UserNameEdit = New DevExpress.XtraEditors.TextEdit
        Me.PasswordEdit = New DevExpress.XtraEditors.TextEdit
        Me.OkButton = New System.Windows.Forms.Button
        Me.CancelLoginButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.UserNameLabel.AutoSize = True
        Me.UserNameLabel.Location = New System.Drawing.Point(24, 15)
        Me.UserNameLabel.Text = "Username:"
        Me.UserNameEdit.Location = New System.Drawing.Point(27, 31)
        Me.UserNameEdit.Name = "UserNameEdit"
        Me.UserNameEdit.Size = New System.Drawing.Size(138, 20)
        Me.UserNameEdit.TabIndex = 1
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.Location = New System.Drawing.Point(24, 59)
        Me.PasswordLabel.Text = "Password:"
        Me.PasswordEdit.Location = New System.Drawing.Point(27, 75)
        Me.PasswordEdit.Name = "PasswordEdit"
        Me.PasswordEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordEdit.Size = New System.Drawing.Size(138, 20)
        Me.PasswordEdit.TabIndex = 2
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Location = New System.Drawing.Point(27, 110)
        Me.OkButton.Size = New System.Drawing.Size(66, 24)
        Me.OkButton.TabIndex = 3
        Me.OkButton.Text = "OK"
        Me.CancelLoginButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelLoginButton.Location = New System.Drawing.Point(99, 110)
        Me.CancelLoginButton.Size = New System.Drawing.Size(66, 24)
        Me.CancelLoginButton.TabIndex = 4
        Me.CancelLoginButton.Text = "Cancel"
        Me.AcceptButton = Me.OkButton
        Me.CancelButton = Me.CancelLoginButton
        Me.ClientSize = New System.Drawing.Size(192, 150)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.UserNameLabel, Me.UserNameEdit, Me.PasswordLabel, Me.PasswordEdit, Me.OkButton, Me.CancelLoginButton})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoginForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents UserNameLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents UserNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PasswordEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelLoginButton As System.Windows.Forms.Button
End Class
