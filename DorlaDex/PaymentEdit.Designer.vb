<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentEdit
    Inherits System.Windows.Forms.Form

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
        Me.lblCourseID = New System.Windows.Forms.Label()
        Me.lblEmployeeID = New System.Windows.Forms.Label()
        Me.lblPaymentTypeID = New System.Windows.Forms.Label()
        Me.lblPaymentDate = New System.Windows.Forms.Label()
        Me.lblPaymentAmount = New System.Windows.Forms.Label()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.txtCourseID = New DevExpress.XtraEditors.TextEdit()
        Me.lkuEmployeeID = New DevExpress.XtraEditors.LookUpEdit()
        Me.lkuPaymentTypeID = New DevExpress.XtraEditors.LookUpEdit()
        Me.dtPaymentDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtAmount = New DevExpress.XtraEditors.TextEdit()
        Me.memoNote = New DevExpress.XtraEditors.MemoExEdit()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        CType(Me.txtCourseID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkuEmployeeID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkuPaymentTypeID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtPaymentDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtPaymentDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCourseID
        '
        Me.lblCourseID.AutoSize = True
        Me.lblCourseID.Location = New System.Drawing.Point(11, 10)
        Me.lblCourseID.Name = "lblCourseID"
        Me.lblCourseID.Size = New System.Drawing.Size(53, 13)
        Me.lblCourseID.TabIndex = 0
        Me.lblCourseID.Text = "Course ID"
        '
        'lblEmployeeID
        '
        Me.lblEmployeeID.AutoSize = True
        Me.lblEmployeeID.Location = New System.Drawing.Point(11, 35)
        Me.lblEmployeeID.Name = "lblEmployeeID"
        Me.lblEmployeeID.Size = New System.Drawing.Size(66, 13)
        Me.lblEmployeeID.TabIndex = 0
        Me.lblEmployeeID.Text = "Employee ID"
        '
        'lblPaymentTypeID
        '
        Me.lblPaymentTypeID.AutoSize = True
        Me.lblPaymentTypeID.Location = New System.Drawing.Point(11, 60)
        Me.lblPaymentTypeID.Name = "lblPaymentTypeID"
        Me.lblPaymentTypeID.Size = New System.Drawing.Size(78, 13)
        Me.lblPaymentTypeID.TabIndex = 0
        Me.lblPaymentTypeID.Text = "PaymentType ID"
        '
        'lblPaymentDate
        '
        Me.lblPaymentDate.AutoSize = True
        Me.lblPaymentDate.Location = New System.Drawing.Point(11, 85)
        Me.lblPaymentDate.Name = "lblPaymentDate"
        Me.lblPaymentDate.Size = New System.Drawing.Size(33, 13)
        Me.lblPaymentDate.TabIndex = 0
        Me.lblPaymentDate.Text = "Date "
        '
        'lblPaymentAmount
        '
        Me.lblPaymentAmount.AutoSize = True
        Me.lblPaymentAmount.Location = New System.Drawing.Point(11, 110)
        Me.lblPaymentAmount.Name = "lblPaymentAmount"
        Me.lblPaymentAmount.Size = New System.Drawing.Size(46, 13)
        Me.lblPaymentAmount.TabIndex = 0
        Me.lblPaymentAmount.Text = "Amount"
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.Location = New System.Drawing.Point(11, 134)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(33, 13)
        Me.lblNote.TabIndex = 0
        Me.lblNote.Text = "Note "
        '
        'txtCourseID
        '
        Me.txtCourseID.Enabled = False
        Me.txtCourseID.Location = New System.Drawing.Point(96, 7)
        Me.txtCourseID.Name = "txtCourseID"
        Me.txtCourseID.Size = New System.Drawing.Size(156, 20)
        Me.txtCourseID.TabIndex = 1
        '
        'lkuEmployeeID
        '
        Me.lkuEmployeeID.Location = New System.Drawing.Point(96, 32)
        Me.lkuEmployeeID.Name = "lkuEmployeeID"
        Me.lkuEmployeeID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkuEmployeeID.Size = New System.Drawing.Size(157, 20)
        Me.lkuEmployeeID.TabIndex = 2
        '
        'lkuPaymentTypeID
        '
        Me.lkuPaymentTypeID.Location = New System.Drawing.Point(96, 57)
        Me.lkuPaymentTypeID.Name = "lkuPaymentTypeID"
        Me.lkuPaymentTypeID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkuPaymentTypeID.Size = New System.Drawing.Size(157, 20)
        Me.lkuPaymentTypeID.TabIndex = 3
        '
        'dtPaymentDate
        '
        Me.dtPaymentDate.EditValue = Nothing
        Me.dtPaymentDate.Location = New System.Drawing.Point(96, 82)
        Me.dtPaymentDate.Name = "dtPaymentDate"
        Me.dtPaymentDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtPaymentDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtPaymentDate.Size = New System.Drawing.Size(156, 20)
        Me.dtPaymentDate.TabIndex = 4
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(96, 107)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Properties.EditFormat.FormatString = "{0:0.00}"
        Me.txtAmount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAmount.Size = New System.Drawing.Size(100, 20)
        Me.txtAmount.TabIndex = 5
        '
        'memoNote
        '
        Me.memoNote.Location = New System.Drawing.Point(96, 132)
        Me.memoNote.Name = "memoNote"
        Me.memoNote.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.memoNote.Properties.MaxLength = 100
        Me.memoNote.Size = New System.Drawing.Size(167, 20)
        Me.memoNote.TabIndex = 6
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(80, 160)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 29)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Image = ImageResources.GetBitmap063()
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button1.Location = New System.Drawing.Point(116, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Image = ImageResources.GetBitmap076()
        Me.OK_Button.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.OK_Button.Location = New System.Drawing.Point(16, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'PaymentEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 201)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.memoNote)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.dtPaymentDate)
        Me.Controls.Add(Me.lkuPaymentTypeID)
        Me.Controls.Add(Me.lkuEmployeeID)
        Me.Controls.Add(Me.txtCourseID)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.lblPaymentAmount)
        Me.Controls.Add(Me.lblPaymentDate)
        Me.Controls.Add(Me.lblPaymentTypeID)
        Me.Controls.Add(Me.lblEmployeeID)
        Me.Controls.Add(Me.lblCourseID)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PaymentEdit"
        Me.Text = "Add Payment"
        CType(Me.txtCourseID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkuEmployeeID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkuPaymentTypeID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtPaymentDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtPaymentDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCourseID As System.Windows.Forms.Label
    Friend WithEvents lblEmployeeID As System.Windows.Forms.Label
    Friend WithEvents lblPaymentTypeID As System.Windows.Forms.Label
    Friend WithEvents lblPaymentDate As System.Windows.Forms.Label
    Friend WithEvents lblPaymentAmount As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents txtCourseID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lkuEmployeeID As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lkuPaymentTypeID As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dtPaymentDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents memoNote As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
End Class
