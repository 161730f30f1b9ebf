<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DmvAppointmentEditForm
    Inherits BaseUserControl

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DmvAppointmentEditForm))
        Me.CloseButton = New System.Windows.Forms.Button
        Me.ApplyButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.OKButton = New System.Windows.Forms.Button
        Me.NotesGroup = New System.Windows.Forms.GroupBox
        Me.CommentsLabel = New System.Windows.Forms.Label
        Me.NotesMemo = New DevExpress.XtraEditors.MemoExEdit
        Me.AppointmentBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReceptionistLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.PaymentMethodLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.PaidEdit = New DevExpress.XtraEditors.TextEdit
        Me.DueEdit = New DevExpress.XtraEditors.TextEdit
        Me.ReceptionistLabel = New System.Windows.Forms.Label
        Me.PaymentMethodLabel = New System.Windows.Forms.Label
        Me.PaidLabel = New System.Windows.Forms.Label
        Me.DueLabel = New System.Windows.Forms.Label
        Me.AppointmentGroup = New System.Windows.Forms.GroupBox
        Me.InstructorLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.InstructorLabel = New System.Windows.Forms.Label
        Me.lkuAppointmentStatus = New DevExpress.XtraEditors.LookUpEdit
        Me.AppointmentStatusLabel = New System.Windows.Forms.Label
        Me.AppointmentDateEdit = New DevExpress.XtraEditors.DateEdit
        Me.ArrivingTimeLabel = New System.Windows.Forms.Label
        Me.AppointmentTimeLabel = New System.Windows.Forms.Label
        Me.AppointmentDateLabel = New System.Windows.Forms.Label
        Me.PickupLocationGroup = New System.Windows.Forms.GroupBox
        Me.CopyAddressButton = New System.Windows.Forms.Button
        Me.ButtonImages = New System.Windows.Forms.ImageList(Me.components)
        Me.PickupStateEdit = New DevExpress.XtraEditors.TextEdit
        Me.PickupZipcodeEdit = New DevExpress.XtraEditors.TextEdit
        Me.PickupCityEdit = New DevExpress.XtraEditors.TextEdit
        Me.PickupAddress2Edit = New DevExpress.XtraEditors.TextEdit
        Me.PickupAddress1Edit = New DevExpress.XtraEditors.TextEdit
        Me.PickupStateZipcodeLabel = New System.Windows.Forms.Label
        Me.PickupCityLabel = New System.Windows.Forms.Label
        Me.lblPickupStreet = New System.Windows.Forms.Label
        Me.PickupCrossStreetEdit = New DevExpress.XtraEditors.TextEdit
        Me.lblPickupCrossStreet = New System.Windows.Forms.Label
        Me.StudentGroup = New System.Windows.Forms.GroupBox
        Me.SelectStudentButton = New System.Windows.Forms.Button
        Me.CellPhoneEdit = New DevExpress.XtraEditors.TextEdit
        Me.WorkPhoneEdit = New DevExpress.XtraEditors.TextEdit
        Me.HomePhoneEdit = New DevExpress.XtraEditors.TextEdit
        Me.FullAddressMemo = New DevExpress.XtraEditors.MemoEdit
        Me.StudentNameEdit = New DevExpress.XtraEditors.TextEdit
        Me.CellPhoneLabel = New System.Windows.Forms.Label
        Me.WorkPhoneLabel = New System.Windows.Forms.Label
        Me.HomePhoneLabel = New System.Windows.Forms.Label
        Me.StudentAddressLabel = New System.Windows.Forms.Label
        Me.NameLabel = New System.Windows.Forms.Label
        Me.DmvAppointmentLabel = New System.Windows.Forms.Label
        Me.ValidationErrors = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.AuthorizationRules = New Csla.Windows.ReadWriteAuthorization(Me.components)
        Me.PrintReport2Button = New System.Windows.Forms.Button
        Me.PrintReport1Button = New System.Windows.Forms.Button
        Me.RefreshBindingSource = New Csla.Windows.BindingSourceRefresh(Me.components)
        Me.AppointmentTimeEdit = New DevExpress.XtraEditors.TimeEdit
        Me.ArrivingTimeEdit = New DevExpress.XtraEditors.TimeEdit
        Me.NotesGroup.SuspendLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceptionistLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentMethodLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaidEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AppointmentGroup.SuspendLayout()
        CType(Me.InstructorLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkuAppointmentStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PickupLocationGroup.SuspendLayout()
        CType(Me.PickupStateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PickupZipcodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PickupCityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PickupAddress2Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PickupAddress1Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PickupCrossStreetEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StudentGroup.SuspendLayout()
        CType(Me.CellPhoneEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorkPhoneEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HomePhoneEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FullAddressMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudentNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationErrors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArrivingTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AuthorizationRules.SetApplyAuthorization(Me.CloseButton, False)
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = ImageResources.GetBitmap002()
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(850, 119)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(88, 24)
        Me.CloseButton.TabIndex = 7
        Me.CloseButton.Text = "&Quit"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'ApplyButton
        '
        Me.ApplyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AuthorizationRules.SetApplyAuthorization(Me.ApplyButton, False)
        Me.ApplyButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ApplyButton.Image = ImageResources.GetBitmap004()
        Me.ApplyButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ApplyButton.Location = New System.Drawing.Point(850, 57)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(88, 24)
        Me.ApplyButton.TabIndex = 5
        Me.ApplyButton.Text = "&Apply"
        Me.ApplyButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AuthorizationRules.SetApplyAuthorization(Me.CancelButton, False)
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.GetBitmap020()
        Me.CancelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CancelButton.Location = New System.Drawing.Point(850, 88)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(88, 24)
        Me.CancelButton.TabIndex = 6
        Me.CancelButton.Text = "&Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AuthorizationRules.SetApplyAuthorization(Me.OKButton, False)
        Me.OKButton.Image = ImageResources.GetBitmap003()
        Me.OKButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OKButton.Location = New System.Drawing.Point(850, 26)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(88, 24)
        Me.OKButton.TabIndex = 4
        Me.OKButton.Text = "&OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'NotesGroup
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.NotesGroup, False)
        Me.NotesGroup.Controls.Add(Me.CommentsLabel)
        Me.NotesGroup.Controls.Add(Me.NotesMemo)
        Me.NotesGroup.Controls.Add(Me.ReceptionistLookUp)
        Me.NotesGroup.Controls.Add(Me.PaymentMethodLookUp)
        Me.NotesGroup.Controls.Add(Me.PaidEdit)
        Me.NotesGroup.Controls.Add(Me.DueEdit)
        Me.NotesGroup.Controls.Add(Me.ReceptionistLabel)
        Me.NotesGroup.Controls.Add(Me.PaymentMethodLabel)
        Me.NotesGroup.Controls.Add(Me.PaidLabel)
        Me.NotesGroup.Controls.Add(Me.DueLabel)
        Me.NotesGroup.Location = New System.Drawing.Point(415, 241)
        Me.NotesGroup.Name = "NotesGroup"
        Me.NotesGroup.Size = New System.Drawing.Size(343, 157)
        Me.NotesGroup.TabIndex = 3
        Me.NotesGroup.TabStop = False
        Me.NotesGroup.Text = "Contact Care Driving :"
        '
        'CommentsLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.CommentsLabel, False)
        Me.CommentsLabel.AutoSize = True
        Me.CommentsLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CommentsLabel.Location = New System.Drawing.Point(19, 121)
        Me.CommentsLabel.Name = "CommentsLabel"
        Me.CommentsLabel.Size = New System.Drawing.Size(38, 13)
        Me.CommentsLabel.TabIndex = 0
        Me.CommentsLabel.Text = "Notes:"
        '
        'NotesMemo
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.NotesMemo, False)
        Me.NotesMemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "Comment", True))
        Me.NotesMemo.Location = New System.Drawing.Point(132, 121)
        Me.NotesMemo.Name = "NotesMemo"
        Me.NotesMemo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NotesMemo.Size = New System.Drawing.Size(193, 20)
        Me.NotesMemo.TabIndex = 5
        '
        'AppointmentBindingSource
        '
        Me.AppointmentBindingSource.DataSource = GetType(SolroVia.Library.DmvAppointment)
        Me.RefreshBindingSource.SetReadValuesOnChange(Me.AppointmentBindingSource, True)
        '
        'ReceptionistLookUp
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.ReceptionistLookUp, False)
        Me.ReceptionistLookUp.Location = New System.Drawing.Point(131, 95)
        Me.ReceptionistLookUp.Name = "ReceptionistLookUp"
        Me.ReceptionistLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReceptionistLookUp.Size = New System.Drawing.Size(101, 20)
        Me.ReceptionistLookUp.TabIndex = 4
        '
        'PaymentMethodLookUp
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.PaymentMethodLookUp, False)
        Me.PaymentMethodLookUp.Location = New System.Drawing.Point(132, 70)
        Me.PaymentMethodLookUp.Name = "PaymentMethodLookUp"
        Me.PaymentMethodLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PaymentMethodLookUp.Size = New System.Drawing.Size(101, 20)
        Me.PaymentMethodLookUp.TabIndex = 3
        '
        'PaidEdit
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.PaidEdit, False)
        Me.PaidEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "Paid", True))
        Me.PaidEdit.Location = New System.Drawing.Point(132, 45)
        Me.PaidEdit.Name = "PaymentEdit"
        Me.PaidEdit.Properties.Mask.EditMask = "c"
        Me.PaidEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PaidEdit.Properties.Mask.SaveLiteral = False
        Me.PaidEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PaidEdit.Size = New System.Drawing.Size(100, 20)
        Me.PaidEdit.TabIndex = 2
        '
        'DueEdit
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.DueEdit, False)
        Me.DueEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "Due", True))
        Me.DueEdit.Location = New System.Drawing.Point(132, 20)
        Me.DueEdit.Name = "AmountEdit"
        Me.DueEdit.Properties.Mask.EditMask = "c"
        Me.DueEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DueEdit.Properties.Mask.SaveLiteral = False
        Me.DueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DueEdit.Size = New System.Drawing.Size(100, 20)
        Me.DueEdit.TabIndex = 1
        '
        'ReceptionistLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.ReceptionistLabel, False)
        Me.ReceptionistLabel.AutoSize = True
        Me.ReceptionistLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ReceptionistLabel.Location = New System.Drawing.Point(19, 98)
        Me.ReceptionistLabel.Name = "ReceptionistLabel"
        Me.ReceptionistLabel.Size = New System.Drawing.Size(69, 13)
        Me.ReceptionistLabel.TabIndex = 0
        Me.ReceptionistLabel.Text = "Receptionist:"
        '
        'PaymentMethodLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.PaymentMethodLabel, False)
        Me.PaymentMethodLabel.AutoSize = True
        Me.PaymentMethodLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PaymentMethodLabel.Location = New System.Drawing.Point(19, 73)
        Me.PaymentMethodLabel.Name = "PaymentMethodLabel"
        Me.PaymentMethodLabel.Size = New System.Drawing.Size(90, 13)
        Me.PaymentMethodLabel.TabIndex = 0
        Me.PaymentMethodLabel.Text = "Payment Metod:"
        '
        'PaidLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.PaidLabel, False)
        Me.PaidLabel.AutoSize = True
        Me.PaidLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PaidLabel.Location = New System.Drawing.Point(19, 48)
        Me.PaidLabel.Name = "PaymentLabel"
        Me.PaidLabel.Size = New System.Drawing.Size(31, 13)
        Me.PaidLabel.TabIndex = 0
        Me.PaidLabel.Text = "Paid:"
        '
        'DueLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.DueLabel, False)
        Me.DueLabel.AutoSize = True
        Me.DueLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DueLabel.Location = New System.Drawing.Point(19, 23)
        Me.DueLabel.Name = "AmountLabel"
        Me.DueLabel.Size = New System.Drawing.Size(30, 13)
        Me.DueLabel.TabIndex = 0
        Me.DueLabel.Text = "Cost:"
        '
        'AppointmentGroup
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.AppointmentGroup, False)
        Me.AppointmentGroup.Controls.Add(Me.ArrivingTimeEdit)
        Me.AppointmentGroup.Controls.Add(Me.AppointmentTimeEdit)
        Me.AppointmentGroup.Controls.Add(Me.InstructorLookUp)
        Me.AppointmentGroup.Controls.Add(Me.InstructorLabel)
        Me.AppointmentGroup.Controls.Add(Me.lkuAppointmentStatus)
        Me.AppointmentGroup.Controls.Add(Me.AppointmentStatusLabel)
        Me.AppointmentGroup.Controls.Add(Me.AppointmentDateEdit)
        Me.AppointmentGroup.Controls.Add(Me.ArrivingTimeLabel)
        Me.AppointmentGroup.Controls.Add(Me.AppointmentTimeLabel)
        Me.AppointmentGroup.Controls.Add(Me.AppointmentDateLabel)
        Me.AppointmentGroup.Location = New System.Drawing.Point(35, 241)
        Me.AppointmentGroup.Name = "PaymentGroup"
        Me.AppointmentGroup.Size = New System.Drawing.Size(343, 157)
        Me.AppointmentGroup.TabIndex = 2
        Me.AppointmentGroup.TabStop = False
        Me.AppointmentGroup.Text = "Appointment Information :"
        '
        'InstructorLookUp
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.InstructorLookUp, False)
        Me.InstructorLookUp.Location = New System.Drawing.Point(126, 25)
        Me.InstructorLookUp.Name = "InstructorLookUp"
        Me.InstructorLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.InstructorLookUp.Size = New System.Drawing.Size(157, 20)
        Me.InstructorLookUp.TabIndex = 1
        '
        'InstructorLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.InstructorLabel, False)
        Me.InstructorLabel.AutoSize = True
        Me.InstructorLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InstructorLabel.Location = New System.Drawing.Point(14, 28)
        Me.InstructorLabel.Name = "InstructorLabel"
        Me.InstructorLabel.Size = New System.Drawing.Size(54, 13)
        Me.InstructorLabel.TabIndex = 0
        Me.InstructorLabel.Text = "Instructor:"
        '
        'lkuAppointmentStatus
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.lkuAppointmentStatus, False)
        Me.lkuAppointmentStatus.Location = New System.Drawing.Point(126, 51)
        Me.lkuAppointmentStatus.Name = "lkuAppointmentStatus"
        Me.lkuAppointmentStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkuAppointmentStatus.Size = New System.Drawing.Size(155, 20)
        Me.lkuAppointmentStatus.TabIndex = 2
        '
        'AppointmentStatusLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.AppointmentStatusLabel, False)
        Me.AppointmentStatusLabel.AutoSize = True
        Me.AppointmentStatusLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AppointmentStatusLabel.Location = New System.Drawing.Point(13, 54)
        Me.AppointmentStatusLabel.Name = "AppointmentStatusLabel"
        Me.AppointmentStatusLabel.Size = New System.Drawing.Size(102, 13)
        Me.AppointmentStatusLabel.TabIndex = 0
        Me.AppointmentStatusLabel.Text = "Appointment Status:"
        '
        'AppointmentDateEdit
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.AppointmentDateEdit, False)
        Me.AppointmentDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "AppointmentDate", True))
        Me.AppointmentDateEdit.EditValue = Nothing
        Me.AppointmentDateEdit.Location = New System.Drawing.Point(126, 76)
        Me.AppointmentDateEdit.Name = "AppointmentDateEdit"
        Me.AppointmentDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AppointmentDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.AppointmentDateEdit.Size = New System.Drawing.Size(100, 20)
        Me.AppointmentDateEdit.TabIndex = 3
        '
        'ArrivingTimeLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.ArrivingTimeLabel, False)
        Me.ArrivingTimeLabel.AutoSize = True
        Me.ArrivingTimeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ArrivingTimeLabel.Location = New System.Drawing.Point(13, 129)
        Me.ArrivingTimeLabel.Name = "ArrivingTimeLabel"
        Me.ArrivingTimeLabel.Size = New System.Drawing.Size(71, 13)
        Me.ArrivingTimeLabel.TabIndex = 0
        Me.ArrivingTimeLabel.Text = "Arriving Time:"
        '
        'AppointmentTimeLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.AppointmentTimeLabel, False)
        Me.AppointmentTimeLabel.AutoSize = True
        Me.AppointmentTimeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AppointmentTimeLabel.Location = New System.Drawing.Point(13, 104)
        Me.AppointmentTimeLabel.Name = "AppointmentTimeLabel"
        Me.AppointmentTimeLabel.Size = New System.Drawing.Size(95, 13)
        Me.AppointmentTimeLabel.TabIndex = 0
        Me.AppointmentTimeLabel.Text = "Appointment Time:"
        '
        'AppointmentDateLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.AppointmentDateLabel, False)
        Me.AppointmentDateLabel.AutoSize = True
        Me.AppointmentDateLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AppointmentDateLabel.Location = New System.Drawing.Point(13, 79)
        Me.AppointmentDateLabel.Name = "AppointmentDateLabel"
        Me.AppointmentDateLabel.Size = New System.Drawing.Size(95, 13)
        Me.AppointmentDateLabel.TabIndex = 0
        Me.AppointmentDateLabel.Text = "Appointment Date:"
        '
        'PickupLocationGroup
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.PickupLocationGroup, False)
        Me.PickupLocationGroup.Controls.Add(Me.CopyAddressButton)
        Me.PickupLocationGroup.Controls.Add(Me.PickupStateEdit)
        Me.PickupLocationGroup.Controls.Add(Me.PickupZipcodeEdit)
        Me.PickupLocationGroup.Controls.Add(Me.PickupCityEdit)
        Me.PickupLocationGroup.Controls.Add(Me.PickupAddress2Edit)
        Me.PickupLocationGroup.Controls.Add(Me.PickupAddress1Edit)
        Me.PickupLocationGroup.Controls.Add(Me.PickupStateZipcodeLabel)
        Me.PickupLocationGroup.Controls.Add(Me.PickupCityLabel)
        Me.PickupLocationGroup.Controls.Add(Me.lblPickupStreet)
        Me.PickupLocationGroup.Controls.Add(Me.PickupCrossStreetEdit)
        Me.PickupLocationGroup.Controls.Add(Me.lblPickupCrossStreet)
        Me.PickupLocationGroup.Location = New System.Drawing.Point(415, 49)
        Me.PickupLocationGroup.Name = "AppointmentGroup"
        Me.PickupLocationGroup.Size = New System.Drawing.Size(343, 173)
        Me.PickupLocationGroup.TabIndex = 1
        Me.PickupLocationGroup.TabStop = False
        Me.PickupLocationGroup.Text = "Appointment Pickup Location : "
        '
        'CopyAddressButton
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.CopyAddressButton, False)
        Me.CopyAddressButton.ImageIndex = 2
        Me.CopyAddressButton.ImageList = Me.ButtonImages
        Me.CopyAddressButton.Location = New System.Drawing.Point(288, 21)
        Me.CopyAddressButton.Name = "CopyAddressButton"
        Me.CopyAddressButton.Size = New System.Drawing.Size(37, 23)
        Me.CopyAddressButton.TabIndex = 2
        Me.CopyAddressButton.UseVisualStyleBackColor = True
        '
        'ButtonImages
        '
        Me.ButtonImages.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ButtonImages.TransparentColor = System.Drawing.Color.Transparent
        Me.ButtonImages.Images.SetKeyName(0, "")
        Me.ButtonImages.Images.SetKeyName(1, "")
        Me.ButtonImages.Images.SetKeyName(2, "arrow.bmp")
        '
        'PickupStateEdit
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.PickupStateEdit, False)
        Me.PickupStateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "PickupState", True))
        Me.PickupStateEdit.Location = New System.Drawing.Point(124, 95)
        Me.PickupStateEdit.Name = "PickupStateEdit"
        Me.PickupStateEdit.Size = New System.Drawing.Size(70, 20)
        Me.PickupStateEdit.TabIndex = 5
        '
        'PickupZipcodeEdit
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.PickupZipcodeEdit, False)
        Me.PickupZipcodeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "PickupZipcode", True))
        Me.PickupZipcodeEdit.Location = New System.Drawing.Point(197, 95)
        Me.PickupZipcodeEdit.Name = "PickupZipcodeEdit"
        Me.PickupZipcodeEdit.Properties.Mask.EditMask = "99999"
        Me.PickupZipcodeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.PickupZipcodeEdit.Properties.Mask.SaveLiteral = False
        Me.PickupZipcodeEdit.Properties.Mask.ShowPlaceHolders = False
        Me.PickupZipcodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PickupZipcodeEdit.Properties.MaxLength = 10
        Me.PickupZipcodeEdit.Size = New System.Drawing.Size(81, 20)
        Me.PickupZipcodeEdit.TabIndex = 6
        '
        'PickupCityEdit
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.PickupCityEdit, False)
        Me.PickupCityEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "PickupCity", True))
        Me.PickupCityEdit.Location = New System.Drawing.Point(124, 71)
        Me.PickupCityEdit.Name = "PickupCityEdit"
        Me.PickupCityEdit.Size = New System.Drawing.Size(154, 20)
        Me.PickupCityEdit.TabIndex = 4
        '
        'PickupAddress2Edit
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.PickupAddress2Edit, False)
        Me.PickupAddress2Edit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "PickupAddress2", True))
        Me.PickupAddress2Edit.Location = New System.Drawing.Point(124, 47)
        Me.PickupAddress2Edit.Name = "PickupAddress2Edit"
        Me.PickupAddress2Edit.Size = New System.Drawing.Size(154, 20)
        Me.PickupAddress2Edit.TabIndex = 3
        '
        'PickupAddress1Edit
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.PickupAddress1Edit, False)
        Me.PickupAddress1Edit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "PickupAddress1", True))
        Me.PickupAddress1Edit.Location = New System.Drawing.Point(124, 23)
        Me.PickupAddress1Edit.Name = "PickupAddress1Edit"
        Me.PickupAddress1Edit.Size = New System.Drawing.Size(154, 20)
        Me.PickupAddress1Edit.TabIndex = 1
        '
        'PickupStateZipcodeLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.PickupStateZipcodeLabel, False)
        Me.PickupStateZipcodeLabel.AutoSize = True
        Me.PickupStateZipcodeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PickupStateZipcodeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PickupStateZipcodeLabel.Location = New System.Drawing.Point(17, 98)
        Me.PickupStateZipcodeLabel.Name = "PickupStateZipcodeLabel"
        Me.PickupStateZipcodeLabel.Size = New System.Drawing.Size(55, 13)
        Me.PickupStateZipcodeLabel.TabIndex = 0
        Me.PickupStateZipcodeLabel.Text = "State/Zip:"
        '
        'PickupCityLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.PickupCityLabel, False)
        Me.PickupCityLabel.AutoSize = True
        Me.PickupCityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PickupCityLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PickupCityLabel.Location = New System.Drawing.Point(17, 74)
        Me.PickupCityLabel.Name = "PickupCityLabel"
        Me.PickupCityLabel.Size = New System.Drawing.Size(30, 13)
        Me.PickupCityLabel.TabIndex = 0
        Me.PickupCityLabel.Text = "City:"
        '
        'lblPickupStreet
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.lblPickupStreet, False)
        Me.lblPickupStreet.AutoSize = True
        Me.lblPickupStreet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPickupStreet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblPickupStreet.Location = New System.Drawing.Point(17, 26)
        Me.lblPickupStreet.Name = "lblPickupStreet"
        Me.lblPickupStreet.Size = New System.Drawing.Size(41, 13)
        Me.lblPickupStreet.TabIndex = 0
        Me.lblPickupStreet.Text = "Street:"
        '
        'PickupCrossStreetEdit
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.PickupCrossStreetEdit, False)
        Me.PickupCrossStreetEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "PickupXStreet", True))
        Me.PickupCrossStreetEdit.Location = New System.Drawing.Point(124, 121)
        Me.PickupCrossStreetEdit.Name = "PickupCrossStreetEdit"
        Me.PickupCrossStreetEdit.Size = New System.Drawing.Size(154, 20)
        Me.PickupCrossStreetEdit.TabIndex = 7
        '
        'lblPickupCrossStreet
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.lblPickupCrossStreet, False)
        Me.lblPickupCrossStreet.AutoSize = True
        Me.lblPickupCrossStreet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblPickupCrossStreet.Location = New System.Drawing.Point(17, 122)
        Me.lblPickupCrossStreet.Name = "lblPickupCrossStreet"
        Me.lblPickupCrossStreet.Size = New System.Drawing.Size(67, 13)
        Me.lblPickupCrossStreet.TabIndex = 0
        Me.lblPickupCrossStreet.Text = "Cross Street:"
        '
        'StudentGroup
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.StudentGroup, False)
        Me.StudentGroup.Controls.Add(Me.SelectStudentButton)
        Me.StudentGroup.Controls.Add(Me.CellPhoneEdit)
        Me.StudentGroup.Controls.Add(Me.WorkPhoneEdit)
        Me.StudentGroup.Controls.Add(Me.HomePhoneEdit)
        Me.StudentGroup.Controls.Add(Me.FullAddressMemo)
        Me.StudentGroup.Controls.Add(Me.StudentNameEdit)
        Me.StudentGroup.Controls.Add(Me.CellPhoneLabel)
        Me.StudentGroup.Controls.Add(Me.WorkPhoneLabel)
        Me.StudentGroup.Controls.Add(Me.HomePhoneLabel)
        Me.StudentGroup.Controls.Add(Me.StudentAddressLabel)
        Me.StudentGroup.Controls.Add(Me.NameLabel)
        Me.StudentGroup.Location = New System.Drawing.Point(35, 49)
        Me.StudentGroup.Name = "GroupBox1"
        Me.StudentGroup.Size = New System.Drawing.Size(343, 173)
        Me.StudentGroup.TabIndex = 0
        Me.StudentGroup.TabStop = False
        Me.StudentGroup.Text = "Student Information :"
        '
        'SelectStudentButton
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.SelectStudentButton, False)
        Me.SelectStudentButton.Location = New System.Drawing.Point(297, 20)
        Me.SelectStudentButton.Name = "SelectStudentButton"
        Me.SelectStudentButton.Size = New System.Drawing.Size(37, 21)
        Me.SelectStudentButton.TabIndex = 1
        Me.SelectStudentButton.Text = "...."
        Me.SelectStudentButton.UseVisualStyleBackColor = True
        '
        'CellPhoneEdit
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.CellPhoneEdit, False)
        Me.CellPhoneEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "CellPhone", True))
        Me.CellPhoneEdit.Location = New System.Drawing.Point(95, 140)
        Me.CellPhoneEdit.Name = "CellPhoneEdit"
        Me.CellPhoneEdit.Properties.Mask.EditMask = "(000) 000-0000"
        Me.CellPhoneEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.CellPhoneEdit.Properties.Mask.SaveLiteral = False
        Me.CellPhoneEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CellPhoneEdit.Properties.ReadOnly = True
        Me.CellPhoneEdit.Size = New System.Drawing.Size(109, 20)
        Me.CellPhoneEdit.TabIndex = 0
        '
        'WorkPhoneEdit
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.WorkPhoneEdit, False)
        Me.WorkPhoneEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "WorkPhone", True))
        Me.WorkPhoneEdit.Location = New System.Drawing.Point(95, 115)
        Me.WorkPhoneEdit.Name = "WorkPhoneEdit"
        Me.WorkPhoneEdit.Properties.Mask.EditMask = "(000) 000-0000"
        Me.WorkPhoneEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.WorkPhoneEdit.Properties.Mask.SaveLiteral = False
        Me.WorkPhoneEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.WorkPhoneEdit.Properties.ReadOnly = True
        Me.WorkPhoneEdit.Size = New System.Drawing.Size(109, 20)
        Me.WorkPhoneEdit.TabIndex = 0
        '
        'HomePhoneEdit
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.HomePhoneEdit, False)
        Me.HomePhoneEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "HomePhone", True))
        Me.HomePhoneEdit.Location = New System.Drawing.Point(95, 90)
        Me.HomePhoneEdit.Name = "HomePhoneEdit"
        Me.HomePhoneEdit.Properties.Mask.EditMask = "(000) 000-0000"
        Me.HomePhoneEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.HomePhoneEdit.Properties.Mask.SaveLiteral = False
        Me.HomePhoneEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.HomePhoneEdit.Properties.ReadOnly = True
        Me.HomePhoneEdit.Size = New System.Drawing.Size(109, 20)
        Me.HomePhoneEdit.TabIndex = 0
        '
        'FullAddressMemo
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.FullAddressMemo, False)
        Me.FullAddressMemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "FullAddress", True))
        Me.FullAddressMemo.Location = New System.Drawing.Point(95, 46)
        Me.FullAddressMemo.Name = "FullAddressMemo"
        Me.FullAddressMemo.Properties.ReadOnly = True
        Me.FullAddressMemo.Size = New System.Drawing.Size(239, 39)
        Me.FullAddressMemo.TabIndex = 0
        '
        'StudentNameEdit
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.StudentNameEdit, False)
        Me.StudentNameEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "FullName", True))
        Me.StudentNameEdit.Location = New System.Drawing.Point(95, 22)
        Me.StudentNameEdit.Name = "StudentNameEdit"
        Me.StudentNameEdit.Properties.ReadOnly = True
        Me.StudentNameEdit.Size = New System.Drawing.Size(197, 20)
        Me.StudentNameEdit.TabIndex = 0
        '
        'CellPhoneLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.CellPhoneLabel, False)
        Me.CellPhoneLabel.AutoSize = True
        Me.CellPhoneLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CellPhoneLabel.Location = New System.Drawing.Point(14, 143)
        Me.CellPhoneLabel.Name = "CellPhoneLabel"
        Me.CellPhoneLabel.Size = New System.Drawing.Size(61, 13)
        Me.CellPhoneLabel.TabIndex = 0
        Me.CellPhoneLabel.Text = "Cell Phone:"
        '
        'WorkPhoneLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.WorkPhoneLabel, False)
        Me.WorkPhoneLabel.AutoSize = True
        Me.WorkPhoneLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.WorkPhoneLabel.Location = New System.Drawing.Point(14, 118)
        Me.WorkPhoneLabel.Name = "WorkPhoneLabel"
        Me.WorkPhoneLabel.Size = New System.Drawing.Size(70, 13)
        Me.WorkPhoneLabel.TabIndex = 0
        Me.WorkPhoneLabel.Text = "Work Phone:"
        '
        'HomePhoneLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.HomePhoneLabel, False)
        Me.HomePhoneLabel.AutoSize = True
        Me.HomePhoneLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HomePhoneLabel.Location = New System.Drawing.Point(14, 93)
        Me.HomePhoneLabel.Name = "HomePhoneLabel"
        Me.HomePhoneLabel.Size = New System.Drawing.Size(72, 13)
        Me.HomePhoneLabel.TabIndex = 0
        Me.HomePhoneLabel.Text = "Home Phone:"
        '
        'StudentAddressLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.StudentAddressLabel, False)
        Me.StudentAddressLabel.AutoSize = True
        Me.StudentAddressLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StudentAddressLabel.Location = New System.Drawing.Point(14, 49)
        Me.StudentAddressLabel.Name = "StudentAddressLabel"
        Me.StudentAddressLabel.Size = New System.Drawing.Size(48, 13)
        Me.StudentAddressLabel.TabIndex = 0
        Me.StudentAddressLabel.Text = "Address:"
        '
        'NameLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.NameLabel, False)
        Me.NameLabel.AutoSize = True
        Me.NameLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.NameLabel.Location = New System.Drawing.Point(14, 25)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(38, 13)
        Me.NameLabel.TabIndex = 0
        Me.NameLabel.Text = "Name:"
        '
        'DmvAppointmentLabel
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.DmvAppointmentLabel, False)
        Me.DmvAppointmentLabel.AutoSize = True
        Me.DmvAppointmentLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DmvAppointmentLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DmvAppointmentLabel.Location = New System.Drawing.Point(31, 15)
        Me.DmvAppointmentLabel.Name = "DmvAppointmentLabel"
        Me.DmvAppointmentLabel.Size = New System.Drawing.Size(254, 23)
        Me.DmvAppointmentLabel.TabIndex = 0
        Me.DmvAppointmentLabel.Text = "Miscellaneous Appointment"
        '
        'ValidationErrors
        '
        Me.ValidationErrors.ContainerControl = Me
        Me.ValidationErrors.DataSource = Me.AppointmentBindingSource
        '
        'PrintReport2Button
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.PrintReport2Button, False)
        Me.PrintReport2Button.Enabled = False
        Me.PrintReport2Button.Image = ImageResources.GetBitmap098()
        Me.PrintReport2Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintReport2Button.Location = New System.Drawing.Point(186, 442)
        Me.PrintReport2Button.Name = "PrintReport2Button"
        Me.PrintReport2Button.Size = New System.Drawing.Size(141, 24)
        Me.PrintReport2Button.TabIndex = 0
        Me.PrintReport2Button.Text = "Copy Student Address"
        Me.PrintReport2Button.UseVisualStyleBackColor = True
        '
        'PrintReport1Button
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.PrintReport1Button, False)
        Me.PrintReport1Button.Enabled = False
        Me.PrintReport1Button.Image = ImageResources.GetBitmap046()
        Me.PrintReport1Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintReport1Button.Location = New System.Drawing.Point(39, 442)
        Me.PrintReport1Button.Name = "PrintReport1Button"
        Me.PrintReport1Button.Size = New System.Drawing.Size(141, 24)
        Me.PrintReport1Button.TabIndex = 0
        Me.PrintReport1Button.Text = "Appointment Card"
        Me.PrintReport1Button.UseVisualStyleBackColor = True
        '
        'AppointmentTimeEdit
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.AppointmentTimeEdit, False)
        Me.AppointmentTimeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "AppointmentTime", True))
        Me.AppointmentTimeEdit.EditValue = New Date(CType(0, Long))
        Me.AppointmentTimeEdit.Location = New System.Drawing.Point(126, 101)
        Me.AppointmentTimeEdit.Name = "AppointmentTimeEdit"
        Me.AppointmentTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.AppointmentTimeEdit.Properties.EditFormat.FormatString = "HH:mm"
        Me.AppointmentTimeEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.AppointmentTimeEdit.Properties.Mask.EditMask = "HH:mm"
        Me.AppointmentTimeEdit.Properties.Mask.SaveLiteral = False
        Me.AppointmentTimeEdit.Size = New System.Drawing.Size(100, 20)
        Me.AppointmentTimeEdit.TabIndex = 4
        '
        'ArrivingTimeEdit
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me.ArrivingTimeEdit, False)
        Me.ArrivingTimeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AppointmentBindingSource, "ArrivingTime", True))
        Me.ArrivingTimeEdit.EditValue = New Date(CType(0, Long))
        Me.ArrivingTimeEdit.Location = New System.Drawing.Point(126, 126)
        Me.ArrivingTimeEdit.Name = "ArrivingTimeEdit"
        Me.ArrivingTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.ArrivingTimeEdit.Properties.EditFormat.FormatString = "HH:mm"
        Me.ArrivingTimeEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ArrivingTimeEdit.Properties.Mask.EditMask = "HH:mm"
        Me.ArrivingTimeEdit.Properties.Mask.SaveLiteral = False
        Me.ArrivingTimeEdit.Size = New System.Drawing.Size(100, 20)
        Me.ArrivingTimeEdit.TabIndex = 5
        '
        'DmvAppointmentEditForm
        '
        Me.AuthorizationRules.SetApplyAuthorization(Me, False)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PrintReport2Button)
        Me.Controls.Add(Me.PrintReport1Button)
        Me.Controls.Add(Me.DmvAppointmentLabel)
        Me.Controls.Add(Me.StudentGroup)
        Me.Controls.Add(Me.PickupLocationGroup)
        Me.Controls.Add(Me.NotesGroup)
        Me.Controls.Add(Me.AppointmentGroup)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OKButton)
        Me.Name = "DmvAppointmentEditForm"
        Me.Size = New System.Drawing.Size(956, 585)
        Me.NotesGroup.ResumeLayout(False)
        Me.NotesGroup.PerformLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceptionistLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentMethodLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaidEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AppointmentGroup.ResumeLayout(False)
        Me.AppointmentGroup.PerformLayout()
        CType(Me.InstructorLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkuAppointmentStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PickupLocationGroup.ResumeLayout(False)
        Me.PickupLocationGroup.PerformLayout()
        CType(Me.PickupStateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PickupZipcodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PickupCityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PickupAddress2Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PickupAddress1Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PickupCrossStreetEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StudentGroup.ResumeLayout(False)
        Me.StudentGroup.PerformLayout()
        CType(Me.CellPhoneEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorkPhoneEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HomePhoneEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FullAddressMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudentNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationErrors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArrivingTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents NotesGroup As System.Windows.Forms.GroupBox
    Friend WithEvents CommentsLabel As System.Windows.Forms.Label
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents ReceptionistLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PaymentMethodLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PaidEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReceptionistLabel As System.Windows.Forms.Label
    Friend WithEvents PaymentMethodLabel As System.Windows.Forms.Label
    Friend WithEvents PaidLabel As System.Windows.Forms.Label
    Friend WithEvents DueLabel As System.Windows.Forms.Label
    Friend WithEvents AppointmentGroup As System.Windows.Forms.GroupBox
    Friend WithEvents InstructorLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents InstructorLabel As System.Windows.Forms.Label
    Friend WithEvents lkuAppointmentStatus As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AppointmentStatusLabel As System.Windows.Forms.Label
    Friend WithEvents AppointmentDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ArrivingTimeLabel As System.Windows.Forms.Label
    Friend WithEvents AppointmentTimeLabel As System.Windows.Forms.Label
    Friend WithEvents AppointmentDateLabel As System.Windows.Forms.Label
    Friend WithEvents PickupLocationGroup As System.Windows.Forms.GroupBox
    Friend WithEvents PickupStateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PickupZipcodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PickupCityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PickupAddress2Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PickupAddress1Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PickupStateZipcodeLabel As System.Windows.Forms.Label
    Friend WithEvents PickupCityLabel As System.Windows.Forms.Label
    Friend WithEvents lblPickupStreet As System.Windows.Forms.Label
    Friend WithEvents PickupCrossStreetEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPickupCrossStreet As System.Windows.Forms.Label
    Friend WithEvents StudentGroup As System.Windows.Forms.GroupBox
    Friend WithEvents FullAddressMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents StudentNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CellPhoneLabel As System.Windows.Forms.Label
    Friend WithEvents WorkPhoneLabel As System.Windows.Forms.Label
    Friend WithEvents HomePhoneLabel As System.Windows.Forms.Label
    Friend WithEvents StudentAddressLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents CellPhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WorkPhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HomePhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SelectStudentButton As System.Windows.Forms.Button
    Friend WithEvents DmvAppointmentLabel As System.Windows.Forms.Label
    Friend WithEvents AuthorizationRules As Csla.Windows.ReadWriteAuthorization
    Friend WithEvents ValidationErrors As System.Windows.Forms.ErrorProvider
    Friend WithEvents RefreshBindingSource As Csla.Windows.BindingSourceRefresh
    Friend WithEvents AppointmentBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ButtonImages As System.Windows.Forms.ImageList
    Friend WithEvents PrintReport2Button As System.Windows.Forms.Button
    Friend WithEvents PrintReport1Button As System.Windows.Forms.Button
    Friend WithEvents CopyAddressButton As System.Windows.Forms.Button
    Friend WithEvents AppointmentTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents ArrivingTimeEdit As DevExpress.XtraEditors.TimeEdit

End Class
