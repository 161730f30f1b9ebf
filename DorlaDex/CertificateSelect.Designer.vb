<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CertificateSelect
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
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit
        Me.EndDateLabel = New System.Windows.Forms.Label
        Me.StartDateLabel = New System.Windows.Forms.Label
        Me.OkButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.DriverEducationRadio = New System.Windows.Forms.RadioButton
        Me.BtwRadio = New System.Windows.Forms.RadioButton
        Me.StudentLicenseRadio = New System.Windows.Forms.RadioButton
        Me.EdTrainingRadio = New System.Windows.Forms.RadioButton
        Me.AllRadio = New System.Windows.Forms.RadioButton
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(73, 35)
        Me.EndDateEdit.Name = "dtEndDate"
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.EndDateEdit.Size = New System.Drawing.Size(133, 20)
        Me.EndDateEdit.TabIndex = 9
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(73, 9)
        Me.StartDateEdit.Name = "dtStartDate"
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.StartDateEdit.Size = New System.Drawing.Size(133, 20)
        Me.StartDateEdit.TabIndex = 8
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(9, 38)
        Me.EndDateLabel.Name = "lblEndDate"
        Me.EndDateLabel.Size = New System.Drawing.Size(55, 13)
        Me.EndDateLabel.TabIndex = 7
        Me.EndDateLabel.Text = "End Date"
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(9, 12)
        Me.StartDateLabel.Name = "lblStartDate"
        Me.StartDateLabel.Size = New System.Drawing.Size(58, 13)
        Me.StartDateLabel.TabIndex = 6
        Me.StartDateLabel.Text = "Start Date"
        '
        'OkButton
        '
        Me.OkButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Image = ImageResources.GetBitmap003()
        Me.OkButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.OkButton.Location = New System.Drawing.Point(222, 7)
        Me.OkButton.Name = "OK_Button"
        Me.OkButton.Size = New System.Drawing.Size(81, 23)
        Me.OkButton.TabIndex = 10
        Me.OkButton.Text = "OK"
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.GetBitmap033()
        Me.CancelButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CancelButton.Location = New System.Drawing.Point(222, 33)
        Me.CancelButton.Name = "Cancel_Button"
        Me.CancelButton.Size = New System.Drawing.Size(81, 23)
        Me.CancelButton.TabIndex = 11
        Me.CancelButton.Text = "Cancel"
        '
        'DriverEducationRadio
        '
        Me.DriverEducationRadio.AutoSize = True
        Me.DriverEducationRadio.Checked = True
        Me.DriverEducationRadio.Location = New System.Drawing.Point(22, 70)
        Me.DriverEducationRadio.Name = "RadioDriverEducation"
        Me.DriverEducationRadio.Size = New System.Drawing.Size(155, 17)
        Me.DriverEducationRadio.TabIndex = 12
        Me.DriverEducationRadio.TabStop = True
        Me.DriverEducationRadio.Text = "Driver Education Certificate"
        Me.DriverEducationRadio.UseVisualStyleBackColor = True
        '
        'BtwRadio
        '
        Me.BtwRadio.AutoSize = True
        Me.BtwRadio.Location = New System.Drawing.Point(22, 93)
        Me.BtwRadio.Name = "radioBTW"
        Me.BtwRadio.Size = New System.Drawing.Size(122, 17)
        Me.BtwRadio.TabIndex = 13
        Me.BtwRadio.Text = "BTW Certification"
        Me.BtwRadio.UseVisualStyleBackColor = True
        '
        'StudentLicenseRadio
        '
        Me.StudentLicenseRadio.AutoSize = True
        Me.StudentLicenseRadio.Location = New System.Drawing.Point(22, 116)
        Me.StudentLicenseRadio.Name = "RadioStudentLicense"
        Me.StudentLicenseRadio.Size = New System.Drawing.Size(102, 17)
        Me.StudentLicenseRadio.TabIndex = 15
        Me.StudentLicenseRadio.Text = "Student License"
        Me.StudentLicenseRadio.UseVisualStyleBackColor = True
        '
        'EdTrainingRadio
        '
        Me.EdTrainingRadio.AutoSize = True
        Me.EdTrainingRadio.Location = New System.Drawing.Point(22, 139)
        Me.EdTrainingRadio.Name = "RadioEDTraining"
        Me.EdTrainingRadio.Size = New System.Drawing.Size(146, 17)
        Me.EdTrainingRadio.TabIndex = 14
        Me.EdTrainingRadio.Text = "Ed Cert Training Cards"
        Me.EdTrainingRadio.UseVisualStyleBackColor = True
        '
        'AllRadio
        '
        Me.AllRadio.AutoSize = True
        Me.AllRadio.Location = New System.Drawing.Point(22, 162)
        Me.AllRadio.Name = "RadioAll"
        Me.AllRadio.Size = New System.Drawing.Size(36, 17)
        Me.AllRadio.TabIndex = 16
        Me.AllRadio.Text = "All"
        Me.AllRadio.UseVisualStyleBackColor = True
        '
        'CertificateSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 193)
        Me.Controls.Add(Me.AllRadio)
        Me.Controls.Add(Me.StudentLicenseRadio)
        Me.Controls.Add(Me.EdTrainingRadio)
        Me.Controls.Add(Me.BtwRadio)
        Me.Controls.Add(Me.DriverEducationRadio)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.EndDateEdit)
        Me.Controls.Add(Me.StartDateEdit)
        Me.Controls.Add(Me.EndDateLabel)
        Me.Controls.Add(Me.StartDateLabel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CertificateSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Certificate Date Select"
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents DriverEducationRadio As System.Windows.Forms.RadioButton
    Friend WithEvents BtwRadio As System.Windows.Forms.RadioButton
    Friend WithEvents StudentLicenseRadio As System.Windows.Forms.RadioButton
    Friend WithEvents EdTrainingRadio As System.Windows.Forms.RadioButton
    Friend WithEvents AllRadio As System.Windows.Forms.RadioButton

End Class
