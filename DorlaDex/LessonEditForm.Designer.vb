<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LessonEditForm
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
        Me.MemoNotes = New DevExpress.XtraEditors.MemoExEdit
        Me.LessonBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtLessonPaid = New DevExpress.XtraEditors.TextEdit
        Me.teEnd = New DevExpress.XtraEditors.TimeEdit
        Me.teStart = New DevExpress.XtraEditors.TimeEdit
        Me.lkuLessonType = New DevExpress.XtraEditors.LookUpEdit
        Me.lkuInstructor = New DevExpress.XtraEditors.LookUpEdit
        Me.dteEnd = New DevExpress.XtraEditors.DateEdit
        Me.dteStart = New DevExpress.XtraEditors.DateEdit
        Me.lblComment = New System.Windows.Forms.Label
        Me.lblPayment = New System.Windows.Forms.Label
        Me.lblLessonEnd = New System.Windows.Forms.Label
        Me.lblLessonStart = New System.Windows.Forms.Label
        Me.lblLessonType = New System.Windows.Forms.Label
        Me.lblInstructor = New System.Windows.Forms.Label
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.OKButton = New System.Windows.Forms.Button
        Me.BindingSourceRefresh = New Csla.Windows.BindingSourceRefresh(Me.components)
        Me.ReadWriteAuthorization = New Csla.Windows.ReadWriteAuthorization(Me.components)
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.MemoNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LessonBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLessonPaid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkuLessonType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkuInstructor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEnd.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MemoNotes
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.MemoNotes, False)
        Me.MemoNotes.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.LessonBindingSource, "Comment", True))
        Me.MemoNotes.Location = New System.Drawing.Point(91, 144)
        Me.MemoNotes.Name = "MemoNotes"
        Me.MemoNotes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MemoNotes.Size = New System.Drawing.Size(190, 20)
        Me.MemoNotes.TabIndex = 8
        '
        'LessonBindingSource
        '
        Me.LessonBindingSource.DataSource = GetType(SolroVia.Library.Lesson)
        Me.BindingSourceRefresh.SetReadValuesOnChange(Me.LessonBindingSource, True)
        '
        'txtLessonPaid
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.txtLessonPaid, False)
        Me.txtLessonPaid.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.LessonBindingSource, "Paid", True))
        Me.txtLessonPaid.Location = New System.Drawing.Point(91, 118)
        Me.txtLessonPaid.Name = "txtLessonPaid"
        Me.txtLessonPaid.Size = New System.Drawing.Size(92, 20)
        Me.txtLessonPaid.TabIndex = 7
        '
        'teEnd
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.teEnd, False)
        Me.teEnd.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.LessonBindingSource, "EndTime", True))
        Me.teEnd.EditValue = New Date(2008, 10, 24, 0, 0, 0, 0)
        Me.teEnd.Location = New System.Drawing.Point(189, 92)
        Me.teEnd.Name = "teEnd"
        Me.teEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.teEnd.Size = New System.Drawing.Size(92, 20)
        Me.teEnd.TabIndex = 6
        '
        'teStart
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.teStart, False)
        Me.teStart.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.LessonBindingSource, "StartTime", True))
        Me.teStart.EditValue = New Date(2008, 10, 24, 0, 0, 0, 0)
        Me.teStart.Location = New System.Drawing.Point(189, 66)
        Me.teStart.Name = "teStart"
        Me.teStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.teStart.Size = New System.Drawing.Size(92, 20)
        Me.teStart.TabIndex = 4
        '
        'lkuLessonType
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.lkuLessonType, False)
        Me.lkuLessonType.Location = New System.Drawing.Point(91, 40)
        Me.lkuLessonType.Name = "lkuLessonType"
        Me.lkuLessonType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkuLessonType.Size = New System.Drawing.Size(190, 20)
        Me.lkuLessonType.TabIndex = 2
        '
        'lkuInstructor
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.lkuInstructor, False)
        Me.lkuInstructor.Location = New System.Drawing.Point(91, 14)
        Me.lkuInstructor.Name = "lkuInstructor"
        Me.lkuInstructor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkuInstructor.Size = New System.Drawing.Size(190, 20)
        Me.lkuInstructor.TabIndex = 1
        '
        'dteEnd
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.dteEnd, False)
        Me.dteEnd.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.LessonBindingSource, "EndTime", True))
        Me.dteEnd.EditValue = Nothing
        Me.dteEnd.Location = New System.Drawing.Point(91, 92)
        Me.dteEnd.Name = "dteEnd"
        Me.dteEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEnd.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEnd.Size = New System.Drawing.Size(92, 20)
        Me.dteEnd.TabIndex = 5
        '
        'dteStart
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.dteStart, False)
        Me.dteStart.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.LessonBindingSource, "StartTime", True))
        Me.dteStart.EditValue = Nothing
        Me.dteStart.Location = New System.Drawing.Point(91, 66)
        Me.dteStart.Name = "dteStart"
        Me.dteStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteStart.Size = New System.Drawing.Size(92, 20)
        Me.dteStart.TabIndex = 3
        '
        'lblComment
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.lblComment, False)
        Me.lblComment.AutoSize = True
        Me.lblComment.Location = New System.Drawing.Point(16, 147)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(54, 13)
        Me.lblComment.TabIndex = 19
        Me.lblComment.Text = "Comment:"
        '
        'lblPayment
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.lblPayment, False)
        Me.lblPayment.AutoSize = True
        Me.lblPayment.Location = New System.Drawing.Point(16, 121)
        Me.lblPayment.Name = "lblPayment"
        Me.lblPayment.Size = New System.Drawing.Size(51, 13)
        Me.lblPayment.TabIndex = 16
        Me.lblPayment.Text = "Payment:"
        '
        'lblLessonEnd
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.lblLessonEnd, False)
        Me.lblLessonEnd.AutoSize = True
        Me.lblLessonEnd.Location = New System.Drawing.Point(16, 95)
        Me.lblLessonEnd.Name = "lblLessonEnd"
        Me.lblLessonEnd.Size = New System.Drawing.Size(66, 13)
        Me.lblLessonEnd.TabIndex = 14
        Me.lblLessonEnd.Text = "Lesson End:"
        '
        'lblLessonStart
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.lblLessonStart, False)
        Me.lblLessonStart.AutoSize = True
        Me.lblLessonStart.Location = New System.Drawing.Point(16, 69)
        Me.lblLessonStart.Name = "lblLessonStart"
        Me.lblLessonStart.Size = New System.Drawing.Size(69, 13)
        Me.lblLessonStart.TabIndex = 13
        Me.lblLessonStart.Text = "Lesson Start:"
        '
        'lblLessonType
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.lblLessonType, False)
        Me.lblLessonType.AutoSize = True
        Me.lblLessonType.Location = New System.Drawing.Point(16, 43)
        Me.lblLessonType.Name = "lblLessonType"
        Me.lblLessonType.Size = New System.Drawing.Size(71, 13)
        Me.lblLessonType.TabIndex = 11
        Me.lblLessonType.Text = "Lesson Type:"
        '
        'lblInstructor
        '
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.lblInstructor, False)
        Me.lblInstructor.AutoSize = True
        Me.lblInstructor.Location = New System.Drawing.Point(16, 17)
        Me.lblInstructor.Name = "lblInstructor"
        Me.lblInstructor.Size = New System.Drawing.Size(51, 13)
        Me.lblInstructor.TabIndex = 9
        Me.lblInstructor.Text = "Instructor:"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.Cancel_Button, False)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = ImageResources.GetBitmap020()
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(193, 190)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(88, 24)
        Me.Cancel_Button.TabIndex = 10
        Me.Cancel_Button.Text = "&Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me.OKButton, False)
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKButton.Image = ImageResources.GetBitmap003()
        Me.OKButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OKButton.Location = New System.Drawing.Point(91, 190)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(88, 24)
        Me.OKButton.TabIndex = 9
        Me.OKButton.Text = "&OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        Me.ErrorProvider.DataSource = Me.LessonBindingSource
        '
        'LessonEditForm
        '
        Me.AcceptButton = Me.OKButton
        Me.ReadWriteAuthorization.SetApplyAuthorization(Me, False)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(317, 227)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.MemoNotes)
        Me.Controls.Add(Me.txtLessonPaid)
        Me.Controls.Add(Me.teEnd)
        Me.Controls.Add(Me.teStart)
        Me.Controls.Add(Me.lkuLessonType)
        Me.Controls.Add(Me.lkuInstructor)
        Me.Controls.Add(Me.dteEnd)
        Me.Controls.Add(Me.dteStart)
        Me.Controls.Add(Me.lblComment)
        Me.Controls.Add(Me.lblPayment)
        Me.Controls.Add(Me.lblLessonEnd)
        Me.Controls.Add(Me.lblLessonStart)
        Me.Controls.Add(Me.lblLessonType)
        Me.Controls.Add(Me.lblInstructor)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LessonEditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LessonEditForm"
        CType(Me.MemoNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LessonBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLessonPaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkuLessonType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkuInstructor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEnd.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MemoNotes As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents txtLessonPaid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teEnd As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents teStart As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents lkuLessonType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lkuInstructor As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dteEnd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents lblPayment As System.Windows.Forms.Label
    Friend WithEvents lblLessonEnd As System.Windows.Forms.Label
    Friend WithEvents lblLessonStart As System.Windows.Forms.Label
    Friend WithEvents lblLessonType As System.Windows.Forms.Label
    Friend WithEvents lblInstructor As System.Windows.Forms.Label
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents ReadWriteAuthorization As Csla.Windows.ReadWriteAuthorization
    Friend WithEvents BindingSourceRefresh As Csla.Windows.BindingSourceRefresh
    Friend WithEvents LessonBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
End Class
