<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppointmentDaySelect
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
        Me.chkListboxInstructors = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.dtSelect = New DevExpress.XtraEditors.DateEdit
        Me.lblSelectDate = New DevExpress.XtraEditors.LabelControl
        Me.lblSelectInstructors = New DevExpress.XtraEditors.LabelControl
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        CType(Me.chkListboxInstructors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSelect.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSelect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkListboxInstructors
        '
        Me.chkListboxInstructors.Location = New System.Drawing.Point(20, 77)
        Me.chkListboxInstructors.Name = "chkListboxInstructors"
        Me.chkListboxInstructors.Size = New System.Drawing.Size(210, 95)
        Me.chkListboxInstructors.TabIndex = 2
        '
        'dtSelect
        '
        Me.dtSelect.EditValue = Nothing
        Me.dtSelect.Location = New System.Drawing.Point(21, 28)
        Me.dtSelect.Name = "dtSelect"
        Me.dtSelect.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSelect.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtSelect.Size = New System.Drawing.Size(210, 20)
        Me.dtSelect.TabIndex = 1
        '
        'lblSelectDate
        '
        Me.lblSelectDate.Location = New System.Drawing.Point(21, 11)
        Me.lblSelectDate.Name = "lblSelectDate"
        Me.lblSelectDate.Size = New System.Drawing.Size(59, 13)
        Me.lblSelectDate.TabIndex = 0
        Me.lblSelectDate.Text = "Select Date"
        '
        'lblSelectInstructors
        '
        Me.lblSelectInstructors.Location = New System.Drawing.Point(21, 61)
        Me.lblSelectInstructors.Name = "lblSelectInstructors"
        Me.lblSelectInstructors.Size = New System.Drawing.Size(89, 13)
        Me.lblSelectInstructors.TabIndex = 0
        Me.lblSelectInstructors.Text = "Select Instructors"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Image = ImageResources.GetBitmap003()
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.btnOK.Location = New System.Drawing.Point(19, 186)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = ImageResources.GetBitmap020()
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(130, 186)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cance&l"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'AppointmentDaySelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(254, 221)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblSelectInstructors)
        Me.Controls.Add(Me.lblSelectDate)
        Me.Controls.Add(Me.dtSelect)
        Me.Controls.Add(Me.chkListboxInstructors)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AppointmentDaySelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Date and Instructor(s)"
        CType(Me.chkListboxInstructors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSelect.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSelect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkListboxInstructors As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents dtSelect As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblSelectDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSelectInstructors As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
