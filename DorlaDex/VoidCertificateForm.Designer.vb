<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoidCertificateForm
    Inherits BaseUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.VoidCertificateBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ReadWriteAuthorization1 = New Csla.Windows.ReadWriteAuthorization(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dtDateVoided = New DevExpress.XtraEditors.DateEdit
        Me.txtCertificateNumber = New DevExpress.XtraEditors.TextEdit
        Me.memoReason = New DevExpress.XtraEditors.MemoEdit
        Me.lkuVoidedBy = New DevExpress.XtraEditors.LookUpEdit
        Me.lkuCertificateType = New DevExpress.XtraEditors.LookUpEdit
        Me.lblReason = New System.Windows.Forms.Label
        Me.lblVoidedBy = New System.Windows.Forms.Label
        Me.lblDateVoided = New System.Windows.Forms.Label
        Me.lblCertificateNumber = New System.Windows.Forms.Label
        Me.lblCertificateType = New System.Windows.Forms.Label
        Me.CloseButton = New System.Windows.Forms.Button
        Me.ApplyButton = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.OKButton = New System.Windows.Forms.Button
        Me.BindingSourceRefresh1 = New Csla.Windows.BindingSourceRefresh(Me.components)
        CType(Me.VoidCertificateBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dtDateVoided.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDateVoided.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCertificateNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoReason.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkuVoidedBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkuCertificateType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VoidCertificateBindingSource
        '
        Me.VoidCertificateBindingSource.DataSource = GetType(SolroVia.Library.VoidCertificate)
        '
        'BindingSourceRefresh1
        '
        Me.BindingSourceRefresh1.SetReadValuesOnChange(Me.VoidCertificateBindingSource, True)
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.LabelControl1, False)
        Me.LabelControl1.Location = New System.Drawing.Point(31, 18)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(225, 23)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Void Certificate Info"
        '
        'GroupBox1
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.GroupBox1, False)
        Me.GroupBox1.Controls.Add(Me.dtDateVoided)
        Me.GroupBox1.Controls.Add(Me.txtCertificateNumber)
        Me.GroupBox1.Controls.Add(Me.memoReason)
        Me.GroupBox1.Controls.Add(Me.lkuVoidedBy)
        Me.GroupBox1.Controls.Add(Me.lkuCertificateType)
        Me.GroupBox1.Controls.Add(Me.lblReason)
        Me.GroupBox1.Controls.Add(Me.lblVoidedBy)
        Me.GroupBox1.Controls.Add(Me.lblDateVoided)
        Me.GroupBox1.Controls.Add(Me.lblCertificateNumber)
        Me.GroupBox1.Controls.Add(Me.lblCertificateType)
        Me.GroupBox1.Location = New System.Drawing.Point(31, 47)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(362, 206)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Void Certificate Info"
        '
        'dtDateVoided
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.dtDateVoided, False)
        Me.dtDateVoided.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VoidCertificateBindingSource, "DateVoid", True))
        Me.dtDateVoided.EditValue = String.Empty
        Me.dtDateVoided.Location = New System.Drawing.Point(113, 72)
        Me.dtDateVoided.Name = "dtDateVoided"
        Me.dtDateVoided.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDateVoided.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtDateVoided.Size = New System.Drawing.Size(119, 20)
        Me.dtDateVoided.TabIndex = 3
        '
        'txtCertificateNumber
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtCertificateNumber, False)
        Me.txtCertificateNumber.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VoidCertificateBindingSource, "CertificateNumber", True))
        Me.txtCertificateNumber.Location = New System.Drawing.Point(113, 46)
        Me.txtCertificateNumber.Name = "txtCertificateNumber"
        Me.txtCertificateNumber.Size = New System.Drawing.Size(119, 20)
        Me.txtCertificateNumber.TabIndex = 2
        '
        'memoReason
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.memoReason, False)
        Me.memoReason.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.VoidCertificateBindingSource, "Comment", True))
        Me.memoReason.Location = New System.Drawing.Point(113, 127)
        Me.memoReason.Name = "memoReason"
        Me.memoReason.Size = New System.Drawing.Size(221, 67)
        Me.memoReason.TabIndex = 5
        '
        'lkuVoidedBy
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lkuVoidedBy, False)
        Me.lkuVoidedBy.Location = New System.Drawing.Point(113, 100)
        Me.lkuVoidedBy.Name = "lkuVoidedBy"
        Me.lkuVoidedBy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkuVoidedBy.Size = New System.Drawing.Size(221, 20)
        Me.lkuVoidedBy.TabIndex = 4
        '
        'lkuCertificateType
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lkuCertificateType, False)
        Me.lkuCertificateType.Location = New System.Drawing.Point(113, 19)
        Me.lkuCertificateType.Name = "lkuCertificateType"
        Me.lkuCertificateType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkuCertificateType.Size = New System.Drawing.Size(221, 20)
        Me.lkuCertificateType.TabIndex = 1
        '
        'lblReason
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblReason, False)
        Me.lblReason.AutoSize = True
        Me.lblReason.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReason.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblReason.Location = New System.Drawing.Point(16, 130)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(47, 13)
        Me.lblReason.TabIndex = 0
        Me.lblReason.Text = "Reason:"
        '
        'lblVoidedBy
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblVoidedBy, False)
        Me.lblVoidedBy.AutoSize = True
        Me.lblVoidedBy.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVoidedBy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblVoidedBy.Location = New System.Drawing.Point(16, 103)
        Me.lblVoidedBy.Name = "lblVoidedBy"
        Me.lblVoidedBy.Size = New System.Drawing.Size(58, 13)
        Me.lblVoidedBy.TabIndex = 0
        Me.lblVoidedBy.Text = "Voided By:"
        '
        'lblDateVoided
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblDateVoided, False)
        Me.lblDateVoided.AutoSize = True
        Me.lblDateVoided.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateVoided.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblDateVoided.Location = New System.Drawing.Point(16, 76)
        Me.lblDateVoided.Name = "lblDateVoided"
        Me.lblDateVoided.Size = New System.Drawing.Size(69, 13)
        Me.lblDateVoided.TabIndex = 0
        Me.lblDateVoided.Text = "Date Voided:"
        '
        'lblCertificateNumber
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblCertificateNumber, False)
        Me.lblCertificateNumber.AutoSize = True
        Me.lblCertificateNumber.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCertificateNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCertificateNumber.Location = New System.Drawing.Point(16, 49)
        Me.lblCertificateNumber.Name = "lblCertificateNumber"
        Me.lblCertificateNumber.Size = New System.Drawing.Size(72, 13)
        Me.lblCertificateNumber.TabIndex = 0
        Me.lblCertificateNumber.Text = "Certificate #:"
        '
        'lblCertificateType
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblCertificateType, False)
        Me.lblCertificateType.AutoSize = True
        Me.lblCertificateType.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCertificateType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCertificateType.Location = New System.Drawing.Point(16, 22)
        Me.lblCertificateType.Name = "lblCertificateType"
        Me.lblCertificateType.Size = New System.Drawing.Size(88, 13)
        Me.lblCertificateType.TabIndex = 0
        Me.lblCertificateType.Text = "Certificate Type:"
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.CloseButton, False)
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = ImageResources.GetBitmap002()
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(447, 127)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(88, 24)
        Me.CloseButton.TabIndex = 9
        Me.CloseButton.Text = "&Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'ApplyButton
        '
        Me.ApplyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.ApplyButton, False)
        Me.ApplyButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ApplyButton.Image = ImageResources.GetBitmap004()
        Me.ApplyButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ApplyButton.Location = New System.Drawing.Point(447, 69)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(88, 24)
        Me.ApplyButton.TabIndex = 7
        Me.ApplyButton.Text = "&Apply"
        Me.ApplyButton.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.Cancel_Button, False)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = ImageResources.GetBitmap020()
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(447, 98)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(88, 24)
        Me.Cancel_Button.TabIndex = 8
        Me.Cancel_Button.Text = "&Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.OKButton, False)
        Me.OKButton.Image = ImageResources.GetBitmap003()
        Me.OKButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OKButton.Location = New System.Drawing.Point(447, 40)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(88, 24)
        Me.OKButton.TabIndex = 6
        Me.OKButton.Text = "&Save"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'VoidCertificateForm
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me, False)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "VoidCertificateForm"
        Me.Size = New System.Drawing.Size(571, 396)
        CType(Me.VoidCertificateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dtDateVoided.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDateVoided.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCertificateNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoReason.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkuVoidedBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkuCertificateType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents VoidCertificateBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ReadWriteAuthorization1 As Csla.Windows.ReadWriteAuthorization
    Friend WithEvents BindingSourceRefresh1 As Csla.Windows.BindingSourceRefresh
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCertificateNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents memoReason As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lkuVoidedBy As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lkuCertificateType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblReason As System.Windows.Forms.Label
    Friend WithEvents lblVoidedBy As System.Windows.Forms.Label
    Friend WithEvents lblDateVoided As System.Windows.Forms.Label
    Friend WithEvents lblCertificateNumber As System.Windows.Forms.Label
    Friend WithEvents lblCertificateType As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents dtDateVoided As DevExpress.XtraEditors.DateEdit

End Class
