<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserEditor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.UserNameLabel = New System.Windows.Forms.Label
        Me.PasswordLabel = New System.Windows.Forms.Label
        Me.PasswordConfirmationLabel = New System.Windows.Forms.Label
        Me.UserNameEdit = New DevExpress.XtraEditors.TextEdit
        Me.BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PasswordEdit = New DevExpress.XtraEditors.TextEdit
        Me.PasswordConfirmationEdit = New DevExpress.XtraEditors.TextEdit
        Me.CancelButton = New System.Windows.Forms.Button
        Me.OkButton = New System.Windows.Forms.Button
        Me.HeaderLabel = New System.Windows.Forms.Label
        Me.RefreshBindingSource = New Csla.Windows.BindingSourceRefresh(Me.components)
        Me.ValidationErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ReadWriteAuthorizer = New Csla.Windows.ReadWriteAuthorization(Me.components)
        Me.TitleLabel = New System.Windows.Forms.Label
        CType(Me.UserNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordConfirmationEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UserNameLabel
        '
        Me.ReadWriteAuthorizer.SetApplyAuthorization(Me.UserNameLabel, False)
        Me.UserNameLabel.AutoSize = True
        Me.UserNameLabel.Location = New System.Drawing.Point(24, 47)
        Me.UserNameLabel.Name = "UserNameLabel"
        Me.UserNameLabel.Size = New System.Drawing.Size(63, 13)
        Me.UserNameLabel.TabIndex = 0
        Me.UserNameLabel.Text = "Username:"
        '
        'PasswordLabel
        '
        Me.ReadWriteAuthorizer.SetApplyAuthorization(Me.PasswordLabel, False)
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.Location = New System.Drawing.Point(24, 91)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(56, 13)
        Me.PasswordLabel.TabIndex = 1
        Me.PasswordLabel.Text = "Password:"
        '
        'PasswordConfirmationLabel
        '
        Me.ReadWriteAuthorizer.SetApplyAuthorization(Me.PasswordConfirmationLabel, False)
        Me.PasswordConfirmationLabel.AutoSize = True
        Me.PasswordConfirmationLabel.Location = New System.Drawing.Point(24, 138)
        Me.PasswordConfirmationLabel.Name = "PasswordConfirmationLabel"
        Me.PasswordConfirmationLabel.Size = New System.Drawing.Size(117, 13)
        Me.PasswordConfirmationLabel.TabIndex = 2
        Me.PasswordConfirmationLabel.Text = "Confirmation Password:"
        '
        'UserNameEdit
        '
        Me.ReadWriteAuthorizer.SetApplyAuthorization(Me.UserNameEdit, False)
        Me.UserNameEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BindingSource, "UserName", True))
        Me.UserNameEdit.Location = New System.Drawing.Point(27, 63)
        Me.UserNameEdit.Name = "UserNameEdit"
        Me.UserNameEdit.Size = New System.Drawing.Size(138, 20)
        Me.UserNameEdit.TabIndex = 1
        '
        'BindingSource
        '
        Me.BindingSource.DataSource = GetType(SolroVia.Library.UserRoot)
        Me.RefreshBindingSource.SetReadValuesOnChange(Me.BindingSource, True)
        '
        'PasswordEdit
        '
        Me.ReadWriteAuthorizer.SetApplyAuthorization(Me.PasswordEdit, False)
        Me.PasswordEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BindingSource, "Password", True))
        Me.PasswordEdit.Location = New System.Drawing.Point(27, 107)
        Me.PasswordEdit.Name = "PasswordEdit"
        Me.PasswordEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordEdit.Size = New System.Drawing.Size(138, 20)
        Me.PasswordEdit.TabIndex = 2
        '
        'PasswordConfirmationEdit
        '
        Me.ReadWriteAuthorizer.SetApplyAuthorization(Me.PasswordConfirmationEdit, False)
        Me.PasswordConfirmationEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BindingSource, "PasswordConfirmation", True))
        Me.PasswordConfirmationEdit.Location = New System.Drawing.Point(27, 154)
        Me.PasswordConfirmationEdit.Name = "PasswordConfirmationEdit"
        Me.PasswordConfirmationEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordConfirmationEdit.Size = New System.Drawing.Size(138, 20)
        Me.PasswordConfirmationEdit.TabIndex = 3
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorizer.SetApplyAuthorization(Me.CancelButton, False)
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = CType(ImageResources.GetBitmap020(), System.Drawing.Image)
        Me.CancelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CancelButton.Location = New System.Drawing.Point(99, 197)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(66, 24)
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CancelButton.UseVisualStyleBackColor = True
        Me.CancelButton.Visible = False
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorizer.SetApplyAuthorization(Me.OkButton, False)
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Image = CType(ImageResources.GetBitmap003(), System.Drawing.Image)
        Me.OkButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OkButton.Location = New System.Drawing.Point(27, 197)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(66, 24)
        Me.OkButton.TabIndex = 4
        Me.OkButton.Text = "Save"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'HeaderLabel
        '
        Me.ReadWriteAuthorizer.SetApplyAuthorization(Me.HeaderLabel, False)
        Me.HeaderLabel.BackColor = System.Drawing.Color.White
        Me.HeaderLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HeaderLabel.ForeColor = System.Drawing.Color.Black
        Me.HeaderLabel.Location = New System.Drawing.Point(-2, 0)
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.HeaderLabel.Size = New System.Drawing.Size(207, 35)
        Me.HeaderLabel.TabIndex = 23
        '
        'RefreshBindingSource
        '
        '
        'ValidationErrorProvider
        '
        Me.ValidationErrorProvider.BlinkRate = 0
        Me.ValidationErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ValidationErrorProvider.ContainerControl = Me
        Me.ValidationErrorProvider.DataSource = Me.BindingSource
        '
        'ReadWriteAuthorizer
        '
        '
        'TitleLabel
        '
        Me.ReadWriteAuthorizer.SetApplyAuthorization(Me.TitleLabel, False)
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.BackColor = System.Drawing.Color.White
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(14, 10)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(174, 13)
        Me.TitleLabel.TabIndex = 24
        Me.TitleLabel.Text = "User Information...         "
        '
        'UserEditor
        '
        Me.ReadWriteAuthorizer.SetApplyAuthorization(Me, False)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(207, 233)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.PasswordConfirmationEdit)
        Me.Controls.Add(Me.PasswordEdit)
        Me.Controls.Add(Me.UserNameEdit)
        Me.Controls.Add(Me.PasswordConfirmationLabel)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.UserNameLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit User"
        CType(Me.UserNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordConfirmationEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UserNameLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordConfirmationLabel As System.Windows.Forms.Label
    Friend WithEvents UserNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PasswordEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PasswordConfirmationEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents RefreshBindingSource As Csla.Windows.BindingSourceRefresh
    Friend WithEvents ReadWriteAuthorizer As Csla.Windows.ReadWriteAuthorization
    Friend WithEvents ValidationErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents TitleLabel As System.Windows.Forms.Label

End Class
