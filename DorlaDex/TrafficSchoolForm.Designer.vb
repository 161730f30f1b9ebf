Imports System.ComponentModel
Imports SolroVia.Library

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrafficSchoolForm
    Inherits BaseUserControl

    'Form overrides dispose to clean up the component list.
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtState = New DevExpress.XtraEditors.TextEdit
        Me.TrafficSchoolBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtZipcode = New DevExpress.XtraEditors.TextEdit
        Me.txtCity = New DevExpress.XtraEditors.TextEdit
        Me.txtAddress2 = New DevExpress.XtraEditors.TextEdit
        Me.txtAddress1 = New DevExpress.XtraEditors.TextEdit
        Me.lblStateZipcode = New System.Windows.Forms.Label
        Me.lblCity = New System.Windows.Forms.Label
        Me.lblStreet = New System.Windows.Forms.Label
        Me.txtMiddleNAme = New DevExpress.XtraEditors.TextEdit
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit
        Me.lblName = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblComments = New System.Windows.Forms.Label
        Me.MemoExEdit1 = New DevExpress.XtraEditors.MemoExEdit
        Me.dtSecondClassDate = New DevExpress.XtraEditors.DateEdit
        Me.SecondClassDate = New System.Windows.Forms.Label
        Me.dtIssued = New DevExpress.XtraEditors.DateEdit
        Me.dtFirstClassDate = New DevExpress.XtraEditors.DateEdit
        Me.dtDOB = New DevExpress.XtraEditors.DateEdit
        Me.txtTestScore = New DevExpress.XtraEditors.TextEdit
        Me.txtCourt = New DevExpress.XtraEditors.TextEdit
        Me.txtDocketCase = New DevExpress.XtraEditors.TextEdit
        Me.lkuReceptionist = New DevExpress.XtraEditors.LookUpEdit
        Me.lkuInstructor = New DevExpress.XtraEditors.LookUpEdit
        Me.txtPaidAmount = New DevExpress.XtraEditors.TextEdit
        Me.txtFeeAmount = New DevExpress.XtraEditors.TextEdit
        Me.txtCaseNumber = New DevExpress.XtraEditors.TextEdit
        Me.txtCertificateNumber = New DevExpress.XtraEditors.TextEdit
        Me.txtPermitNumber = New DevExpress.XtraEditors.TextEdit
        Me.lblClassDate = New System.Windows.Forms.Label
        Me.lblHoursCompleted = New System.Windows.Forms.Label
        Me.lblReceptionist = New System.Windows.Forms.Label
        Me.lblInstructor = New System.Windows.Forms.Label
        Me.lblTestScore = New System.Windows.Forms.Label
        Me.lblCourt = New System.Windows.Forms.Label
        Me.lblDocketCase = New System.Windows.Forms.Label
        Me.lblPaidAmount = New System.Windows.Forms.Label
        Me.lblFeeAmount = New System.Windows.Forms.Label
        Me.lblCaseNumber = New System.Windows.Forms.Label
        Me.lblDateIssued = New System.Windows.Forms.Label
        Me.lblCertificateNumber = New System.Windows.Forms.Label
        Me.lblDOB = New System.Windows.Forms.Label
        Me.lblPermitNumber = New System.Windows.Forms.Label
        Me.txtHoursCompleted = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.BindingSourceRefresh1 = New Csla.Windows.BindingSourceRefresh(Me.components)
        Me.ReadWriteAuthorization1 = New Csla.Windows.ReadWriteAuthorization(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtCellPhone = New DevExpress.XtraEditors.TextEdit
        Me.txtWorkPhone = New DevExpress.XtraEditors.TextEdit
        Me.txtHomePhone = New DevExpress.XtraEditors.TextEdit
        Me.lblCellPhone = New System.Windows.Forms.Label
        Me.lblWorkPhone = New System.Windows.Forms.Label
        Me.lblHomePhone = New System.Windows.Forms.Label
        Me.CloseButton = New System.Windows.Forms.Button
        Me.ApplyButton = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.OKButton = New System.Windows.Forms.Button
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox2.SuspendLayout()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrafficSchoolBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZipcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMiddleNAme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.MemoExEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSecondClassDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSecondClassDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtIssued.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtIssued.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFirstClassDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFirstClassDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOB.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTestScore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocketCase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkuReceptionist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkuInstructor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaidAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFeeAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCertificateNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPermitNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoursCompleted.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCellPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWorkPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHomePhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.GroupBox2, False)
        Me.GroupBox2.Controls.Add(Me.txtState)
        Me.GroupBox2.Controls.Add(Me.txtZipcode)
        Me.GroupBox2.Controls.Add(Me.txtCity)
        Me.GroupBox2.Controls.Add(Me.txtAddress2)
        Me.GroupBox2.Controls.Add(Me.txtAddress1)
        Me.GroupBox2.Controls.Add(Me.lblStateZipcode)
        Me.GroupBox2.Controls.Add(Me.lblCity)
        Me.GroupBox2.Controls.Add(Me.lblStreet)
        Me.GroupBox2.Controls.Add(Me.txtMiddleNAme)
        Me.GroupBox2.Controls.Add(Me.txtLastName)
        Me.GroupBox2.Controls.Add(Me.txtFirstName)
        Me.GroupBox2.Controls.Add(Me.lblName)
        Me.GroupBox2.Location = New System.Drawing.Point(38, 44)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(333, 155)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Driver"
        '
        'txtState
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtState, False)
        Me.txtState.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "State", True))
        Me.txtState.Location = New System.Drawing.Point(106, 118)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(70, 20)
        Me.txtState.TabIndex = 6
        '
        'TrafficSchoolBindingSource
        '
        Me.TrafficSchoolBindingSource.DataSource = GetType(SolroVia.Library.TrafficSchool)
        Me.BindingSourceRefresh1.SetReadValuesOnChange(Me.TrafficSchoolBindingSource, True)
        '
        'txtZipcode
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtZipcode, False)
        Me.txtZipcode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "Zipcode", True))
        Me.txtZipcode.Location = New System.Drawing.Point(179, 118)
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
        Me.txtCity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "City", True))
        Me.txtCity.Location = New System.Drawing.Point(106, 94)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(154, 20)
        Me.txtCity.TabIndex = 5
        '
        'txtAddress2
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtAddress2, False)
        Me.txtAddress2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "Address2", True))
        Me.txtAddress2.Location = New System.Drawing.Point(106, 70)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(154, 20)
        Me.txtAddress2.TabIndex = 4
        '
        'txtAddress1
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtAddress1, False)
        Me.txtAddress1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "Address1", True))
        Me.txtAddress1.Location = New System.Drawing.Point(106, 46)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(154, 20)
        Me.txtAddress1.TabIndex = 3
        '
        'lblStateZipcode
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblStateZipcode, False)
        Me.lblStateZipcode.AutoSize = True
        Me.lblStateZipcode.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateZipcode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblStateZipcode.Location = New System.Drawing.Point(16, 121)
        Me.lblStateZipcode.Name = "lblStateZipcode"
        Me.lblStateZipcode.Size = New System.Drawing.Size(55, 13)
        Me.lblStateZipcode.TabIndex = 0
        Me.lblStateZipcode.Text = "State/Zipcode"
        '
        'lblCity
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblCity, False)
        Me.lblCity.AutoSize = True
        Me.lblCity.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCity.Location = New System.Drawing.Point(16, 97)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(30, 13)
        Me.lblCity.TabIndex = 0
        Me.lblCity.Text = "City"
        '
        'lblStreet
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblStreet, False)
        Me.lblStreet.AutoSize = True
        Me.lblStreet.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStreet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblStreet.Location = New System.Drawing.Point(16, 49)
        Me.lblStreet.Name = "lblStreet"
        Me.lblStreet.Size = New System.Drawing.Size(41, 13)
        Me.lblStreet.TabIndex = 0
        Me.lblStreet.Text = "Address"
        '
        'txtMiddleNAme
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtMiddleNAme, False)
        Me.txtMiddleNAme.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "MiddleName", True))
        Me.txtMiddleNAme.Location = New System.Drawing.Point(195, 22)
        Me.txtMiddleNAme.Name = "txtMiddleNAme"
        Me.txtMiddleNAme.Size = New System.Drawing.Size(24, 20)
        Me.txtMiddleNAme.TabIndex = 1
        '
        'txtLastName
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtLastName, False)
        Me.txtLastName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "LastName", True))
        Me.txtLastName.Location = New System.Drawing.Point(222, 22)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(87, 20)
        Me.txtLastName.TabIndex = 2
        '
        'txtFirstName
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtFirstName, False)
        Me.txtFirstName.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TrafficSchoolBindingSource, "FirstName", True))
        Me.txtFirstName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "FirstName", True))
        Me.txtFirstName.Location = New System.Drawing.Point(106, 22)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(86, 20)
        Me.txtFirstName.TabIndex = 0
        '
        'lblName
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblName, False)
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblName.Location = New System.Drawing.Point(16, 23)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(57, 13)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name"
        '
        'GroupBox1
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.GroupBox1, False)
        Me.GroupBox1.Controls.Add(Me.lblComments)
        Me.GroupBox1.Controls.Add(Me.MemoExEdit1)
        Me.GroupBox1.Controls.Add(Me.dtSecondClassDate)
        Me.GroupBox1.Controls.Add(Me.SecondClassDate)
        Me.GroupBox1.Controls.Add(Me.dtIssued)
        Me.GroupBox1.Controls.Add(Me.dtFirstClassDate)
        Me.GroupBox1.Controls.Add(Me.dtDOB)
        Me.GroupBox1.Controls.Add(Me.txtTestScore)
        Me.GroupBox1.Controls.Add(Me.txtCourt)
        Me.GroupBox1.Controls.Add(Me.txtDocketCase)
        Me.GroupBox1.Controls.Add(Me.lkuReceptionist)
        Me.GroupBox1.Controls.Add(Me.lkuInstructor)
        Me.GroupBox1.Controls.Add(Me.txtPaidAmount)
        Me.GroupBox1.Controls.Add(Me.txtFeeAmount)
        Me.GroupBox1.Controls.Add(Me.txtCaseNumber)
        Me.GroupBox1.Controls.Add(Me.txtCertificateNumber)
        Me.GroupBox1.Controls.Add(Me.txtPermitNumber)
        Me.GroupBox1.Controls.Add(Me.lblClassDate)
        Me.GroupBox1.Controls.Add(Me.lblHoursCompleted)
        Me.GroupBox1.Controls.Add(Me.lblReceptionist)
        Me.GroupBox1.Controls.Add(Me.lblInstructor)
        Me.GroupBox1.Controls.Add(Me.lblTestScore)
        Me.GroupBox1.Controls.Add(Me.lblCourt)
        Me.GroupBox1.Controls.Add(Me.lblDocketCase)
        Me.GroupBox1.Controls.Add(Me.lblPaidAmount)
        Me.GroupBox1.Controls.Add(Me.lblFeeAmount)
        Me.GroupBox1.Controls.Add(Me.lblCaseNumber)
        Me.GroupBox1.Controls.Add(Me.lblDateIssued)
        Me.GroupBox1.Controls.Add(Me.lblCertificateNumber)
        Me.GroupBox1.Controls.Add(Me.lblDOB)
        Me.GroupBox1.Controls.Add(Me.lblPermitNumber)
        Me.GroupBox1.Controls.Add(Me.txtHoursCompleted)
        Me.GroupBox1.Location = New System.Drawing.Point(38, 205)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 270)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Traffic School Info"
        '
        'lblComments
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblComments, False)
        Me.lblComments.AutoSize = True
        Me.lblComments.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComments.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblComments.Location = New System.Drawing.Point(24, 234)
        Me.lblComments.Name = "lblComments"
        Me.lblComments.Size = New System.Drawing.Size(61, 13)
        Me.lblComments.TabIndex = 0
        Me.lblComments.Text = "Comment"
        '
        'MemoExEdit1
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.MemoExEdit1, False)
        Me.MemoExEdit1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "Comment", True))
        Me.MemoExEdit1.Location = New System.Drawing.Point(106, 230)
        Me.MemoExEdit1.Name = "MemoExEdit1"
        Me.MemoExEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MemoExEdit1.Size = New System.Drawing.Size(217, 20)
        Me.MemoExEdit1.TabIndex = 20
        '
        'dtSecondClassDate
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.dtSecondClassDate, False)
        Me.dtSecondClassDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "SecondClassDateString", True))
        Me.dtSecondClassDate.EditValue = Nothing
        Me.dtSecondClassDate.Location = New System.Drawing.Point(433, 231)
        Me.dtSecondClassDate.Name = "dtSecondClassDate"
        Me.dtSecondClassDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSecondClassDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtSecondClassDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtSecondClassDate.Size = New System.Drawing.Size(100, 20)
        Me.dtSecondClassDate.TabIndex = 28
        '
        'SecondClassDate
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.SecondClassDate, False)
        Me.SecondClassDate.AutoSize = True
        Me.SecondClassDate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondClassDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SecondClassDate.Location = New System.Drawing.Point(339, 234)
        Me.SecondClassDate.Name = "SecondClassDate"
        Me.SecondClassDate.Size = New System.Drawing.Size(83, 13)
        Me.SecondClassDate.TabIndex = 0
        Me.SecondClassDate.Text = "Second Class"
        '
        'dtIssued
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.dtIssued, False)
        Me.dtIssued.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "DateIssuedString", True))
        Me.dtIssued.EditValue = Nothing
        Me.dtIssued.Location = New System.Drawing.Point(106, 114)
        Me.dtIssued.Name = "dtIssued"
        Me.dtIssued.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtIssued.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtIssued.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtIssued.Size = New System.Drawing.Size(100, 20)
        Me.dtIssued.TabIndex = 16
        '
        'dtFirstClassDate
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.dtFirstClassDate, False)
        Me.dtFirstClassDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "FirstClassDateString", True))
        Me.dtFirstClassDate.EditValue = Nothing
        Me.dtFirstClassDate.Location = New System.Drawing.Point(433, 202)
        Me.dtFirstClassDate.Name = "dtFirstClassDate"
        Me.dtFirstClassDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFirstClassDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtFirstClassDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtFirstClassDate.Size = New System.Drawing.Size(100, 20)
        Me.dtFirstClassDate.TabIndex = 27
        '
        'dtDOB
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.dtDOB, False)
        Me.dtDOB.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "DOBString", True))
        Me.dtDOB.EditValue = Nothing
        Me.dtDOB.Location = New System.Drawing.Point(106, 53)
        Me.dtDOB.Name = "dtDOB"
        Me.dtDOB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDOB.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtDOB.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtDOB.Size = New System.Drawing.Size(100, 20)
        Me.dtDOB.TabIndex = 14
        '
        'txtTestScore
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtTestScore, False)
        Me.txtTestScore.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "TestScore", True))
        Me.txtTestScore.Location = New System.Drawing.Point(433, 84)
        Me.txtTestScore.Name = "txtTestScore"
        Me.txtTestScore.Size = New System.Drawing.Size(118, 20)
        Me.txtTestScore.TabIndex = 23
        '
        'txtCourt
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtCourt, False)
        Me.txtCourt.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "Court", True))
        Me.txtCourt.Location = New System.Drawing.Point(433, 54)
        Me.txtCourt.Name = "txtCourt"
        Me.txtCourt.Size = New System.Drawing.Size(118, 20)
        Me.txtCourt.TabIndex = 22
        '
        'txtDocketCase
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtDocketCase, False)
        Me.txtDocketCase.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "DocketCaseNumber", True))
        Me.txtDocketCase.Location = New System.Drawing.Point(433, 24)
        Me.txtDocketCase.Name = "txtDocketCase"
        Me.txtDocketCase.Size = New System.Drawing.Size(118, 20)
        Me.txtDocketCase.TabIndex = 21
        '
        'lkuReceptionist
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lkuReceptionist, False)
        Me.lkuReceptionist.Location = New System.Drawing.Point(433, 144)
        Me.lkuReceptionist.Name = "lkuReceptionist"
        Me.lkuReceptionist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkuReceptionist.Size = New System.Drawing.Size(118, 20)
        Me.lkuReceptionist.TabIndex = 25
        '
        'lkuInstructor
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lkuInstructor, False)
        Me.lkuInstructor.Location = New System.Drawing.Point(433, 114)
        Me.lkuInstructor.Name = "lkuInstructor"
        Me.lkuInstructor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkuInstructor.Size = New System.Drawing.Size(118, 20)
        Me.lkuInstructor.TabIndex = 24
        '
        'txtPaidAmount
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtPaidAmount, False)
        Me.txtPaidAmount.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "PaidAmount", True))
        Me.txtPaidAmount.Location = New System.Drawing.Point(106, 204)
        Me.txtPaidAmount.Name = "txtPaidAmount"
        Me.txtPaidAmount.Properties.Mask.EditMask = "(100)\d|([1-9]\d)|\d"
        Me.txtPaidAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPaidAmount.Properties.Mask.SaveLiteral = False
        Me.txtPaidAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPaidAmount.Size = New System.Drawing.Size(100, 20)
        Me.txtPaidAmount.TabIndex = 19
        '
        'txtFeeAmount
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtFeeAmount, False)
        Me.txtFeeAmount.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "FeeAmount", True))
        Me.txtFeeAmount.Location = New System.Drawing.Point(106, 174)
        Me.txtFeeAmount.Name = "txtFeeAmount"
        Me.txtFeeAmount.Properties.Mask.EditMask = "(100)\d|([1-9]\d)|\d"
        Me.txtFeeAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFeeAmount.Properties.Mask.SaveLiteral = False
        Me.txtFeeAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFeeAmount.Size = New System.Drawing.Size(100, 20)
        Me.txtFeeAmount.TabIndex = 18
        '
        'txtCaseNumber
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtCaseNumber, False)
        Me.txtCaseNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "CaseNumber", True))
        Me.txtCaseNumber.Location = New System.Drawing.Point(106, 144)
        Me.txtCaseNumber.Name = "txtCaseNumber"
        Me.txtCaseNumber.Size = New System.Drawing.Size(100, 20)
        Me.txtCaseNumber.TabIndex = 17
        '
        'txtCertificateNumber
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtCertificateNumber, False)
        Me.txtCertificateNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "CertificateNumber", True))
        Me.txtCertificateNumber.Location = New System.Drawing.Point(106, 84)
        Me.txtCertificateNumber.Name = "txtCertificateNumber"
        Me.txtCertificateNumber.Size = New System.Drawing.Size(100, 20)
        Me.txtCertificateNumber.TabIndex = 15
        '
        'txtPermitNumber
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtPermitNumber, False)
        Me.txtPermitNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "PermitNumber", True))
        Me.txtPermitNumber.Location = New System.Drawing.Point(106, 24)
        Me.txtPermitNumber.Name = "txtPermitNumber"
        Me.txtPermitNumber.Size = New System.Drawing.Size(100, 20)
        Me.txtPermitNumber.TabIndex = 13
        '
        'lblClassDate
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblClassDate, False)
        Me.lblClassDate.AutoSize = True
        Me.lblClassDate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClassDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblClassDate.Location = New System.Drawing.Point(339, 205)
        Me.lblClassDate.Name = "lblClassDate"
        Me.lblClassDate.Size = New System.Drawing.Size(80, 13)
        Me.lblClassDate.TabIndex = 0
        Me.lblClassDate.Text = "First Class"
        '
        'lblHoursCompleted
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblHoursCompleted, False)
        Me.lblHoursCompleted.AutoSize = True
        Me.lblHoursCompleted.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHoursCompleted.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblHoursCompleted.Location = New System.Drawing.Point(339, 175)
        Me.lblHoursCompleted.Name = "lblHoursCompleted"
        Me.lblHoursCompleted.Size = New System.Drawing.Size(93, 13)
        Me.lblHoursCompleted.TabIndex = 0
        Me.lblHoursCompleted.Text = "Hours Comp"
        '
        'lblReceptionist
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblReceptionist, False)
        Me.lblReceptionist.AutoSize = True
        Me.lblReceptionist.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReceptionist.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblReceptionist.Location = New System.Drawing.Point(339, 147)
        Me.lblReceptionist.Name = "lblReceptionist"
        Me.lblReceptionist.Size = New System.Drawing.Size(70, 13)
        Me.lblReceptionist.TabIndex = 0
        Me.lblReceptionist.Text = "Receptionist"
        '
        'lblInstructor
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblInstructor, False)
        Me.lblInstructor.AutoSize = True
        Me.lblInstructor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstructor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblInstructor.Location = New System.Drawing.Point(339, 117)
        Me.lblInstructor.Name = "lblInstructor"
        Me.lblInstructor.Size = New System.Drawing.Size(59, 13)
        Me.lblInstructor.TabIndex = 0
        Me.lblInstructor.Text = "Instructor"
        '
        'lblTestScore
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblTestScore, False)
        Me.lblTestScore.AutoSize = True
        Me.lblTestScore.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTestScore.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTestScore.Location = New System.Drawing.Point(339, 87)
        Me.lblTestScore.Name = "lblTestScore"
        Me.lblTestScore.Size = New System.Drawing.Size(62, 13)
        Me.lblTestScore.TabIndex = 0
        Me.lblTestScore.Text = "Test Score"
        '
        'lblCourt
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblCourt, False)
        Me.lblCourt.AutoSize = True
        Me.lblCourt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCourt.Location = New System.Drawing.Point(339, 56)
        Me.lblCourt.Name = "lblCourt"
        Me.lblCourt.Size = New System.Drawing.Size(38, 13)
        Me.lblCourt.TabIndex = 0
        Me.lblCourt.Text = "Court"
        '
        'lblDocketCase
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblDocketCase, False)
        Me.lblDocketCase.AutoSize = True
        Me.lblDocketCase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocketCase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblDocketCase.Location = New System.Drawing.Point(339, 24)
        Me.lblDocketCase.Name = "lblDocketCase"
        Me.lblDocketCase.Size = New System.Drawing.Size(71, 13)
        Me.lblDocketCase.TabIndex = 0
        Me.lblDocketCase.Text = "Docket-Case"
        '
        'lblPaidAmount
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblPaidAmount, False)
        Me.lblPaidAmount.AutoSize = True
        Me.lblPaidAmount.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaidAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblPaidAmount.Location = New System.Drawing.Point(24, 207)
        Me.lblPaidAmount.Name = "lblPaidAmount"
        Me.lblPaidAmount.Size = New System.Drawing.Size(71, 13)
        Me.lblPaidAmount.TabIndex = 0
        Me.lblPaidAmount.Text = "Paid Amount"
        '
        'lblFeeAmount
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblFeeAmount, False)
        Me.lblFeeAmount.AutoSize = True
        Me.lblFeeAmount.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeeAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblFeeAmount.Location = New System.Drawing.Point(24, 177)
        Me.lblFeeAmount.Name = "lblFeeAmount"
        Me.lblFeeAmount.Size = New System.Drawing.Size(69, 13)
        Me.lblFeeAmount.TabIndex = 0
        Me.lblFeeAmount.Text = "Fee Amount"
        '
        'lblCaseNumber
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblCaseNumber, False)
        Me.lblCaseNumber.AutoSize = True
        Me.lblCaseNumber.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaseNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCaseNumber.Location = New System.Drawing.Point(24, 147)
        Me.lblCaseNumber.Name = "lblCaseNumber"
        Me.lblCaseNumber.Size = New System.Drawing.Size(75, 13)
        Me.lblCaseNumber.TabIndex = 0
        Me.lblCaseNumber.Text = "Case Number"
        '
        'lblDateIssued
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblDateIssued, False)
        Me.lblDateIssued.AutoSize = True
        Me.lblDateIssued.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateIssued.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblDateIssued.Location = New System.Drawing.Point(24, 117)
        Me.lblDateIssued.Name = "lblDateIssued"
        Me.lblDateIssued.Size = New System.Drawing.Size(69, 13)
        Me.lblDateIssued.TabIndex = 0
        Me.lblDateIssued.Text = "Date Issued"
        '
        'lblCertificateNumber
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblCertificateNumber, False)
        Me.lblCertificateNumber.AutoSize = True
        Me.lblCertificateNumber.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCertificateNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCertificateNumber.Location = New System.Drawing.Point(24, 87)
        Me.lblCertificateNumber.Name = "lblCertificateNumber"
        Me.lblCertificateNumber.Size = New System.Drawing.Size(72, 13)
        Me.lblCertificateNumber.TabIndex = 0
        Me.lblCertificateNumber.Text = "Certificate Num"
        '
        'lblDOB
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblDOB, False)
        Me.lblDOB.AutoSize = True
        Me.lblDOB.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDOB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblDOB.Location = New System.Drawing.Point(24, 57)
        Me.lblDOB.Name = "lblDOB"
        Me.lblDOB.Size = New System.Drawing.Size(32, 13)
        Me.lblDOB.TabIndex = 0
        Me.lblDOB.Text = "Birthdate"
        '
        'lblPermitNumber
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblPermitNumber, False)
        Me.lblPermitNumber.AutoSize = True
        Me.lblPermitNumber.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPermitNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblPermitNumber.Location = New System.Drawing.Point(24, 27)
        Me.lblPermitNumber.Name = "lblPermitNumber"
        Me.lblPermitNumber.Size = New System.Drawing.Size(81, 13)
        Me.lblPermitNumber.TabIndex = 0
        Me.lblPermitNumber.Text = "Permit Number"
        '
        'txtHoursCompleted
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtHoursCompleted, False)
        Me.txtHoursCompleted.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "HoursCompleted", True))
        Me.txtHoursCompleted.Location = New System.Drawing.Point(433, 174)
        Me.txtHoursCompleted.Name = "txtHoursCompleted"
        Me.txtHoursCompleted.Size = New System.Drawing.Size(118, 20)
        Me.txtHoursCompleted.TabIndex = 26
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.LabelControl1, False)
        Me.LabelControl1.Location = New System.Drawing.Point(38, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(208, 23)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Edit Traffic School "
        '
        'GroupBox3
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.GroupBox3, False)
        Me.GroupBox3.Controls.Add(Me.txtEmail)
        Me.GroupBox3.Controls.Add(Me.lblEmail)
        Me.GroupBox3.Controls.Add(Me.txtCellPhone)
        Me.GroupBox3.Controls.Add(Me.txtWorkPhone)
        Me.GroupBox3.Controls.Add(Me.txtHomePhone)
        Me.GroupBox3.Controls.Add(Me.lblCellPhone)
        Me.GroupBox3.Controls.Add(Me.lblWorkPhone)
        Me.GroupBox3.Controls.Add(Me.lblHomePhone)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(377, 44)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(261, 155)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Traffic School"
        '
        'txtEmail
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtEmail, False)
        Me.txtEmail.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "Email", True))
        Me.txtEmail.Location = New System.Drawing.Point(104, 100)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.Mask.EditMask = "(000) 000-0000"
        Me.txtEmail.Properties.Mask.SaveLiteral = False
        Me.txtEmail.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtEmail.Size = New System.Drawing.Size(118, 20)
        Me.txtEmail.TabIndex = 4
        '
        'lblEmail
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblEmail, False)
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblEmail.Location = New System.Drawing.Point(12, 103)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(35, 13)
        Me.lblEmail.TabIndex = 0
        Me.lblEmail.Text = "Email"
        '
        'txtCellPhone
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtCellPhone, False)
        Me.txtCellPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "CellPhone", True))
        Me.txtCellPhone.Location = New System.Drawing.Point(104, 74)
        Me.txtCellPhone.Name = "txtCellPhone"
        Me.txtCellPhone.Properties.Mask.EditMask = "(000) 000-0000"
        Me.txtCellPhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtCellPhone.Properties.Mask.SaveLiteral = False
        Me.txtCellPhone.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCellPhone.Size = New System.Drawing.Size(118, 20)
        Me.txtCellPhone.TabIndex = 3
        '
        'txtWorkPhone
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtWorkPhone, False)
        Me.txtWorkPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "WorkPhone", True))
        Me.txtWorkPhone.Location = New System.Drawing.Point(104, 48)
        Me.txtWorkPhone.Name = "txtWorkPhone"
        Me.txtWorkPhone.Properties.Mask.EditMask = "(000) 000-0000"
        Me.txtWorkPhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtWorkPhone.Properties.Mask.SaveLiteral = False
        Me.txtWorkPhone.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtWorkPhone.Size = New System.Drawing.Size(118, 20)
        Me.txtWorkPhone.TabIndex = 2
        '
        'txtHomePhone
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.txtHomePhone, False)
        Me.txtHomePhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TrafficSchoolBindingSource, "HomePhone", True))
        Me.txtHomePhone.Location = New System.Drawing.Point(104, 23)
        Me.txtHomePhone.Name = "txtHomePhone"
        Me.txtHomePhone.Properties.Mask.EditMask = "(000) 000-0000"
        Me.txtHomePhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtHomePhone.Properties.Mask.SaveLiteral = False
        Me.txtHomePhone.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtHomePhone.Size = New System.Drawing.Size(118, 20)
        Me.txtHomePhone.TabIndex = 1
        '
        'lblCellPhone
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblCellPhone, False)
        Me.lblCellPhone.AutoSize = True
        Me.lblCellPhone.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCellPhone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCellPhone.Location = New System.Drawing.Point(11, 77)
        Me.lblCellPhone.Name = "lblCellPhone"
        Me.lblCellPhone.Size = New System.Drawing.Size(61, 13)
        Me.lblCellPhone.TabIndex = 0
        Me.lblCellPhone.Text = "Cell Phone"
        '
        'lblWorkPhone
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblWorkPhone, False)
        Me.lblWorkPhone.AutoSize = True
        Me.lblWorkPhone.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWorkPhone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblWorkPhone.Location = New System.Drawing.Point(11, 51)
        Me.lblWorkPhone.Name = "lblWorkPhone"
        Me.lblWorkPhone.Size = New System.Drawing.Size(69, 13)
        Me.lblWorkPhone.TabIndex = 0
        Me.lblWorkPhone.Text = "Work Phone"
        '
        'lblHomePhone
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.lblHomePhone, False)
        Me.lblHomePhone.AutoSize = True
        Me.lblHomePhone.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomePhone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblHomePhone.Location = New System.Drawing.Point(11, 25)
        Me.lblHomePhone.Name = "lblHomePhone"
        Me.lblHomePhone.Size = New System.Drawing.Size(71, 13)
        Me.lblHomePhone.TabIndex = 0
        Me.lblHomePhone.Text = "Home Phone"
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.CloseButton, False)
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = ImageResources.GetBitmap002()
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(685, 124)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(88, 24)
        Me.CloseButton.TabIndex = 6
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
        Me.ApplyButton.Location = New System.Drawing.Point(685, 66)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(88, 24)
        Me.ApplyButton.TabIndex = 4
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
        Me.Cancel_Button.Location = New System.Drawing.Point(685, 95)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(88, 24)
        Me.Cancel_Button.TabIndex = 5
        Me.Cancel_Button.Text = "&Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me.OKButton, False)
        Me.OKButton.Image = ImageResources.GetBitmap003()
        Me.OKButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OKButton.Location = New System.Drawing.Point(685, 37)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(88, 24)
        Me.OKButton.TabIndex = 3
        Me.OKButton.Text = "&Save"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.DataSource = Me.TrafficSchoolBindingSource
        '
        'TrafficSchoolForm
        '
        Me.ReadWriteAuthorization1.SetApplyAuthorization(Me, False)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "TrafficSchoolForm"
        Me.Size = New System.Drawing.Size(811, 522)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrafficSchoolBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZipcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMiddleNAme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.MemoExEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSecondClassDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSecondClassDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtIssued.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtIssued.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFirstClassDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFirstClassDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDOB.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDOB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTestScore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocketCase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkuReceptionist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkuInstructor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaidAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFeeAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCertificateNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPermitNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoursCompleted.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCellPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWorkPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHomePhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblClassDate As System.Windows.Forms.Label
    Friend WithEvents lblHoursCompleted As System.Windows.Forms.Label
    Friend WithEvents lblReceptionist As System.Windows.Forms.Label
    Friend WithEvents lblInstructor As System.Windows.Forms.Label
    Friend WithEvents lblTestScore As System.Windows.Forms.Label
    Friend WithEvents lblCourt As System.Windows.Forms.Label
    Friend WithEvents lblDocketCase As System.Windows.Forms.Label
    Friend WithEvents lblPaidAmount As System.Windows.Forms.Label
    Friend WithEvents lblFeeAmount As System.Windows.Forms.Label
    Friend WithEvents lblCaseNumber As System.Windows.Forms.Label
    Friend WithEvents lblDateIssued As System.Windows.Forms.Label
    Friend WithEvents lblCertificateNumber As System.Windows.Forms.Label
    Friend WithEvents lblDOB As System.Windows.Forms.Label
    Friend WithEvents lblPermitNumber As System.Windows.Forms.Label
    Friend WithEvents txtPaidAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFeeAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCaseNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCertificateNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPermitNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTestScore As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCourt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDocketCase As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHoursCompleted As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lkuReceptionist As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lkuInstructor As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TrafficSchoolBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ReadWriteAuthorization1 As Csla.Windows.ReadWriteAuthorization
    Friend WithEvents BindingSourceRefresh1 As Csla.Windows.BindingSourceRefresh
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCellPhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtWorkPhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHomePhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCellPhone As System.Windows.Forms.Label
    Friend WithEvents lblWorkPhone As System.Windows.Forms.Label
    Friend WithEvents lblHomePhone As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents txtMiddleNAme As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtState As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtZipcode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddress2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddress1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblStateZipcode As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblStreet As System.Windows.Forms.Label
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents dtDOB As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtFirstClassDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtIssued As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtSecondClassDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SecondClassDate As System.Windows.Forms.Label
    Friend WithEvents lblComments As System.Windows.Forms.Label
    Friend WithEvents MemoExEdit1 As DevExpress.XtraEditors.MemoExEdit

End Class
