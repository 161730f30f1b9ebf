<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppointmentsReportSelect

    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Friend WithEvents LoadReportButton As System.Windows.Forms.Button
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents InstructorLabel As System.Windows.Forms.Label
    Friend WithEvents InstructorComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents EndRosterDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartRosterDateEdit As DevExpress.XtraEditors.DateEdit
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LoadReportButton = New System.Windows.Forms.Button
        Me.EndDateLabel = New System.Windows.Forms.Label
        Me.StartDateLabel = New System.Windows.Forms.Label
        Me.InstructorLabel = New System.Windows.Forms.Label
        Me.InstructorComboBox = New DevExpress.XtraEditors.ComboBoxEdit
        Me.EndRosterDateEdit = New DevExpress.XtraEditors.DateEdit
        Me.StartRosterDateEdit = New DevExpress.XtraEditors.DateEdit
        CType(Me.InstructorComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndRosterDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndRosterDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartRosterDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartRosterDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LoadReportButton
        '
        Me.LoadReportButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.LoadReportButton.Image = CType(ImageResources.GetBitmap071(), System.Drawing.Image)
        Me.LoadReportButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LoadReportButton.Location = New System.Drawing.Point(83, 92)
        Me.LoadReportButton.Name = "btnLoadReport"
        Me.LoadReportButton.Size = New System.Drawing.Size(153, 23)
        Me.LoadReportButton.TabIndex = 9
        Me.LoadReportButton.Text = "Load Report"
        Me.LoadReportButton.UseVisualStyleBackColor = True
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(13, 64)
        Me.EndDateLabel.Name = "Label3"
        Me.EndDateLabel.Size = New System.Drawing.Size(55, 13)
        Me.EndDateLabel.TabIndex = 12
        Me.EndDateLabel.Text = "End Date:"
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(13, 39)
        Me.StartDateLabel.Name = "Label2"
        Me.StartDateLabel.Size = New System.Drawing.Size(58, 13)
        Me.StartDateLabel.TabIndex = 11
        Me.StartDateLabel.Text = "Start Date:"
        '
        'InstructorLabel
        '
        Me.InstructorLabel.AutoSize = True
        Me.InstructorLabel.Location = New System.Drawing.Point(13, 14)
        Me.InstructorLabel.Name = "lblInstructor"
        Me.InstructorLabel.Size = New System.Drawing.Size(54, 13)
        Me.InstructorLabel.TabIndex = 10
        Me.InstructorLabel.Text = "Instructor: "
        '
        'InstructorComboBox
        '
        Me.InstructorComboBox.Location = New System.Drawing.Point(83, 11)
        Me.InstructorComboBox.Name = "ComboBoxEdit1"
        Me.InstructorComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.InstructorComboBox.Size = New System.Drawing.Size(153, 20)
        Me.InstructorComboBox.TabIndex = 6
        '
        'EndRosterDateEdit
        '
        Me.EndRosterDateEdit.EditValue = Nothing
        Me.EndRosterDateEdit.Location = New System.Drawing.Point(83, 61)
        Me.EndRosterDateEdit.Name = "DateEdit2"
        Me.EndRosterDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndRosterDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.EndRosterDateEdit.Size = New System.Drawing.Size(153, 20)
        Me.EndRosterDateEdit.TabIndex = 8
        '
        'StartRosterDateEdit
        '
        Me.StartRosterDateEdit.EditValue = Nothing
        Me.StartRosterDateEdit.Location = New System.Drawing.Point(83, 36)
        Me.StartRosterDateEdit.Name = "DateEdit1"
        Me.StartRosterDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartRosterDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.StartRosterDateEdit.Size = New System.Drawing.Size(153, 20)
        Me.StartRosterDateEdit.TabIndex = 7
        '
        'AppointmentsReportSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(253, 127)
        Me.Controls.Add(Me.LoadReportButton)
        Me.Controls.Add(Me.EndDateLabel)
        Me.Controls.Add(Me.StartDateLabel)
        Me.Controls.Add(Me.InstructorLabel)
        Me.Controls.Add(Me.InstructorComboBox)
        Me.Controls.Add(Me.EndRosterDateEdit)
        Me.Controls.Add(Me.StartRosterDateEdit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AppointmentsReportSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports - Traffic School Roster"
        CType(Me.InstructorComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndRosterDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndRosterDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartRosterDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartRosterDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
