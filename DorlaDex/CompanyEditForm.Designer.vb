Imports SolroVia.Library

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CompanyEditForm
    Inherits BaseUserControl

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.closeButton = New System.Windows.Forms.Button
        Me.applyButton = New System.Windows.Forms.Button
        Me.cancelButton = New System.Windows.Forms.Button
        Me.okButton = New System.Windows.Forms.Button
        Me.screenLabel = New System.Windows.Forms.Label
        Me.errorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.companyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.readWriteAuthorization = New Csla.Windows.ReadWriteAuthorization(Me.components)
        Me.companyNameLabel = New System.Windows.Forms.Label
        Me.contactNameLabel = New System.Windows.Forms.Label
        Me.address1Label = New System.Windows.Forms.Label
        Me.address2Label = New System.Windows.Forms.Label
        Me.cityLabel = New System.Windows.Forms.Label
        Me.stateZipcodeLabel = New System.Windows.Forms.Label
        Me.telephone1Label = New System.Windows.Forms.Label
        Me.telephone2Label = New System.Windows.Forms.Label
        Me.faxLabel = New System.Windows.Forms.Label
        Me.emailLabel = New System.Windows.Forms.Label
        Me.websiteLabel = New System.Windows.Forms.Label
        Me.drivingSchoolLicenseLabel = New System.Windows.Forms.Label
        Me.drivingSchoolLicenseExpireLabel = New System.Windows.Forms.Label
        Me.trafficSchoolLicenseLabel = New System.Windows.Forms.Label
        Me.trafficSchoolLicenseExpireLabel = New System.Windows.Forms.Label
        Me.commentsLabel = New System.Windows.Forms.Label
        Me.companyNameTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.contactNameTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.address1TextEdit = New DevExpress.XtraEditors.TextEdit
        Me.address2TextEdit = New DevExpress.XtraEditors.TextEdit
        Me.cityTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.stateTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.zipcodeTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.emailTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.drivingSchoolLicenseTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.drivingSchoolExpireDateEdit = New DevExpress.XtraEditors.DateEdit
        Me.trafficSchoolLicenseTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.trafficSchoolExpireDateEdit = New DevExpress.XtraEditors.DateEdit
        Me.commentsMemoEdit = New DevExpress.XtraEditors.MemoExEdit
        Me.telephone1TextEdit = New DevExpress.XtraEditors.TextEdit
        Me.telephone2TextEdit = New DevExpress.XtraEditors.TextEdit
        Me.faxTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.websiteTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.bindingSourceRefresh = New Csla.Windows.BindingSourceRefresh(Me.components)
        CType(Me.errorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.companyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.companyNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.contactNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.address1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.address2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cityTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stateTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zipcodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emailTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.drivingSchoolLicenseTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.drivingSchoolExpireDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.drivingSchoolExpireDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trafficSchoolLicenseTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trafficSchoolExpireDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trafficSchoolExpireDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.commentsMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.telephone1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.telephone2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.faxTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.websiteTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'closeButton
        '
        Me.closeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.readWriteAuthorization.SetApplyAuthorization(Me.closeButton, False)
        Me.closeButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.closeButton.Image = ImageResources.GetBitmap002()
        Me.closeButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.closeButton.Location = New System.Drawing.Point(637, 113)
        Me.closeButton.Name = "CloseButton"
        Me.closeButton.Size = New System.Drawing.Size(88, 24)
        Me.closeButton.TabIndex = 21
        Me.closeButton.Text = "&Close"
        Me.closeButton.UseVisualStyleBackColor = True
        '
        'applyButton
        '
        Me.applyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.readWriteAuthorization.SetApplyAuthorization(Me.applyButton, False)
        Me.applyButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.applyButton.Image = ImageResources.GetBitmap004()
        Me.applyButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.applyButton.Location = New System.Drawing.Point(637, 54)
        Me.applyButton.Name = "ApplyButton"
        Me.applyButton.Size = New System.Drawing.Size(88, 24)
        Me.applyButton.TabIndex = 19
        Me.applyButton.Text = "Apply"
        Me.applyButton.UseVisualStyleBackColor = True
        '
        'cancelButton
        '
        Me.cancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.readWriteAuthorization.SetApplyAuthorization(Me.cancelButton, False)
        Me.cancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cancelButton.Image = ImageResources.GetBitmap020()
        Me.cancelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cancelButton.Location = New System.Drawing.Point(637, 84)
        Me.cancelButton.Name = "Cancel_Button"
        Me.cancelButton.Size = New System.Drawing.Size(88, 24)
        Me.cancelButton.TabIndex = 20
        Me.cancelButton.Text = "&Cancel"
        Me.cancelButton.UseVisualStyleBackColor = True
        '
        'okButton
        '
        Me.okButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.readWriteAuthorization.SetApplyAuthorization(Me.okButton, False)
        Me.okButton.Image = ImageResources.GetBitmap003()
        Me.okButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.okButton.Location = New System.Drawing.Point(637, 21)
        Me.okButton.Name = "OKButton"
        Me.okButton.Size = New System.Drawing.Size(88, 24)
        Me.okButton.TabIndex = 18
        Me.okButton.Text = "&OK"
        Me.okButton.UseVisualStyleBackColor = True
        '
        'screenLabel
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.screenLabel, False)
        Me.screenLabel.AutoSize = True
        Me.screenLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screenLabel.Location = New System.Drawing.Point(31, 22)
        Me.screenLabel.Name = "lblScreen"
        Me.screenLabel.Size = New System.Drawing.Size(227, 23)
        Me.screenLabel.TabIndex = 0
        Me.screenLabel.Text = "Company Profile Master"
        '
        'errorProvider
        '
        Me.errorProvider.ContainerControl = Me
        Me.errorProvider.DataSource = Me.companyBindingSource
        '
        'companyBindingSource
        '
        Me.companyBindingSource.DataSource = GetType(SolroVia.Library.Company)
        '
        'bindingSourceRefresh
        '
        Me.bindingSourceRefresh.SetReadValuesOnChange(Me.companyBindingSource, True)
        '
        'companyNameLabel
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.companyNameLabel, False)
        Me.companyNameLabel.AutoSize = True
        Me.companyNameLabel.Location = New System.Drawing.Point(32, 60)
        Me.companyNameLabel.Name = "lblCompanyName"
        Me.companyNameLabel.Size = New System.Drawing.Size(85, 13)
        Me.companyNameLabel.TabIndex = 0
        Me.companyNameLabel.Text = "Company Name:"
        '
        'contactNameLabel
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.contactNameLabel, False)
        Me.contactNameLabel.AutoSize = True
        Me.contactNameLabel.Location = New System.Drawing.Point(32, 82)
        Me.contactNameLabel.Name = "lblContactName"
        Me.contactNameLabel.Size = New System.Drawing.Size(78, 13)
        Me.contactNameLabel.TabIndex = 0
        Me.contactNameLabel.Text = "Contact Name:"
        '
        'address1Label
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.address1Label, False)
        Me.address1Label.AutoSize = True
        Me.address1Label.Location = New System.Drawing.Point(32, 104)
        Me.address1Label.Name = "lblAddress1"
        Me.address1Label.Size = New System.Drawing.Size(57, 13)
        Me.address1Label.TabIndex = 0
        Me.address1Label.Text = "Telephone1:"
        '
        'address2Label
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.address2Label, False)
        Me.address2Label.AutoSize = True
        Me.address2Label.Location = New System.Drawing.Point(32, 126)
        Me.address2Label.Name = "lblAddress2"
        Me.address2Label.Size = New System.Drawing.Size(57, 13)
        Me.address2Label.TabIndex = 0
        Me.address2Label.Text = "Telephone2:"
        '
        'cityLabel
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.cityLabel, False)
        Me.cityLabel.AutoSize = True
        Me.cityLabel.Location = New System.Drawing.Point(32, 148)
        Me.cityLabel.Name = "lblCity"
        Me.cityLabel.Size = New System.Drawing.Size(27, 13)
        Me.cityLabel.TabIndex = 0
        Me.cityLabel.Text = "Fax:"
        '
        'stateZipcodeLabel
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.stateZipcodeLabel, False)
        Me.stateZipcodeLabel.AutoSize = True
        Me.stateZipcodeLabel.Location = New System.Drawing.Point(32, 170)
        Me.stateZipcodeLabel.Name = "lblStateZipcode"
        Me.stateZipcodeLabel.Size = New System.Drawing.Size(79, 13)
        Me.stateZipcodeLabel.TabIndex = 0
        Me.stateZipcodeLabel.Text = "Zipcode/Post:"
        '
        'telephone1Label
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.telephone1Label, False)
        Me.telephone1Label.AutoSize = True
        Me.telephone1Label.Location = New System.Drawing.Point(32, 214)
        Me.telephone1Label.Name = "lblTelephone1"
        Me.telephone1Label.Size = New System.Drawing.Size(70, 13)
        Me.telephone1Label.TabIndex = 0
        Me.telephone1Label.Text = "Driving School"
        '
        'telephone2Label
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.telephone2Label, False)
        Me.telephone2Label.AutoSize = True
        Me.telephone2Label.Location = New System.Drawing.Point(32, 236)
        Me.telephone2Label.Name = "lblTelephone2"
        Me.telephone2Label.Size = New System.Drawing.Size(70, 13)
        Me.telephone2Label.TabIndex = 0
        Me.telephone2Label.Text = "Traffic School"
        '
        'faxLabel
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.faxLabel, False)
        Me.faxLabel.AutoSize = True
        Me.faxLabel.Location = New System.Drawing.Point(32, 258)
        Me.faxLabel.Name = "lblFax"
        Me.faxLabel.Size = New System.Drawing.Size(27, 13)
        Me.faxLabel.TabIndex = 0
        Me.faxLabel.Text = "Tax:"
        '
        'emailLabel
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.emailLabel, False)
        Me.emailLabel.AutoSize = True
        Me.emailLabel.Location = New System.Drawing.Point(32, 280)
        Me.emailLabel.Name = "lblEmail"
        Me.emailLabel.Size = New System.Drawing.Size(35, 13)
        Me.emailLabel.TabIndex = 0
        Me.emailLabel.Text = "State:"
        '
        'websiteLabel
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.websiteLabel, False)
        Me.websiteLabel.AutoSize = True
        Me.websiteLabel.Location = New System.Drawing.Point(32, 302)
        Me.websiteLabel.Name = "lblWebsite"
        Me.websiteLabel.Size = New System.Drawing.Size(49, 13)
        Me.websiteLabel.TabIndex = 0
        Me.websiteLabel.Text = "License:"
        '
        'drivingSchoolLicenseLabel
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.drivingSchoolLicenseLabel, False)
        Me.drivingSchoolLicenseLabel.AutoSize = True
        Me.drivingSchoolLicenseLabel.Location = New System.Drawing.Point(32, 324)
        Me.drivingSchoolLicenseLabel.Name = "lblDSLicense"
        Me.drivingSchoolLicenseLabel.Size = New System.Drawing.Size(119, 13)
        Me.drivingSchoolLicenseLabel.TabIndex = 0
        Me.drivingSchoolLicenseLabel.Text = "Traffic School License No:"
        '
        'drivingSchoolLicenseExpireLabel
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.drivingSchoolLicenseExpireLabel, False)
        Me.drivingSchoolLicenseExpireLabel.AutoSize = True
        Me.drivingSchoolLicenseExpireLabel.Location = New System.Drawing.Point(32, 346)
        Me.drivingSchoolLicenseExpireLabel.Name = "lblDSLicenseExpire"
        Me.drivingSchoolLicenseExpireLabel.Size = New System.Drawing.Size(79, 13)
        Me.drivingSchoolLicenseExpireLabel.TabIndex = 0
        Me.drivingSchoolLicenseExpireLabel.Text = "LicenseExpire:"
        '
        'trafficSchoolLicenseLabel
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.trafficSchoolLicenseLabel, False)
        Me.trafficSchoolLicenseLabel.AutoSize = True
        Me.trafficSchoolLicenseLabel.Location = New System.Drawing.Point(32, 368)
        Me.trafficSchoolLicenseLabel.Name = "lblTSLicense"
        Me.trafficSchoolLicenseLabel.Size = New System.Drawing.Size(116, 13)
        Me.trafficSchoolLicenseLabel.TabIndex = 0
        Me.trafficSchoolLicenseLabel.Text = "Driving School License:"
        '
        'trafficSchoolLicenseExpireLabel
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.trafficSchoolLicenseExpireLabel, False)
        Me.trafficSchoolLicenseExpireLabel.AutoSize = True
        Me.trafficSchoolLicenseExpireLabel.Location = New System.Drawing.Point(32, 390)
        Me.trafficSchoolLicenseExpireLabel.Name = "lblTSLicenseExpire"
        Me.trafficSchoolLicenseExpireLabel.Size = New System.Drawing.Size(79, 13)
        Me.trafficSchoolLicenseExpireLabel.TabIndex = 0
        Me.trafficSchoolLicenseExpireLabel.Text = "LicenseExpire:"
        '
        'commentsLabel
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.commentsLabel, False)
        Me.commentsLabel.AutoSize = True
        Me.commentsLabel.Location = New System.Drawing.Point(32, 412)
        Me.commentsLabel.Name = "lblComments"
        Me.commentsLabel.Size = New System.Drawing.Size(59, 13)
        Me.commentsLabel.TabIndex = 0
        Me.commentsLabel.Text = "Reports To"
        '
        'companyNameTextEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.companyNameTextEdit, False)
        Me.companyNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "CompanyName", True))
        Me.companyNameTextEdit.Location = New System.Drawing.Point(159, 57)
        Me.companyNameTextEdit.Name = "txtCompanyName"
        Me.companyNameTextEdit.Size = New System.Drawing.Size(202, 20)
        Me.companyNameTextEdit.TabIndex = 1
        '
        'contactNameTextEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.contactNameTextEdit, False)
        Me.contactNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "ContactName", True))
        Me.contactNameTextEdit.Location = New System.Drawing.Point(159, 79)
        Me.contactNameTextEdit.Name = "txtContactName"
        Me.contactNameTextEdit.Size = New System.Drawing.Size(202, 20)
        Me.contactNameTextEdit.TabIndex = 2
        '
        'address1TextEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.address1TextEdit, False)
        Me.address1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "Address1", True))
        Me.address1TextEdit.Location = New System.Drawing.Point(159, 101)
        Me.address1TextEdit.Name = "txtAddress1"
        Me.address1TextEdit.Size = New System.Drawing.Size(202, 20)
        Me.address1TextEdit.TabIndex = 3
        '
        'address2TextEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.address2TextEdit, False)
        Me.address2TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "Address2", True))
        Me.address2TextEdit.Location = New System.Drawing.Point(159, 123)
        Me.address2TextEdit.Name = "txtAddress2"
        Me.address2TextEdit.Size = New System.Drawing.Size(202, 20)
        Me.address2TextEdit.TabIndex = 4
        '
        'cityTextEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.cityTextEdit, False)
        Me.cityTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "City", True))
        Me.cityTextEdit.Location = New System.Drawing.Point(159, 145)
        Me.cityTextEdit.Name = "txtCity"
        Me.cityTextEdit.Size = New System.Drawing.Size(202, 20)
        Me.cityTextEdit.TabIndex = 5
        '
        'stateTextEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.stateTextEdit, False)
        Me.stateTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "State", True))
        Me.stateTextEdit.Location = New System.Drawing.Point(159, 167)
        Me.stateTextEdit.Name = "txtState"
        Me.stateTextEdit.Size = New System.Drawing.Size(100, 20)
        Me.stateTextEdit.TabIndex = 6
        '
        'zipcodeTextEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.zipcodeTextEdit, False)
        Me.zipcodeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "Zipcode", True))
        Me.zipcodeTextEdit.Location = New System.Drawing.Point(261, 167)
        Me.zipcodeTextEdit.Name = "txtZipcode"
        Me.zipcodeTextEdit.Properties.Mask.SaveLiteral = False
        Me.zipcodeTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.zipcodeTextEdit.Size = New System.Drawing.Size(100, 20)
        Me.zipcodeTextEdit.TabIndex = 7
        '
        'emailTextEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.emailTextEdit, False)
        Me.emailTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "Email", True))
        Me.emailTextEdit.Location = New System.Drawing.Point(159, 277)
        Me.emailTextEdit.Name = "txtEmail"
        Me.emailTextEdit.Properties.Mask.EditMask = "\d{5}"
        Me.emailTextEdit.Properties.Mask.SaveLiteral = False
        Me.emailTextEdit.Size = New System.Drawing.Size(202, 20)
        Me.emailTextEdit.TabIndex = 11
        '
        'drivingSchoolLicenseTextEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.drivingSchoolLicenseTextEdit, False)
        Me.drivingSchoolLicenseTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "DrivingSchoolLicense", True))
        Me.drivingSchoolLicenseTextEdit.Location = New System.Drawing.Point(159, 321)
        Me.drivingSchoolLicenseTextEdit.Name = "txtDrivingSchoolLicense"
        Me.drivingSchoolLicenseTextEdit.Size = New System.Drawing.Size(100, 20)
        Me.drivingSchoolLicenseTextEdit.TabIndex = 13
        '
        'drivingSchoolExpireDateEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.drivingSchoolExpireDateEdit, False)
        Me.drivingSchoolExpireDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "DSExpireDate", True))
        Me.drivingSchoolExpireDateEdit.EditValue = Nothing
        Me.drivingSchoolExpireDateEdit.Location = New System.Drawing.Point(159, 343)
        Me.drivingSchoolExpireDateEdit.Name = "dtpDSExpire"
        Me.drivingSchoolExpireDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.drivingSchoolExpireDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.drivingSchoolExpireDateEdit.Size = New System.Drawing.Size(100, 20)
        Me.drivingSchoolExpireDateEdit.TabIndex = 14
        '
        'trafficSchoolLicenseTextEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.trafficSchoolLicenseTextEdit, False)
        Me.trafficSchoolLicenseTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "TrafficSchoolLicense", True))
        Me.trafficSchoolLicenseTextEdit.Location = New System.Drawing.Point(159, 365)
        Me.trafficSchoolLicenseTextEdit.Name = "txtTrafficSchoolLicense"
        Me.trafficSchoolLicenseTextEdit.Size = New System.Drawing.Size(100, 20)
        Me.trafficSchoolLicenseTextEdit.TabIndex = 15
        '
        'trafficSchoolExpireDateEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.trafficSchoolExpireDateEdit, False)
        Me.trafficSchoolExpireDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "TSExpireDate", True))
        Me.trafficSchoolExpireDateEdit.EditValue = Nothing
        Me.trafficSchoolExpireDateEdit.Location = New System.Drawing.Point(159, 387)
        Me.trafficSchoolExpireDateEdit.Name = "dtpTSExpire"
        Me.trafficSchoolExpireDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.trafficSchoolExpireDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.trafficSchoolExpireDateEdit.Size = New System.Drawing.Size(100, 20)
        Me.trafficSchoolExpireDateEdit.TabIndex = 16
        '
        'commentsMemoEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.commentsMemoEdit, False)
        Me.commentsMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "Comments", True))
        Me.commentsMemoEdit.Location = New System.Drawing.Point(158, 412)
        Me.commentsMemoEdit.Name = "memoComments"
        Me.commentsMemoEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.commentsMemoEdit.Size = New System.Drawing.Size(393, 20)
        Me.commentsMemoEdit.TabIndex = 17
        '
        'telephone1TextEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.telephone1TextEdit, False)
        Me.telephone1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "Telephone1", True))
        Me.telephone1TextEdit.EnterMoveNextControl = True
        Me.telephone1TextEdit.Location = New System.Drawing.Point(159, 211)
        Me.telephone1TextEdit.Name = "txtTelephone1"
        Me.telephone1TextEdit.Properties.Mask.EditMask = "(\+\d+)?(\s*\(?\d+\)?[\s-]?\d+[\s-]?\d+[\s]?)*"
        Me.telephone1TextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.telephone1TextEdit.Properties.Mask.SaveLiteral = False
        Me.telephone1TextEdit.Properties.Mask.ShowPlaceHolders = False
        Me.telephone1TextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.telephone1TextEdit.Properties.MaxLength = 10
        Me.telephone1TextEdit.Size = New System.Drawing.Size(111, 20)
        Me.telephone1TextEdit.TabIndex = 8
        '
        'telephone2TextEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.telephone2TextEdit, False)
        Me.telephone2TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "Telephone2", True))
        Me.telephone2TextEdit.EnterMoveNextControl = True
        Me.telephone2TextEdit.Location = New System.Drawing.Point(159, 233)
        Me.telephone2TextEdit.Name = "txtTelephone2"
        Me.telephone2TextEdit.Properties.Mask.EditMask = "(\+\d+)?(\s*\(?\d+\)?[\s-]?\d+[\s-]?\d+[\s]?)*"
        Me.telephone2TextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.telephone2TextEdit.Properties.Mask.SaveLiteral = False
        Me.telephone2TextEdit.Properties.Mask.ShowPlaceHolders = False
        Me.telephone2TextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.telephone2TextEdit.Properties.MaxLength = 10
        Me.telephone2TextEdit.Size = New System.Drawing.Size(111, 20)
        Me.telephone2TextEdit.TabIndex = 9
        '
        'faxTextEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.faxTextEdit, False)
        Me.faxTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "Fax", True))
        Me.faxTextEdit.EnterMoveNextControl = True
        Me.faxTextEdit.Location = New System.Drawing.Point(159, 255)
        Me.faxTextEdit.Name = "txtFax"
        Me.faxTextEdit.Properties.Mask.EditMask = "(\+\d+)?(\s*\(?\d+\)?[\s-]?\d+[\s-]?\d+[\s]?)*"
        Me.faxTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.faxTextEdit.Properties.Mask.SaveLiteral = False
        Me.faxTextEdit.Properties.Mask.ShowPlaceHolders = False
        Me.faxTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.faxTextEdit.Properties.MaxLength = 10
        Me.faxTextEdit.Size = New System.Drawing.Size(111, 20)
        Me.faxTextEdit.TabIndex = 10
        '
        'websiteTextEdit
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me.websiteTextEdit, False)
        Me.websiteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.companyBindingSource, "Website", True))
        Me.websiteTextEdit.Location = New System.Drawing.Point(159, 299)
        Me.websiteTextEdit.Name = "txtWebsite"
        Me.websiteTextEdit.Size = New System.Drawing.Size(202, 20)
        Me.websiteTextEdit.TabIndex = 12
        '
        'CompanyEditForm
        '
        Me.readWriteAuthorization.SetApplyAuthorization(Me, False)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.websiteTextEdit)
        Me.Controls.Add(Me.faxTextEdit)
        Me.Controls.Add(Me.telephone2TextEdit)
        Me.Controls.Add(Me.telephone1TextEdit)
        Me.Controls.Add(Me.commentsMemoEdit)
        Me.Controls.Add(Me.trafficSchoolExpireDateEdit)
        Me.Controls.Add(Me.trafficSchoolLicenseTextEdit)
        Me.Controls.Add(Me.drivingSchoolExpireDateEdit)
        Me.Controls.Add(Me.drivingSchoolLicenseTextEdit)
        Me.Controls.Add(Me.emailTextEdit)
        Me.Controls.Add(Me.zipcodeTextEdit)
        Me.Controls.Add(Me.stateTextEdit)
        Me.Controls.Add(Me.cityTextEdit)
        Me.Controls.Add(Me.address2TextEdit)
        Me.Controls.Add(Me.address1TextEdit)
        Me.Controls.Add(Me.contactNameTextEdit)
        Me.Controls.Add(Me.companyNameTextEdit)
        Me.Controls.Add(Me.websiteLabel)
        Me.Controls.Add(Me.drivingSchoolLicenseLabel)
        Me.Controls.Add(Me.drivingSchoolLicenseExpireLabel)
        Me.Controls.Add(Me.trafficSchoolLicenseLabel)
        Me.Controls.Add(Me.trafficSchoolLicenseExpireLabel)
        Me.Controls.Add(Me.commentsLabel)
        Me.Controls.Add(Me.stateZipcodeLabel)
        Me.Controls.Add(Me.telephone1Label)
        Me.Controls.Add(Me.telephone2Label)
        Me.Controls.Add(Me.faxLabel)
        Me.Controls.Add(Me.emailLabel)
        Me.Controls.Add(Me.address2Label)
        Me.Controls.Add(Me.cityLabel)
        Me.Controls.Add(Me.contactNameLabel)
        Me.Controls.Add(Me.address1Label)
        Me.Controls.Add(Me.companyNameLabel)
        Me.Controls.Add(Me.screenLabel)
        Me.Controls.Add(Me.closeButton)
        Me.Controls.Add(Me.applyButton)
        Me.Controls.Add(Me.cancelButton)
        Me.Controls.Add(Me.okButton)
        Me.Name = "CompanyProfile"
        Me.Size = New System.Drawing.Size(738, 473)
        CType(Me.errorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.companyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.companyNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.contactNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.address1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.address2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cityTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stateTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zipcodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.drivingSchoolLicenseTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.drivingSchoolExpireDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.drivingSchoolExpireDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trafficSchoolLicenseTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trafficSchoolExpireDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trafficSchoolExpireDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.commentsMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.telephone1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.telephone2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.faxTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.websiteTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents closeButton As System.Windows.Forms.Button
    Friend WithEvents applyButton As System.Windows.Forms.Button
    Friend WithEvents cancelButton As System.Windows.Forms.Button
    Friend WithEvents okButton As System.Windows.Forms.Button
    Friend WithEvents screenLabel As System.Windows.Forms.Label
    Friend WithEvents readWriteAuthorization As Global.Csla.Windows.ReadWriteAuthorization
    Friend WithEvents errorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents bindingSourceRefresh As Global.Csla.Windows.BindingSourceRefresh
    Friend WithEvents companyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents websiteLabel As System.Windows.Forms.Label
    Friend WithEvents drivingSchoolLicenseLabel As System.Windows.Forms.Label
    Friend WithEvents drivingSchoolLicenseExpireLabel As System.Windows.Forms.Label
    Friend WithEvents trafficSchoolLicenseLabel As System.Windows.Forms.Label
    Friend WithEvents trafficSchoolLicenseExpireLabel As System.Windows.Forms.Label
    Friend WithEvents commentsLabel As System.Windows.Forms.Label
    Friend WithEvents stateZipcodeLabel As System.Windows.Forms.Label
    Friend WithEvents telephone1Label As System.Windows.Forms.Label
    Friend WithEvents telephone2Label As System.Windows.Forms.Label
    Friend WithEvents faxLabel As System.Windows.Forms.Label
    Friend WithEvents emailLabel As System.Windows.Forms.Label
    Friend WithEvents address2Label As System.Windows.Forms.Label
    Friend WithEvents cityLabel As System.Windows.Forms.Label
    Friend WithEvents contactNameLabel As System.Windows.Forms.Label
    Friend WithEvents address1Label As System.Windows.Forms.Label
    Friend WithEvents companyNameLabel As System.Windows.Forms.Label
    Friend WithEvents stateTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cityTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents address2TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents address1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents contactNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents companyNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents emailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents zipcodeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents commentsMemoEdit As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents trafficSchoolExpireDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents trafficSchoolLicenseTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents drivingSchoolExpireDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents drivingSchoolLicenseTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents faxTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents telephone2TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents telephone1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents websiteTextEdit As DevExpress.XtraEditors.TextEdit
End Class
