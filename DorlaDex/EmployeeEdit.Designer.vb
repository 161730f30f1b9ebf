<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmployeeEdit
    Inherits BaseUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Refresher = New Csla.Windows.BindingSourceRefresh(Me.components)
        Me.EmployeeSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Authorization = New Csla.Windows.ReadWriteAuthorization(Me.components)
        Me.EmergencyGroup = New System.Windows.Forms.GroupBox
        Me.EmergencyPhoneBox = New DevExpress.XtraEditors.TextEdit
        Me.EmergencyContactBox = New DevExpress.XtraEditors.TextEdit
        Me.NotesLabel = New System.Windows.Forms.Label
        Me.NotesEdit = New DevExpress.XtraEditors.MemoExEdit
        Me.EmergencyPhoneLabel = New System.Windows.Forms.Label
        Me.EmergencyContactLabel = New System.Windows.Forms.Label
        Me.PhoneGroup = New System.Windows.Forms.GroupBox
        Me.EmailBox = New DevExpress.XtraEditors.TextEdit
        Me.CellPhoneBox = New DevExpress.XtraEditors.TextEdit
        Me.OtherPhoneBox = New DevExpress.XtraEditors.TextEdit
        Me.HomePhoneBox = New DevExpress.XtraEditors.TextEdit
        Me.EmailLabel = New System.Windows.Forms.Label
        Me.CellPhoneLabel = New System.Windows.Forms.Label
        Me.OtherPhoneLabel = New System.Windows.Forms.Label
        Me.HomePhoneLabel = New System.Windows.Forms.Label
        Me.IdentityGroup = New System.Windows.Forms.GroupBox
        Me.LastNameLabel = New System.Windows.Forms.Label
        Me.MiddleNameLabel = New System.Windows.Forms.Label
        Me.FirstNameLabel = New System.Windows.Forms.Label
        Me.LastNameBox = New DevExpress.XtraEditors.TextEdit
        Me.MiddleNameBox = New DevExpress.XtraEditors.TextEdit
        Me.FirstNameBox = New DevExpress.XtraEditors.TextEdit
        Me.StateBox = New DevExpress.XtraEditors.TextEdit
        Me.ZipcodeBox = New DevExpress.XtraEditors.TextEdit
        Me.CityBox = New DevExpress.XtraEditors.TextEdit
        Me.Address2Box = New DevExpress.XtraEditors.TextEdit
        Me.Address1Box = New DevExpress.XtraEditors.TextEdit
        Me.StateZipLabel = New System.Windows.Forms.Label
        Me.CityLabel = New System.Windows.Forms.Label
        Me.StreetLabel = New System.Windows.Forms.Label
        Me.LicenseGroup = New System.Windows.Forms.GroupBox
        Me.DriverLicenseBox = New DevExpress.XtraEditors.TextEdit
        Me.SsnBox = New DevExpress.XtraEditors.TextEdit
        Me.BirthDateBox = New DevExpress.XtraEditors.DateEdit
        Me.BirthDateLabel = New System.Windows.Forms.Label
        Me.DriverLicenseLabel = New System.Windows.Forms.Label
        Me.SsnLabel = New System.Windows.Forms.Label
        Me.DatesGroup = New System.Windows.Forms.GroupBox
        Me.EmployeeTypeList = New DevExpress.XtraEditors.LookUpEdit
        Me.EmployeeStatusList = New DevExpress.XtraEditors.LookUpEdit
        Me.LeftDateBox = New DevExpress.XtraEditors.DateEdit
        Me.DateLeftLabel = New System.Windows.Forms.Label
        Me.HiredDateBox = New DevExpress.XtraEditors.DateEdit
        Me.DateHiredLabel = New System.Windows.Forms.Label
        Me.EmployeeTypeLabel = New System.Windows.Forms.Label
        Me.EmployeeStatusLabel = New System.Windows.Forms.Label
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.CloseButton = New System.Windows.Forms.Button
        Me.ApplyButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.OkButton = New System.Windows.Forms.Button
        Me.ErrorNotifier = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.EmployeeSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EmergencyGroup.SuspendLayout()
        CType(Me.EmergencyPhoneBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmergencyContactBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PhoneGroup.SuspendLayout()
        CType(Me.EmailBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CellPhoneBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OtherPhoneBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HomePhoneBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IdentityGroup.SuspendLayout()
        CType(Me.LastNameBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MiddleNameBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstNameBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZipcodeBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Address2Box.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Address1Box.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LicenseGroup.SuspendLayout()
        CType(Me.DriverLicenseBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SsnBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BirthDateBox.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BirthDateBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DatesGroup.SuspendLayout()
        CType(Me.EmployeeTypeList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeStatusList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftDateBox.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftDateBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HiredDateBox.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HiredDateBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorNotifier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EmployeeSource
        '
        Me.EmployeeSource.DataSource = GetType(SolroVia.Library.Employee)
        Me.Refresher.SetReadValuesOnChange(Me.EmployeeSource, True)
        '
        'EmergencyGroup
        '
        Me.Authorization.SetApplyAuthorization(Me.EmergencyGroup, False)
        Me.EmergencyGroup.Controls.Add(Me.EmergencyPhoneBox)
        Me.EmergencyGroup.Controls.Add(Me.EmergencyContactBox)
        Me.EmergencyGroup.Controls.Add(Me.NotesLabel)
        Me.EmergencyGroup.Controls.Add(Me.NotesEdit)
        Me.EmergencyGroup.Controls.Add(Me.EmergencyPhoneLabel)
        Me.EmergencyGroup.Controls.Add(Me.EmergencyContactLabel)
        Me.EmergencyGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmergencyGroup.Location = New System.Drawing.Point(366, 158)
        Me.EmergencyGroup.Name = "GroupBox1"
        Me.EmergencyGroup.Size = New System.Drawing.Size(329, 105)
        Me.EmergencyGroup.TabIndex = 3
        Me.EmergencyGroup.TabStop = False
        Me.EmergencyGroup.Text = "Emergency"
        '
        'EmergencyPhoneBox
        '
        Me.Authorization.SetApplyAuthorization(Me.EmergencyPhoneBox, False)
        Me.EmergencyPhoneBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "EmergencyTelephone", True))
        Me.EmergencyPhoneBox.Location = New System.Drawing.Point(128, 43)
        Me.EmergencyPhoneBox.Name = "txtEmergencyPhone"
        Me.EmergencyPhoneBox.Properties.Mask.EditMask = "(000) 000-0000"
        Me.EmergencyPhoneBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.EmergencyPhoneBox.Properties.Mask.SaveLiteral = False
        Me.EmergencyPhoneBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EmergencyPhoneBox.Size = New System.Drawing.Size(153, 20)
        Me.EmergencyPhoneBox.TabIndex = 2
        '
        'EmergencyContactBox
        '
        Me.Authorization.SetApplyAuthorization(Me.EmergencyContactBox, False)
        Me.EmergencyContactBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "EmergencyContact", True))
        Me.EmergencyContactBox.Location = New System.Drawing.Point(128, 18)
        Me.EmergencyContactBox.Name = "txtEmergencyContact"
        Me.EmergencyContactBox.Size = New System.Drawing.Size(153, 20)
        Me.EmergencyContactBox.TabIndex = 1
        '
        'NotesLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.NotesLabel, False)
        Me.NotesLabel.AutoSize = True
        Me.NotesLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotesLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.NotesLabel.Location = New System.Drawing.Point(15, 75)
        Me.NotesLabel.Name = "lblNotes"
        Me.NotesLabel.Size = New System.Drawing.Size(39, 13)
        Me.NotesLabel.TabIndex = 171
        Me.NotesLabel.Text = "Notes:"
        '
        'NotesEdit
        '
        Me.Authorization.SetApplyAuthorization(Me.NotesEdit, False)
        Me.NotesEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "Notes", True))
        Me.NotesEdit.Location = New System.Drawing.Point(128, 68)
        Me.NotesEdit.Name = "mdtNotes"
        Me.NotesEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NotesEdit.Size = New System.Drawing.Size(153, 20)
        Me.NotesEdit.TabIndex = 3
        '
        'EmergencyPhoneLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.EmergencyPhoneLabel, False)
        Me.EmergencyPhoneLabel.AutoSize = True
        Me.EmergencyPhoneLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmergencyPhoneLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.EmergencyPhoneLabel.Location = New System.Drawing.Point(15, 50)
        Me.EmergencyPhoneLabel.Name = "lblEmergencyPhone"
        Me.EmergencyPhoneLabel.Size = New System.Drawing.Size(41, 13)
        Me.EmergencyPhoneLabel.TabIndex = 169
        Me.EmergencyPhoneLabel.Text = "Phone:"
        '
        'EmergencyContactLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.EmergencyContactLabel, False)
        Me.EmergencyContactLabel.AutoSize = True
        Me.EmergencyContactLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmergencyContactLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.EmergencyContactLabel.Location = New System.Drawing.Point(15, 25)
        Me.EmergencyContactLabel.Name = "lblEmergencyContact"
        Me.EmergencyContactLabel.Size = New System.Drawing.Size(49, 13)
        Me.EmergencyContactLabel.TabIndex = 168
        Me.EmergencyContactLabel.Text = "Contact:"
        '
        'PhoneGroup
        '
        Me.Authorization.SetApplyAuthorization(Me.PhoneGroup, False)
        Me.PhoneGroup.Controls.Add(Me.EmailBox)
        Me.PhoneGroup.Controls.Add(Me.CellPhoneBox)
        Me.PhoneGroup.Controls.Add(Me.OtherPhoneBox)
        Me.PhoneGroup.Controls.Add(Me.HomePhoneBox)
        Me.PhoneGroup.Controls.Add(Me.EmailLabel)
        Me.PhoneGroup.Controls.Add(Me.CellPhoneLabel)
        Me.PhoneGroup.Controls.Add(Me.OtherPhoneLabel)
        Me.PhoneGroup.Controls.Add(Me.HomePhoneLabel)
        Me.PhoneGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhoneGroup.Location = New System.Drawing.Point(31, 269)
        Me.PhoneGroup.Name = "GroupBox2"
        Me.PhoneGroup.Size = New System.Drawing.Size(329, 127)
        Me.PhoneGroup.TabIndex = 4
        Me.PhoneGroup.TabStop = False
        Me.PhoneGroup.Text = "Phone Numbers"
        '
        'EmailBox
        '
        Me.Authorization.SetApplyAuthorization(Me.EmailBox, False)
        Me.EmailBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "Email", True))
        Me.EmailBox.Location = New System.Drawing.Point(130, 97)
        Me.EmailBox.Name = "txtEmail"
        Me.EmailBox.Properties.Mask.SaveLiteral = False
        Me.EmailBox.Properties.Mask.ShowPlaceHolders = False
        Me.EmailBox.Size = New System.Drawing.Size(153, 20)
        Me.EmailBox.TabIndex = 4
        '
        'CellPhoneBox
        '
        Me.Authorization.SetApplyAuthorization(Me.CellPhoneBox, False)
        Me.CellPhoneBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "CellPhone", True))
        Me.CellPhoneBox.Location = New System.Drawing.Point(129, 71)
        Me.CellPhoneBox.Name = "txtCellPhone"
        Me.CellPhoneBox.Properties.Mask.EditMask = "(000) 000-0000"
        Me.CellPhoneBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.CellPhoneBox.Properties.Mask.SaveLiteral = False
        Me.CellPhoneBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CellPhoneBox.Size = New System.Drawing.Size(154, 20)
        Me.CellPhoneBox.TabIndex = 3
        '
        'OtherPhoneBox
        '
        Me.Authorization.SetApplyAuthorization(Me.OtherPhoneBox, False)
        Me.OtherPhoneBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "OtherPhone", True))
        Me.OtherPhoneBox.Location = New System.Drawing.Point(129, 45)
        Me.OtherPhoneBox.Name = "txtOtherPhone"
        Me.OtherPhoneBox.Properties.Mask.EditMask = "(000) 000-0000"
        Me.OtherPhoneBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.OtherPhoneBox.Properties.Mask.SaveLiteral = False
        Me.OtherPhoneBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.OtherPhoneBox.Size = New System.Drawing.Size(154, 20)
        Me.OtherPhoneBox.TabIndex = 2
        '
        'HomePhoneBox
        '
        Me.Authorization.SetApplyAuthorization(Me.HomePhoneBox, False)
        Me.HomePhoneBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "HomePhone", True))
        Me.HomePhoneBox.Location = New System.Drawing.Point(129, 20)
        Me.HomePhoneBox.Name = "txtHomePhone"
        Me.HomePhoneBox.Properties.Mask.EditMask = "(000) 000-0000"
        Me.HomePhoneBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.HomePhoneBox.Properties.Mask.SaveLiteral = False
        Me.HomePhoneBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.HomePhoneBox.Size = New System.Drawing.Size(154, 20)
        Me.HomePhoneBox.TabIndex = 1
        '
        'EmailLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.EmailLabel, False)
        Me.EmailLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.EmailLabel.Location = New System.Drawing.Point(26, 100)
        Me.EmailLabel.Name = "lblEmail"
        Me.EmailLabel.Size = New System.Drawing.Size(35, 13)
        Me.EmailLabel.TabIndex = 169
        Me.EmailLabel.Text = "Email Address:"
        '
        'CellPhoneLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.CellPhoneLabel, False)
        Me.CellPhoneLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CellPhoneLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CellPhoneLabel.Location = New System.Drawing.Point(26, 74)
        Me.CellPhoneLabel.Name = "lblCellPhone"
        Me.CellPhoneLabel.Size = New System.Drawing.Size(61, 13)
        Me.CellPhoneLabel.TabIndex = 168
        Me.CellPhoneLabel.Text = "Cell Phone:"
        '
        'OtherPhoneLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.OtherPhoneLabel, False)
        Me.OtherPhoneLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OtherPhoneLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OtherPhoneLabel.Location = New System.Drawing.Point(26, 48)
        Me.OtherPhoneLabel.Name = "lblOtherPhone"
        Me.OtherPhoneLabel.Size = New System.Drawing.Size(70, 13)
        Me.OtherPhoneLabel.TabIndex = 167
        Me.OtherPhoneLabel.Text = "Other:"
        '
        'HomePhoneLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.HomePhoneLabel, False)
        Me.HomePhoneLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HomePhoneLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HomePhoneLabel.Location = New System.Drawing.Point(26, 23)
        Me.HomePhoneLabel.Name = "lblHomePhone"
        Me.HomePhoneLabel.Size = New System.Drawing.Size(72, 13)
        Me.HomePhoneLabel.TabIndex = 166
        Me.HomePhoneLabel.Text = "Home Phone:"
        '
        'IdentityGroup
        '
        Me.Authorization.SetApplyAuthorization(Me.IdentityGroup, False)
        Me.IdentityGroup.Controls.Add(Me.LastNameLabel)
        Me.IdentityGroup.Controls.Add(Me.MiddleNameLabel)
        Me.IdentityGroup.Controls.Add(Me.FirstNameLabel)
        Me.IdentityGroup.Controls.Add(Me.LastNameBox)
        Me.IdentityGroup.Controls.Add(Me.MiddleNameBox)
        Me.IdentityGroup.Controls.Add(Me.FirstNameBox)
        Me.IdentityGroup.Controls.Add(Me.StateBox)
        Me.IdentityGroup.Controls.Add(Me.ZipcodeBox)
        Me.IdentityGroup.Controls.Add(Me.CityBox)
        Me.IdentityGroup.Controls.Add(Me.Address2Box)
        Me.IdentityGroup.Controls.Add(Me.Address1Box)
        Me.IdentityGroup.Controls.Add(Me.StateZipLabel)
        Me.IdentityGroup.Controls.Add(Me.CityLabel)
        Me.IdentityGroup.Controls.Add(Me.StreetLabel)
        Me.IdentityGroup.Location = New System.Drawing.Point(31, 45)
        Me.IdentityGroup.Name = "GroupBox3"
        Me.IdentityGroup.Size = New System.Drawing.Size(329, 218)
        Me.IdentityGroup.TabIndex = 1
        Me.IdentityGroup.TabStop = False
        Me.IdentityGroup.Text = "Status"
        '
        'LastNameLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.LastNameLabel, False)
        Me.LastNameLabel.AutoSize = True
        Me.LastNameLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastNameLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LastNameLabel.Location = New System.Drawing.Point(26, 71)
        Me.LastNameLabel.Name = "lblLastName"
        Me.LastNameLabel.Size = New System.Drawing.Size(61, 13)
        Me.LastNameLabel.TabIndex = 254
        Me.LastNameLabel.Text = "Last name:"
        '
        'MiddleNameLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.MiddleNameLabel, False)
        Me.MiddleNameLabel.AutoSize = True
        Me.MiddleNameLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MiddleNameLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MiddleNameLabel.Location = New System.Drawing.Point(26, 46)
        Me.MiddleNameLabel.Name = "lblMiddleName"
        Me.MiddleNameLabel.Size = New System.Drawing.Size(71, 13)
        Me.MiddleNameLabel.TabIndex = 253
        Me.MiddleNameLabel.Text = "Middle name:"
        '
        'FirstNameLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.FirstNameLabel, False)
        Me.FirstNameLabel.AutoSize = True
        Me.FirstNameLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstNameLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FirstNameLabel.Location = New System.Drawing.Point(26, 21)
        Me.FirstNameLabel.Name = "lblFirstName"
        Me.FirstNameLabel.Size = New System.Drawing.Size(62, 13)
        Me.FirstNameLabel.TabIndex = 252
        Me.FirstNameLabel.Text = "First name:"
        '
        'LastNameBox
        '
        Me.Authorization.SetApplyAuthorization(Me.LastNameBox, False)
        Me.LastNameBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "LastName", True))
        Me.LastNameBox.Location = New System.Drawing.Point(129, 68)
        Me.LastNameBox.Name = "txtLastName"
        Me.LastNameBox.Size = New System.Drawing.Size(154, 20)
        Me.LastNameBox.TabIndex = 2
        '
        'MiddleNameBox
        '
        Me.Authorization.SetApplyAuthorization(Me.MiddleNameBox, False)
        Me.MiddleNameBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "MiddleName", True))
        Me.MiddleNameBox.Location = New System.Drawing.Point(129, 43)
        Me.MiddleNameBox.Name = "txtMiddleName"
        Me.MiddleNameBox.Size = New System.Drawing.Size(22, 20)
        Me.MiddleNameBox.TabIndex = 1
        '
        'FirstNameBox
        '
        Me.Authorization.SetApplyAuthorization(Me.FirstNameBox, False)
        Me.FirstNameBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "FirstName", True))
        Me.FirstNameBox.Location = New System.Drawing.Point(129, 18)
        Me.FirstNameBox.Name = "txtFirstName"
        Me.FirstNameBox.Size = New System.Drawing.Size(154, 20)
        Me.FirstNameBox.TabIndex = 0
        '
        'StateBox
        '
        Me.Authorization.SetApplyAuthorization(Me.StateBox, False)
        Me.StateBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "State", True))
        Me.StateBox.Location = New System.Drawing.Point(129, 178)
        Me.StateBox.Name = "txtState"
        Me.StateBox.Size = New System.Drawing.Size(70, 20)
        Me.StateBox.TabIndex = 6
        '
        'ZipcodeBox
        '
        Me.Authorization.SetApplyAuthorization(Me.ZipcodeBox, False)
        Me.ZipcodeBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "Zipcode", True))
        Me.ZipcodeBox.Location = New System.Drawing.Point(202, 178)
        Me.ZipcodeBox.Name = "txtZipcode"
        Me.ZipcodeBox.Properties.Mask.SaveLiteral = False
        Me.ZipcodeBox.Properties.Mask.ShowPlaceHolders = False
        Me.ZipcodeBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ZipcodeBox.Properties.MaxLength = 10
        Me.ZipcodeBox.Size = New System.Drawing.Size(81, 20)
        Me.ZipcodeBox.TabIndex = 7
        '
        'CityBox
        '
        Me.Authorization.SetApplyAuthorization(Me.CityBox, False)
        Me.CityBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "City", True))
        Me.CityBox.Location = New System.Drawing.Point(129, 154)
        Me.CityBox.Name = "txtCity"
        Me.CityBox.Size = New System.Drawing.Size(154, 20)
        Me.CityBox.TabIndex = 5
        '
        'Address2Box
        '
        Me.Authorization.SetApplyAuthorization(Me.Address2Box, False)
        Me.Address2Box.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "Address2", True))
        Me.Address2Box.Location = New System.Drawing.Point(129, 130)
        Me.Address2Box.Name = "txtAddress2"
        Me.Address2Box.Size = New System.Drawing.Size(154, 20)
        Me.Address2Box.TabIndex = 4
        '
        'Address1Box
        '
        Me.Authorization.SetApplyAuthorization(Me.Address1Box, False)
        Me.Address1Box.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "Address1", True))
        Me.Address1Box.Location = New System.Drawing.Point(129, 106)
        Me.Address1Box.Name = "txtAddress1"
        Me.Address1Box.Size = New System.Drawing.Size(154, 20)
        Me.Address1Box.TabIndex = 3
        '
        'StateZipLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.StateZipLabel, False)
        Me.StateZipLabel.AutoSize = True
        Me.StateZipLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StateZipLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StateZipLabel.Location = New System.Drawing.Point(26, 181)
        Me.StateZipLabel.Name = "lblStateZipcode"
        Me.StateZipLabel.Size = New System.Drawing.Size(55, 13)
        Me.StateZipLabel.TabIndex = 251
        Me.StateZipLabel.Text = "State/Zip:"
        '
        'CityLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.CityLabel, False)
        Me.CityLabel.AutoSize = True
        Me.CityLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CityLabel.Location = New System.Drawing.Point(26, 157)
        Me.CityLabel.Name = "lblCity"
        Me.CityLabel.Size = New System.Drawing.Size(30, 13)
        Me.CityLabel.TabIndex = 250
        Me.CityLabel.Text = "City:"
        '
        'StreetLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.StreetLabel, False)
        Me.StreetLabel.AutoSize = True
        Me.StreetLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StreetLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StreetLabel.Location = New System.Drawing.Point(26, 109)
        Me.StreetLabel.Name = "lblStreet"
        Me.StreetLabel.Size = New System.Drawing.Size(41, 13)
        Me.StreetLabel.TabIndex = 249
        Me.StreetLabel.Text = "Street:"
        '
        'LicenseGroup
        '
        Me.Authorization.SetApplyAuthorization(Me.LicenseGroup, False)
        Me.LicenseGroup.Controls.Add(Me.DriverLicenseBox)
        Me.LicenseGroup.Controls.Add(Me.SsnBox)
        Me.LicenseGroup.Controls.Add(Me.BirthDateBox)
        Me.LicenseGroup.Controls.Add(Me.BirthDateLabel)
        Me.LicenseGroup.Controls.Add(Me.DriverLicenseLabel)
        Me.LicenseGroup.Controls.Add(Me.SsnLabel)
        Me.LicenseGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicenseGroup.Location = New System.Drawing.Point(366, 45)
        Me.LicenseGroup.Name = "GroupBox4"
        Me.LicenseGroup.Size = New System.Drawing.Size(329, 109)
        Me.LicenseGroup.TabIndex = 2
        Me.LicenseGroup.TabStop = False
        Me.LicenseGroup.Text = "Personal"
        '
        'DriverLicenseBox
        '
        Me.Authorization.SetApplyAuthorization(Me.DriverLicenseBox, False)
        Me.DriverLicenseBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "DriverLicense", True))
        Me.DriverLicenseBox.Location = New System.Drawing.Point(128, 46)
        Me.DriverLicenseBox.Name = "txtDriverLicense"
        Me.DriverLicenseBox.Size = New System.Drawing.Size(121, 20)
        Me.DriverLicenseBox.TabIndex = 2
        '
        'SsnBox
        '
        Me.Authorization.SetApplyAuthorization(Me.SsnBox, False)
        Me.SsnBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "SSN", True))
        Me.SsnBox.Location = New System.Drawing.Point(128, 20)
        Me.SsnBox.Name = "txtSSN"
        Me.SsnBox.Properties.Mask.EditMask = "000-00-0000"
        Me.SsnBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.SsnBox.Properties.Mask.SaveLiteral = False
        Me.SsnBox.Properties.Mask.ShowPlaceHolders = False
        Me.SsnBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SsnBox.Size = New System.Drawing.Size(121, 20)
        Me.SsnBox.TabIndex = 1
        '
        'BirthDateBox
        '
        Me.Authorization.SetApplyAuthorization(Me.BirthDateBox, False)
        Me.BirthDateBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "DOB", True))
        Me.BirthDateBox.EditValue = Nothing
        Me.BirthDateBox.Location = New System.Drawing.Point(128, 72)
        Me.BirthDateBox.Name = "dtDOB"
        Me.BirthDateBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BirthDateBox.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BirthDateBox.Size = New System.Drawing.Size(121, 20)
        Me.BirthDateBox.TabIndex = 3
        '
        'BirthDateLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.BirthDateLabel, False)
        Me.BirthDateLabel.AutoSize = True
        Me.BirthDateLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BirthDateLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BirthDateLabel.Location = New System.Drawing.Point(14, 75)
        Me.BirthDateLabel.Name = "lblDOB"
        Me.BirthDateLabel.Size = New System.Drawing.Size(32, 13)
        Me.BirthDateLabel.TabIndex = 172
        Me.BirthDateLabel.Text = "Date of Birth:"
        '
        'DriverLicenseLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.DriverLicenseLabel, False)
        Me.DriverLicenseLabel.AutoSize = True
        Me.DriverLicenseLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DriverLicenseLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DriverLicenseLabel.Location = New System.Drawing.Point(14, 49)
        Me.DriverLicenseLabel.Name = "lblDriverLicense"
        Me.DriverLicenseLabel.Size = New System.Drawing.Size(78, 13)
        Me.DriverLicenseLabel.TabIndex = 171
        Me.DriverLicenseLabel.Text = "Drive License #:"
        '
        'SsnLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.SsnLabel, False)
        Me.SsnLabel.AutoSize = True
        Me.SsnLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SsnLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SsnLabel.Location = New System.Drawing.Point(14, 23)
        Me.SsnLabel.Name = "lblSSN"
        Me.SsnLabel.Size = New System.Drawing.Size(30, 13)
        Me.SsnLabel.TabIndex = 170
        Me.SsnLabel.Text = "Social Security #:"
        '
        'DatesGroup
        '
        Me.Authorization.SetApplyAuthorization(Me.DatesGroup, False)
        Me.DatesGroup.Controls.Add(Me.EmployeeTypeList)
        Me.DatesGroup.Controls.Add(Me.EmployeeStatusList)
        Me.DatesGroup.Controls.Add(Me.LeftDateBox)
        Me.DatesGroup.Controls.Add(Me.DateLeftLabel)
        Me.DatesGroup.Controls.Add(Me.HiredDateBox)
        Me.DatesGroup.Controls.Add(Me.DateHiredLabel)
        Me.DatesGroup.Controls.Add(Me.EmployeeTypeLabel)
        Me.DatesGroup.Controls.Add(Me.EmployeeStatusLabel)
        Me.DatesGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatesGroup.Location = New System.Drawing.Point(366, 269)
        Me.DatesGroup.Name = "GroupBox5"
        Me.DatesGroup.Size = New System.Drawing.Size(329, 127)
        Me.DatesGroup.TabIndex = 5
        Me.DatesGroup.TabStop = False
        Me.DatesGroup.Text = "Status"
        '
        'EmployeeTypeList
        '
        Me.Authorization.SetApplyAuthorization(Me.EmployeeTypeList, False)
        Me.EmployeeTypeList.Location = New System.Drawing.Point(128, 41)
        Me.EmployeeTypeList.Name = "lkuEmployeeType"
        Me.EmployeeTypeList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EmployeeTypeList.Size = New System.Drawing.Size(121, 20)
        Me.EmployeeTypeList.TabIndex = 2
        '
        'EmployeeStatusList
        '
        Me.Authorization.SetApplyAuthorization(Me.EmployeeStatusList, False)
        Me.EmployeeStatusList.Location = New System.Drawing.Point(128, 15)
        Me.EmployeeStatusList.Name = "lkuEmployeeStatus"
        Me.EmployeeStatusList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EmployeeStatusList.Size = New System.Drawing.Size(121, 20)
        Me.EmployeeStatusList.TabIndex = 1
        '
        'LeftDateBox
        '
        Me.Authorization.SetApplyAuthorization(Me.LeftDateBox, False)
        Me.LeftDateBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "DateLeft", True))
        Me.LeftDateBox.EditValue = Nothing
        Me.LeftDateBox.Location = New System.Drawing.Point(128, 98)
        Me.LeftDateBox.Name = "dtLeft"
        Me.LeftDateBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LeftDateBox.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.LeftDateBox.Size = New System.Drawing.Size(121, 20)
        Me.LeftDateBox.TabIndex = 4
        '
        'DateLeftLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.DateLeftLabel, False)
        Me.DateLeftLabel.AutoSize = True
        Me.DateLeftLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateLeftLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DateLeftLabel.Location = New System.Drawing.Point(13, 102)
        Me.DateLeftLabel.Name = "lblDateLeft"
        Me.DateLeftLabel.Size = New System.Drawing.Size(56, 13)
        Me.DateLeftLabel.TabIndex = 165
        Me.DateLeftLabel.Text = "Left:"
        '
        'HiredDateBox
        '
        Me.Authorization.SetApplyAuthorization(Me.HiredDateBox, False)
        Me.HiredDateBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EmployeeSource, "DateHired", True))
        Me.HiredDateBox.EditValue = Nothing
        Me.HiredDateBox.Location = New System.Drawing.Point(128, 71)
        Me.HiredDateBox.Name = "dtHired"
        Me.HiredDateBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HiredDateBox.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.HiredDateBox.Size = New System.Drawing.Size(121, 20)
        Me.HiredDateBox.TabIndex = 3
        '
        'DateHiredLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.DateHiredLabel, False)
        Me.DateHiredLabel.AutoSize = True
        Me.DateHiredLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateHiredLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DateHiredLabel.Location = New System.Drawing.Point(13, 74)
        Me.DateHiredLabel.Name = "lblDateHired"
        Me.DateHiredLabel.Size = New System.Drawing.Size(62, 13)
        Me.DateHiredLabel.TabIndex = 163
        Me.DateHiredLabel.Text = "Date of Hired:"
        '
        'EmployeeTypeLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.EmployeeTypeLabel, False)
        Me.EmployeeTypeLabel.AutoSize = True
        Me.EmployeeTypeLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmployeeTypeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.EmployeeTypeLabel.Location = New System.Drawing.Point(13, 46)
        Me.EmployeeTypeLabel.Name = "lblEmployeeType"
        Me.EmployeeTypeLabel.Size = New System.Drawing.Size(84, 13)
        Me.EmployeeTypeLabel.TabIndex = 162
        Me.EmployeeTypeLabel.Text = "Type:"
        '
        'EmployeeStatusLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.EmployeeStatusLabel, False)
        Me.EmployeeStatusLabel.AutoSize = True
        Me.EmployeeStatusLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmployeeStatusLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.EmployeeStatusLabel.Location = New System.Drawing.Point(13, 18)
        Me.EmployeeStatusLabel.Name = "lblEmployeeStatus"
        Me.EmployeeStatusLabel.Size = New System.Drawing.Size(91, 13)
        Me.EmployeeStatusLabel.TabIndex = 160
        Me.EmployeeStatusLabel.Text = "Employee Status"
        '
        'TitleLabel
        '
        Me.Authorization.SetApplyAuthorization(Me.TitleLabel, False)
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(30, 15)
        Me.TitleLabel.Name = "Label7"
        Me.TitleLabel.Size = New System.Drawing.Size(180, 23)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "Employee Status"
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Authorization.SetApplyAuthorization(Me.CloseButton, False)
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = CType(ImageResources.GetBitmap002(), System.Drawing.Image)
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(790, 130)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(88, 24)
        Me.CloseButton.TabIndex = 9
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'ApplyButton
        '
        Me.ApplyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Authorization.SetApplyAuthorization(Me.ApplyButton, False)
        Me.ApplyButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ApplyButton.Image = CType(ImageResources.GetBitmap004(), System.Drawing.Image)
        Me.ApplyButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ApplyButton.Location = New System.Drawing.Point(790, 72)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(88, 24)
        Me.ApplyButton.TabIndex = 7
        Me.ApplyButton.Text = "Apply"
        Me.ApplyButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Authorization.SetApplyAuthorization(Me.CancelButton, False)
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = CType(ImageResources.GetBitmap020(), System.Drawing.Image)
        Me.CancelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CancelButton.Location = New System.Drawing.Point(790, 101)
        Me.CancelButton.Name = "Cancel_Button"
        Me.CancelButton.Size = New System.Drawing.Size(88, 24)
        Me.CancelButton.TabIndex = 8
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Authorization.SetApplyAuthorization(Me.OkButton, False)
        Me.OkButton.Image = CType(ImageResources.GetBitmap003(), System.Drawing.Image)
        Me.OkButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OkButton.Location = New System.Drawing.Point(790, 43)
        Me.OkButton.Name = "OKButton"
        Me.OkButton.Size = New System.Drawing.Size(88, 24)
        Me.OkButton.TabIndex = 6
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'ErrorNotifier
        '
        Me.ErrorNotifier.ContainerControl = Me
        Me.ErrorNotifier.DataSource = Me.EmployeeSource
        '
        'EmployeeEdit
        '
        Me.Authorization.SetApplyAuthorization(Me, False)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.DatesGroup)
        Me.Controls.Add(Me.LicenseGroup)
        Me.Controls.Add(Me.IdentityGroup)
        Me.Controls.Add(Me.PhoneGroup)
        Me.Controls.Add(Me.EmergencyGroup)
        Me.Name = "EmployeeEdit"
        Me.Size = New System.Drawing.Size(898, 515)
        CType(Me.EmployeeSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EmergencyGroup.ResumeLayout(False)
        Me.EmergencyGroup.PerformLayout()
        CType(Me.EmergencyPhoneBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmergencyContactBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PhoneGroup.ResumeLayout(False)
        CType(Me.EmailBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CellPhoneBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OtherPhoneBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HomePhoneBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IdentityGroup.ResumeLayout(False)
        Me.IdentityGroup.PerformLayout()
        CType(Me.LastNameBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MiddleNameBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstNameBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZipcodeBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Address2Box.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Address1Box.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LicenseGroup.ResumeLayout(False)
        Me.LicenseGroup.PerformLayout()
        CType(Me.DriverLicenseBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SsnBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BirthDateBox.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BirthDateBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DatesGroup.ResumeLayout(False)
        Me.DatesGroup.PerformLayout()
        CType(Me.EmployeeTypeList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeStatusList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftDateBox.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftDateBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HiredDateBox.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HiredDateBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorNotifier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Refresher As Csla.Windows.BindingSourceRefresh
    Friend WithEvents Authorization As Csla.Windows.ReadWriteAuthorization
    Friend WithEvents ErrorNotifier As System.Windows.Forms.ErrorProvider
    Friend WithEvents EmployeeSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmergencyGroup As System.Windows.Forms.GroupBox
    Friend WithEvents EmergencyContactBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesLabel As System.Windows.Forms.Label
    Friend WithEvents NotesEdit As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents EmergencyPhoneLabel As System.Windows.Forms.Label
    Friend WithEvents EmergencyContactLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneGroup As System.Windows.Forms.GroupBox
    Friend WithEvents CellPhoneBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OtherPhoneBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HomePhoneBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents CellPhoneLabel As System.Windows.Forms.Label
    Friend WithEvents OtherPhoneLabel As System.Windows.Forms.Label
    Friend WithEvents HomePhoneLabel As System.Windows.Forms.Label
    Friend WithEvents DatesGroup As System.Windows.Forms.GroupBox
    Friend WithEvents LeftDateBox As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateLeftLabel As System.Windows.Forms.Label
    Friend WithEvents HiredDateBox As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateHiredLabel As System.Windows.Forms.Label
    Friend WithEvents EmployeeTypeLabel As System.Windows.Forms.Label
    Friend WithEvents EmployeeStatusLabel As System.Windows.Forms.Label
    Friend WithEvents LicenseGroup As System.Windows.Forms.GroupBox
    Friend WithEvents DriverLicenseBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SsnBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BirthDateBox As DevExpress.XtraEditors.DateEdit
    Friend WithEvents BirthDateLabel As System.Windows.Forms.Label
    Friend WithEvents DriverLicenseLabel As System.Windows.Forms.Label
    Friend WithEvents SsnLabel As System.Windows.Forms.Label
    Friend WithEvents IdentityGroup As System.Windows.Forms.GroupBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents EmailBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents EmployeeTypeList As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EmployeeStatusList As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EmergencyPhoneBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LastNameLabel As System.Windows.Forms.Label
    Friend WithEvents MiddleNameLabel As System.Windows.Forms.Label
    Friend WithEvents FirstNameLabel As System.Windows.Forms.Label
    Friend WithEvents LastNameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MiddleNameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstNameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StateBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ZipcodeBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CityBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Address2Box As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Address1Box As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StateZipLabel As System.Windows.Forms.Label
    Friend WithEvents CityLabel As System.Windows.Forms.Label
    Friend WithEvents StreetLabel As System.Windows.Forms.Label

End Class
