<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StudentEditForm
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
        Me.BindingSourceRefresh1 = New Csla.Windows.BindingSourceRefresh(Me.components)
        Me.StudentBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReadWriteAuthorization1 = New Csla.Windows.ReadWriteAuthorization(Me.components)
        Me.CloseButton = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.lblStudentScreen = New System.Windows.Forms.Label
        Me.memoNotes = New DevExpress.XtraEditors.MemoExEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtStudentSource = New DevExpress.XtraEditors.TextEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.ApplyButton = New System.Windows.Forms.Button
        Me.OKButton = New System.Windows.Forms.Button
        Me.chkEyeGlasses = New DevExpress.XtraEditors.CheckEdit
        Me.txtState = New DevExpress.XtraEditors.TextEdit
        Me.txtZipcode = New DevExpress.XtraEditors.TextEdit
        Me.txtCity = New DevExpress.XtraEditors.TextEdit
        Me.txtAddress2 = New DevExpress.XtraEditors.TextEdit
        Me.txtAddress1 = New DevExpress.XtraEditors.TextEdit
        Me.lblStateZipcode = New System.Windows.Forms.Label
        Me.lblCity = New System.Windows.Forms.Label
        Me.lblStreet = New System.Windows.Forms.Label
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit
        Me.txtMiddleName = New DevExpress.XtraEditors.TextEdit
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit
        Me.lblMatchcode = New System.Windows.Forms.Label
        Me.lblStudentData = New System.Windows.Forms.Label
        Me.txtCrossStreet = New DevExpress.XtraEditors.TextEdit
        Me.lblCrossStreet = New System.Windows.Forms.Label
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.lblMiddleName = New System.Windows.Forms.Label
        Me.lblLastName = New System.Windows.Forms.Label
        Me.txtCellPhone = New DevExpress.XtraEditors.TextEdit
        Me.txtWorkPhone = New DevExpress.XtraEditors.TextEdit
        Me.txtHomePhone = New DevExpress.XtraEditors.TextEdit
        Me.lblCellPhone = New System.Windows.Forms.Label
        Me.lblWorkPhone = New System.Windows.Forms.Label
        Me.lblHomePhone = New System.Windows.Forms.Label
        Me.lblStudentType = New System.Windows.Forms.Label
        Me.lkuStudentType = New DevExpress.XtraEditors.LookUpEdit
        Me.dtDOB = New DevExpress.XtraEditors.DateEdit
        Me.lblDOB = New System.Windows.Forms.Label
        Me.dtExpirationDate = New DevExpress.XtraEditors.DateEdit
        Me.lblExpirationDate = New System.Windows.Forms.Label
        Me.txtPermit = New DevExpress.XtraEditors.TextEdit
        Me.lblPermit = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit
        Me.lblStudentID = New System.Windows.Forms.Label
        Me.btnCreateCourse = New System.Windows.Forms.Button
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.StudentBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStudentSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEyeGlasses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZipcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMiddleName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCrossStreet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCellPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWorkPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHomePhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkuStudentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOB.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtExpirationDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtExpirationDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPermit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StudentBindingSource
        '
        Me.StudentBindingSource.DataSource = GetType(SolroVia.Library.Student)
        '
        'BindingSourceRefresh1
        '
        Me.BindingSourceRefresh1.SetReadValuesOnChange(Me.StudentBindingSource, True)
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.CloseButton, False)
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = ImageResources.GetBitmap002()
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(734, 113)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(88, 24)
        Me.CloseButton.TabIndex = 23
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.Cancel_Button, False)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = ImageResources.GetBitmap020()
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(734, 84)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(88, 24)
        Me.Cancel_Button.TabIndex = 22
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'lblStudentScreen
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblStudentScreen, False)
        Me.lblStudentScreen.AutoSize = True
        Me.lblStudentScreen.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStudentScreen.Location = New System.Drawing.Point(31, 19)
        Me.lblStudentScreen.Name = "lblStudentScreen"
        Me.lblStudentScreen.Size = New System.Drawing.Size(155, 23)
        Me.lblStudentScreen.TabIndex = 75
        Me.lblStudentScreen.Text = "Student Dialog"
        '
        'memoNotes
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.memoNotes, False)
        Me.memoNotes.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "Notes", True))
        Me.memoNotes.Location = New System.Drawing.Point(364, 356)
        Me.memoNotes.Name = "memoNotes"
        Me.memoNotes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.memoNotes.Properties.PopupStartSize = New System.Drawing.Size(800, 300)
        Me.memoNotes.Size = New System.Drawing.Size(370, 20)
        Me.memoNotes.TabIndex = 19
        '
        'Label2
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.Label2, False)
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label2.Location = New System.Drawing.Point(365, 340)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "Student Notes"
        '
        'txtStudentSource
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtStudentSource, False)
        Me.txtStudentSource.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "StudentSource", True))
        Me.txtStudentSource.EnterMoveNextControl = True
        Me.txtStudentSource.Location = New System.Drawing.Point(46, 356)
        Me.txtStudentSource.Name = "txtStudentSource"
        Me.txtStudentSource.Properties.Mask.SaveLiteral = False
        Me.txtStudentSource.Size = New System.Drawing.Size(237, 20)
        Me.txtStudentSource.TabIndex = 18
        '
        'Label3
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.Label3, False)
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label3.Location = New System.Drawing.Point(43, 340)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(143, 13)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "E-Mail / Phone / Discovery"
        '
        'ApplyButton
        '
        Me.ApplyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.ApplyButton, False)
        Me.ApplyButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ApplyButton.Image = ImageResources.GetBitmap004()
        Me.ApplyButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ApplyButton.Location = New System.Drawing.Point(734, 54)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(88, 24)
        Me.ApplyButton.TabIndex = 21
        Me.ApplyButton.Text = "Apply"
        Me.ApplyButton.UseVisualStyleBackColor = True
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.OKButton, False)
        Me.OKButton.Image = ImageResources.GetBitmap003()
        Me.OKButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OKButton.Location = New System.Drawing.Point(734, 21)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(88, 24)
        Me.OKButton.TabIndex = 20
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'chkEyeGlasses
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.chkEyeGlasses, False)
        Me.chkEyeGlasses.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "EyeGlasses", True))
        Me.chkEyeGlasses.Location = New System.Drawing.Point(602, 285)
        Me.chkEyeGlasses.Name = "chkEyeGlasses"
        Me.chkEyeGlasses.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkEyeGlasses.Properties.Appearance.Options.UseForeColor = True
        Me.chkEyeGlasses.Properties.Caption = "Deletion Flag"
        Me.chkEyeGlasses.Size = New System.Drawing.Size(88, 19)
        Me.chkEyeGlasses.TabIndex = 17
        '
        'txtState
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtState, False)
        Me.txtState.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "State", True))
        Me.txtState.EnterMoveNextControl = True
        Me.txtState.Location = New System.Drawing.Point(139, 256)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(70, 20)
        Me.txtState.TabIndex = 6
        '
        'txtZipcode
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtZipcode, False)
        Me.txtZipcode.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "Zipcode", True))
        Me.txtZipcode.EnterMoveNextControl = True
        Me.txtZipcode.Location = New System.Drawing.Point(212, 256)
        Me.txtZipcode.Name = "txtZipcode"
        Me.txtZipcode.Properties.Mask.SaveLiteral = False
        Me.txtZipcode.Properties.Mask.ShowPlaceHolders = False
        Me.txtZipcode.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtZipcode.Properties.MaxLength = 10
        Me.txtZipcode.Size = New System.Drawing.Size(81, 20)
        Me.txtZipcode.TabIndex = 7
        '
        'txtCity
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtCity, False)
        Me.txtCity.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "City", True))
        Me.txtCity.EnterMoveNextControl = True
        Me.txtCity.Location = New System.Drawing.Point(139, 232)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(154, 20)
        Me.txtCity.TabIndex = 5
        '
        'txtAddress2
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtAddress2, False)
        Me.txtAddress2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "Address2", True))
        Me.txtAddress2.EnterMoveNextControl = True
        Me.txtAddress2.Location = New System.Drawing.Point(139, 208)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(154, 20)
        Me.txtAddress2.TabIndex = 4
        '
        'txtAddress1
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtAddress1, False)
        Me.txtAddress1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "Address1", True))
        Me.txtAddress1.EnterMoveNextControl = True
        Me.txtAddress1.Location = New System.Drawing.Point(139, 184)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(154, 20)
        Me.txtAddress1.TabIndex = 3
        '
        'lblStateZipcode
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblStateZipcode, False)
        Me.lblStateZipcode.AutoSize = True
        Me.lblStateZipcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateZipcode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblStateZipcode.Location = New System.Drawing.Point(29, 259)
        Me.lblStateZipcode.Name = "lblStateZipcode"
        Me.lblStateZipcode.Size = New System.Drawing.Size(55, 13)
        Me.lblStateZipcode.TabIndex = 224
        Me.lblStateZipcode.Text = "Cross St."
        '
        'lblCity
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblCity, False)
        Me.lblCity.AutoSize = True
        Me.lblCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCity.Location = New System.Drawing.Point(29, 235)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(30, 13)
        Me.lblCity.TabIndex = 223
        Me.lblCity.Text = "Name"
        '
        'lblStreet
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblStreet, False)
        Me.lblStreet.AutoSize = True
        Me.lblStreet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStreet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblStreet.Location = New System.Drawing.Point(29, 187)
        Me.lblStreet.Name = "lblStreet"
        Me.lblStreet.Size = New System.Drawing.Size(41, 13)
        Me.lblStreet.TabIndex = 222
        Me.lblStreet.Text = "Street"
        '
        'txtLastName
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtLastName, False)
        Me.txtLastName.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "LastName", True))
        Me.txtLastName.EnterMoveNextControl = True
        Me.txtLastName.Location = New System.Drawing.Point(139, 146)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(154, 20)
        Me.txtLastName.TabIndex = 2
        '
        'txtMiddleName
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtMiddleName, False)
        Me.txtMiddleName.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "MiddleName", True))
        Me.txtMiddleName.EnterMoveNextControl = True
        Me.txtMiddleName.Location = New System.Drawing.Point(139, 121)
        Me.txtMiddleName.Name = "txtMiddleName"
        Me.txtMiddleName.Properties.MaxLength = 1
        Me.txtMiddleName.Size = New System.Drawing.Size(22, 20)
        Me.txtMiddleName.TabIndex = 1
        '
        'txtFirstName
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtFirstName, False)
        Me.txtFirstName.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "FirstName", True))
        Me.txtFirstName.EnterMoveNextControl = True
        Me.txtFirstName.Location = New System.Drawing.Point(139, 96)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(154, 20)
        Me.txtFirstName.TabIndex = 0
        '
        'lblMatchcode
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblMatchcode, False)
        Me.lblMatchcode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMatchcode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StudentBindingSource, "Matchcode", True))
        Me.lblMatchcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMatchcode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMatchcode.Location = New System.Drawing.Point(252, 59)
        Me.lblMatchcode.Name = "lblMatchcode"
        Me.lblMatchcode.Size = New System.Drawing.Size(196, 19)
        Me.lblMatchcode.TabIndex = 235
        Me.lblMatchcode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStudentData
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblStudentData, False)
        Me.lblStudentData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStudentData.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StudentBindingSource, "StudentID", True))
        Me.lblStudentData.Location = New System.Drawing.Point(140, 59)
        Me.lblStudentData.Name = "lblStudentData"
        Me.lblStudentData.Size = New System.Drawing.Size(109, 19)
        Me.lblStudentData.TabIndex = 234
        '
        'txtCrossStreet
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtCrossStreet, False)
        Me.txtCrossStreet.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "XStreet", True))
        Me.txtCrossStreet.EnterMoveNextControl = True
        Me.txtCrossStreet.Location = New System.Drawing.Point(139, 285)
        Me.txtCrossStreet.Name = "txtCrossStreet"
        Me.txtCrossStreet.Size = New System.Drawing.Size(154, 20)
        Me.txtCrossStreet.TabIndex = 8
        '
        'lblCrossStreet
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblCrossStreet, False)
        Me.lblCrossStreet.AutoSize = True
        Me.lblCrossStreet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCrossStreet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCrossStreet.Location = New System.Drawing.Point(29, 288)
        Me.lblCrossStreet.Name = "lblCrossStreet"
        Me.lblCrossStreet.Size = New System.Drawing.Size(51, 13)
        Me.lblCrossStreet.TabIndex = 236
        Me.lblCrossStreet.Text = ""
        '
        'lblFirstName
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblFirstName, False)
        Me.lblFirstName.AutoSize = True
        Me.lblFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirstName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblFirstName.Location = New System.Drawing.Point(29, 99)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(62, 13)
        Me.lblFirstName.TabIndex = 238
        Me.lblFirstName.Text = ""
        '
        'lblMiddleName
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblMiddleName, False)
        Me.lblMiddleName.AutoSize = True
        Me.lblMiddleName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMiddleName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMiddleName.Location = New System.Drawing.Point(29, 124)
        Me.lblMiddleName.Name = "lblMiddleName"
        Me.lblMiddleName.Size = New System.Drawing.Size(71, 13)
        Me.lblMiddleName.TabIndex = 239
        Me.lblMiddleName.Text = ""
        '
        'lblLastName
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblLastName, False)
        Me.lblLastName.AutoSize = True
        Me.lblLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblLastName.Location = New System.Drawing.Point(29, 149)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(61, 13)
        Me.lblLastName.TabIndex = 240
        Me.lblLastName.Text = ""
        '
        'txtCellPhone
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtCellPhone, False)
        Me.txtCellPhone.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "CellPhone", True))
        Me.txtCellPhone.EnterMoveNextControl = True
        Me.txtCellPhone.Location = New System.Drawing.Point(475, 232)
        Me.txtCellPhone.Name = "txtCellPhone"
        Me.txtCellPhone.Properties.Mask.EditMask = "(000) 000-0000"
        Me.txtCellPhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtCellPhone.Properties.Mask.SaveLiteral = False
        Me.txtCellPhone.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCellPhone.Size = New System.Drawing.Size(111, 20)
        Me.txtCellPhone.TabIndex = 14
        '
        'txtWorkPhone
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtWorkPhone, False)
        Me.txtWorkPhone.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "WorkPhone", True))
        Me.txtWorkPhone.EnterMoveNextControl = True
        Me.txtWorkPhone.Location = New System.Drawing.Point(475, 208)
        Me.txtWorkPhone.Name = "txtWorkPhone"
        Me.txtWorkPhone.Properties.Mask.EditMask = "(000) 000-0000"
        Me.txtWorkPhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtWorkPhone.Properties.Mask.SaveLiteral = False
        Me.txtWorkPhone.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtWorkPhone.Size = New System.Drawing.Size(111, 20)
        Me.txtWorkPhone.TabIndex = 13
        '
        'txtHomePhone
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtHomePhone, False)
        Me.txtHomePhone.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "HomePhone", True))
        Me.txtHomePhone.EnterMoveNextControl = True
        Me.txtHomePhone.Location = New System.Drawing.Point(475, 184)
        Me.txtHomePhone.Name = "txtHomePhone"
        Me.txtHomePhone.Properties.Mask.EditMask = "(000) 000-0000"
        Me.txtHomePhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtHomePhone.Properties.Mask.SaveLiteral = False
        Me.txtHomePhone.Properties.Mask.ShowPlaceHolders = False
        Me.txtHomePhone.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtHomePhone.Properties.MaxLength = 10
        Me.txtHomePhone.Size = New System.Drawing.Size(111, 20)
        Me.txtHomePhone.TabIndex = 12
        '
        'lblCellPhone
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblCellPhone, False)
        Me.lblCellPhone.AutoSize = True
        Me.lblCellPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCellPhone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCellPhone.Location = New System.Drawing.Point(367, 235)
        Me.lblCellPhone.Name = "lblCellPhone"
        Me.lblCellPhone.Size = New System.Drawing.Size(28, 13)
        Me.lblCellPhone.TabIndex = 243
        Me.lblCellPhone.Text = "Cell"
        '
        'lblWorkPhone
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblWorkPhone, False)
        Me.lblWorkPhone.AutoSize = True
        Me.lblWorkPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWorkPhone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblWorkPhone.Location = New System.Drawing.Point(367, 211)
        Me.lblWorkPhone.Name = "lblWorkPhone"
        Me.lblWorkPhone.Size = New System.Drawing.Size(36, 13)
        Me.lblWorkPhone.TabIndex = 242
        Me.lblWorkPhone.Text = "Work"
        '
        'lblHomePhone
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblHomePhone, False)
        Me.lblHomePhone.AutoSize = True
        Me.lblHomePhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomePhone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblHomePhone.Location = New System.Drawing.Point(367, 187)
        Me.lblHomePhone.Name = "lblHomePhone"
        Me.lblHomePhone.Size = New System.Drawing.Size(38, 13)
        Me.lblHomePhone.TabIndex = 241
        Me.lblHomePhone.Text = "Home"
        '
        'lblStudentType
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblStudentType, False)
        Me.lblStudentType.AutoSize = True
        Me.lblStudentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStudentType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblStudentType.Location = New System.Drawing.Point(367, 288)
        Me.lblStudentType.Name = "lblStudentType"
        Me.lblStudentType.Size = New System.Drawing.Size(76, 13)
        Me.lblStudentType.TabIndex = 254
        Me.lblStudentType.Text = "Student Type"
        '
        'lkuStudentType
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lkuStudentType, False)
        Me.lkuStudentType.EnterMoveNextControl = True
        Me.lkuStudentType.Location = New System.Drawing.Point(475, 285)
        Me.lkuStudentType.Name = "lkuStudentType"
        Me.lkuStudentType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkuStudentType.Size = New System.Drawing.Size(110, 20)
        Me.lkuStudentType.TabIndex = 15
        '
        'dtDOB
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.dtDOB, False)
        Me.dtDOB.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "DOBString", True))
        Me.dtDOB.DataBindings("EditValue").DataSourceNullValue = String.Empty
        Me.dtDOB.EditValue = Nothing
        Me.dtDOB.EnterMoveNextControl = True
        Me.dtDOB.Location = New System.Drawing.Point(476, 145)
        Me.dtDOB.Name = "dtDOB"
        Me.dtDOB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDOB.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtDOB.Size = New System.Drawing.Size(109, 20)
        Me.dtDOB.TabIndex = 11
        '
        'lblDOB
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblDOB, False)
        Me.lblDOB.AutoSize = True
        Me.lblDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDOB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblDOB.Location = New System.Drawing.Point(367, 150)
        Me.lblDOB.Name = "lblDOB"
        Me.lblDOB.Size = New System.Drawing.Size(72, 13)
        Me.lblDOB.TabIndex = 251
        Me.lblDOB.Text = "Date of Birth"
        '
        'dtExpirationDate
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.dtExpirationDate, False)
        Me.dtExpirationDate.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "ExpireDate", True))
        Me.dtExpirationDate.DataBindings("EditValue").DataSourceNullValue = String.Empty
        Me.dtExpirationDate.EditValue = Nothing
        Me.dtExpirationDate.EnterMoveNextControl = True
        Me.dtExpirationDate.Location = New System.Drawing.Point(476, 121)
        Me.dtExpirationDate.Name = "dtExpirationDate"
        Me.dtExpirationDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtExpirationDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtExpirationDate.Size = New System.Drawing.Size(110, 20)
        Me.dtExpirationDate.TabIndex = 10
        '
        'lblExpirationDate
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblExpirationDate, False)
        Me.lblExpirationDate.AutoSize = True
        Me.lblExpirationDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpirationDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblExpirationDate.Location = New System.Drawing.Point(367, 124)
        Me.lblExpirationDate.Name = "lblExpirationDate"
        Me.lblExpirationDate.Size = New System.Drawing.Size(85, 13)
        Me.lblExpirationDate.TabIndex = 249
        Me.lblExpirationDate.Text = "Expiration Date"
        '
        'txtPermit
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtPermit, False)
        Me.txtPermit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "Permit", True))
        Me.txtPermit.EnterMoveNextControl = True
        Me.txtPermit.Location = New System.Drawing.Point(476, 97)
        Me.txtPermit.Name = "txtPermit"
        Me.txtPermit.Size = New System.Drawing.Size(109, 20)
        Me.txtPermit.TabIndex = 9
        '
        'lblPermit
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblPermit, False)
        Me.lblPermit.AutoSize = True
        Me.lblPermit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPermit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblPermit.Location = New System.Drawing.Point(367, 98)
        Me.lblPermit.Name = "lblPermit"
        Me.lblPermit.Size = New System.Drawing.Size(81, 13)
        Me.lblPermit.TabIndex = 247
        Me.lblPermit.Text = "Driving Permit"
        '
        'lblEmail
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblEmail, False)
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblEmail.Location = New System.Drawing.Point(367, 259)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(35, 13)
        Me.lblEmail.TabIndex = 255
        Me.lblEmail.Text = "Fax #"
        '
        'txtEmail
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtEmail, False)
        Me.txtEmail.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.StudentBindingSource, "Email", True))
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(475, 256)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(215, 20)
        Me.txtEmail.TabIndex = 15
        '
        'lblStudentID
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblStudentID, False)
        Me.lblStudentID.AutoSize = True
        Me.lblStudentID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStudentID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblStudentID.Location = New System.Drawing.Point(29, 60)
        Me.lblStudentID.Name = "lblStudentID"
        Me.lblStudentID.Size = New System.Drawing.Size(63, 13)
        Me.lblStudentID.TabIndex = 257
        Me.lblStudentID.Text = "Student ID"
        '
        'btnCreateCourse
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.btnCreateCourse, False)
        Me.btnCreateCourse.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCreateCourse.Image = ImageResources.GetBitmap010()
        Me.btnCreateCourse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCreateCourse.Location = New System.Drawing.Point(46, 396)
        Me.btnCreateCourse.Name = "btnCreateCourse"
        Me.btnCreateCourse.Size = New System.Drawing.Size(237, 24)
        Me.btnCreateCourse.TabIndex = 258
        Me.btnCreateCourse.Text = "&Create New Course"
        Me.btnCreateCourse.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.DataSource = Me.StudentBindingSource
        '
        'StudentEditForm
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me, False)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnCreateCourse)
        Me.Controls.Add(Me.lblStudentID)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.lblStudentType)
        Me.Controls.Add(Me.lkuStudentType)
        Me.Controls.Add(Me.dtDOB)
        Me.Controls.Add(Me.lblDOB)
        Me.Controls.Add(Me.dtExpirationDate)
        Me.Controls.Add(Me.lblExpirationDate)
        Me.Controls.Add(Me.txtPermit)
        Me.Controls.Add(Me.lblPermit)
        Me.Controls.Add(Me.txtCellPhone)
        Me.Controls.Add(Me.txtWorkPhone)
        Me.Controls.Add(Me.txtHomePhone)
        Me.Controls.Add(Me.lblCellPhone)
        Me.Controls.Add(Me.lblWorkPhone)
        Me.Controls.Add(Me.lblHomePhone)
        Me.Controls.Add(Me.lblLastName)
        Me.Controls.Add(Me.lblMiddleName)
        Me.Controls.Add(Me.lblFirstName)
        Me.Controls.Add(Me.txtCrossStreet)
        Me.Controls.Add(Me.lblCrossStreet)
        Me.Controls.Add(Me.lblMatchcode)
        Me.Controls.Add(Me.lblStudentData)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.txtMiddleName)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.txtZipcode)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.lblStateZipcode)
        Me.Controls.Add(Me.lblCity)
        Me.Controls.Add(Me.lblStreet)
        Me.Controls.Add(Me.chkEyeGlasses)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtStudentSource)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.memoNotes)
        Me.Controls.Add(Me.lblStudentScreen)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OKButton)
        Me.Name = "StudentEditForm"
        Me.Size = New System.Drawing.Size(839, 455)
        CType(Me.StudentBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStudentSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEyeGlasses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZipcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMiddleName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCrossStreet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCellPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWorkPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHomePhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkuStudentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDOB.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDOB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtExpirationDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtExpirationDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPermit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ReadWriteAuthorization1 As Csla.Windows.ReadWriteAuthorization
    Friend WithEvents BindingSourceRefresh1 As Csla.Windows.BindingSourceRefresh
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents StudentBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblStudentScreen As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents memoNotes As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtStudentSource As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents lblMiddleName As System.Windows.Forms.Label
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents txtCrossStreet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCrossStreet As System.Windows.Forms.Label
    Friend WithEvents lblMatchcode As System.Windows.Forms.Label
    Friend WithEvents lblStudentData As System.Windows.Forms.Label
    Friend WithEvents txtLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMiddleName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtState As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtZipcode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddress2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddress1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblStateZipcode As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblStreet As System.Windows.Forms.Label
    Friend WithEvents chkEyeGlasses As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblStudentType As System.Windows.Forms.Label
    Friend WithEvents lkuStudentType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dtDOB As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblDOB As System.Windows.Forms.Label
    Friend WithEvents dtExpirationDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblExpirationDate As System.Windows.Forms.Label
    Friend WithEvents txtPermit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPermit As System.Windows.Forms.Label
    Friend WithEvents txtCellPhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtWorkPhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHomePhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCellPhone As System.Windows.Forms.Label
    Friend WithEvents lblWorkPhone As System.Windows.Forms.Label
    Friend WithEvents lblHomePhone As System.Windows.Forms.Label
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblStudentID As System.Windows.Forms.Label
    Friend WithEvents btnCreateCourse As System.Windows.Forms.Button
End Class
