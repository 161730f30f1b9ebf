<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentsPerDate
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
        Me.StartDateLabel = New System.Windows.Forms.Label
        Me.EndDateLabel = New System.Windows.Forms.Label
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit
        Me.LoadReportButton = New System.Windows.Forms.Button
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(15, 15)
        Me.StartDateLabel.Name = "lblStartDate"
        Me.StartDateLabel.Size = New System.Drawing.Size(59, 13)
        Me.StartDateLabel.TabIndex = 0
        Me.StartDateLabel.Text = "Start Date:"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(15, 43)
        Me.EndDateLabel.Name = "Label2"
        Me.EndDateLabel.Size = New System.Drawing.Size(49, 13)
        Me.EndDateLabel.TabIndex = 1
        Me.EndDateLabel.Text = "End Date"
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(81, 12)
        Me.StartDateEdit.Name = "dteStartDate"
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Size = New System.Drawing.Size(132, 20)
        Me.StartDateEdit.TabIndex = 2
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(81, 40)
        Me.EndDateEdit.Name = "dteEndDate"
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Size = New System.Drawing.Size(132, 20)
        Me.EndDateEdit.TabIndex = 3
        '
        'LoadReportButton
        '
        Me.LoadReportButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.LoadReportButton.Image = ImageResources.GetBitmap071()
        Me.LoadReportButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LoadReportButton.Location = New System.Drawing.Point(81, 76)
        Me.LoadReportButton.Name = "btnLoadReport"
        Me.LoadReportButton.Size = New System.Drawing.Size(132, 23)
        Me.LoadReportButton.TabIndex = 5
        Me.LoadReportButton.Text = "Load Report"
        Me.LoadReportButton.UseVisualStyleBackColor = True
        '
        'PaymentsPerDate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(247, 115)
        Me.Controls.Add(Me.LoadReportButton)
        Me.Controls.Add(Me.EndDateEdit)
        Me.Controls.Add(Me.StartDateEdit)
        Me.Controls.Add(Me.EndDateLabel)
        Me.Controls.Add(Me.StartDateLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PaymentsPerDate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payments per Date"
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LoadReportButton As System.Windows.Forms.Button
End Class
