<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class LessonEdit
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lkuInstructors = New DevExpress.XtraEditors.LookUpEdit
        Me.dtLessonDate = New DevExpress.XtraEditors.DateEdit
        Me.tmStartTime = New DevExpress.XtraEditors.TimeEdit
        Me.tmEndTime = New DevExpress.XtraEditors.TimeEdit
        Me.txtLessonPaid = New DevExpress.XtraEditors.TextEdit
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lkuLessonType = New DevExpress.XtraEditors.LookUpEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.memoNotes = New DevExpress.XtraEditors.MemoExEdit
        CType(Me.lkuInstructors.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtLessonDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtLessonDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmStartTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmEndTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLessonPaid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.lkuLessonType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Instructor"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "End Time"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Start Time"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Lesson Date"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 124)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Amt. Paid"
        '
        'lkuInstructors
        '
        Me.lkuInstructors.Location = New System.Drawing.Point(89, 9)
        Me.lkuInstructors.Name = "lkuInstructors"
        Me.lkuInstructors.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkuInstructors.Size = New System.Drawing.Size(147, 20)
        Me.lkuInstructors.TabIndex = 0
        '
        'dtLessonDate
        '
        Me.dtLessonDate.EditValue = Nothing
        Me.dtLessonDate.Location = New System.Drawing.Point(89, 53)
        Me.dtLessonDate.Name = "dtLessonDate"
        Me.dtLessonDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtLessonDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtLessonDate.Size = New System.Drawing.Size(147, 20)
        Me.dtLessonDate.TabIndex = 2
        '
        'tmStartTime
        '
        Me.tmStartTime.EditValue = New Date(CType(0, Long))
        Me.tmStartTime.Location = New System.Drawing.Point(89, 75)
        Me.tmStartTime.Name = "tmStartTime"
        Me.tmStartTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmStartTime.Properties.Mask.EditMask = "h:mm tt"
        Me.tmStartTime.Size = New System.Drawing.Size(147, 20)
        Me.tmStartTime.TabIndex = 3
        '
        'tmEndTime
        '
        Me.tmEndTime.EditValue = New Date(CType(0, Long))
        Me.tmEndTime.Location = New System.Drawing.Point(89, 97)
        Me.tmEndTime.Name = "tmEndTime"
        Me.tmEndTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmEndTime.Properties.Mask.EditMask = "h:mm tt"
        Me.tmEndTime.Size = New System.Drawing.Size(147, 20)
        Me.tmEndTime.TabIndex = 4
        '
        'txtLessonPaid
        '
        Me.txtLessonPaid.Location = New System.Drawing.Point(89, 121)
        Me.txtLessonPaid.Name = "txtLessonPaid"
        Me.txtLessonPaid.Properties.Mask.EditMask = "c"
        Me.txtLessonPaid.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtLessonPaid.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtLessonPaid.Size = New System.Drawing.Size(147, 20)
        Me.txtLessonPaid.TabIndex = 5
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(79, 177)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(159, 29)
        Me.TableLayoutPanel1.TabIndex = 52
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Image = Global.DorlaDex.My.Resources.Resources.lesson
        Me.OK_Button.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.OK_Button.Location = New System.Drawing.Point(6, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 7
        Me.OK_Button.Text = "Save"
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Image = Global.DorlaDex.My.Resources.Resources.close
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button1.Location = New System.Drawing.Point(85, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "Lesson Type"
        '
        'lkuLessonType
        '
        Me.lkuLessonType.Location = New System.Drawing.Point(89, 31)
        Me.lkuLessonType.Name = "lkuLessonType"
        Me.lkuLessonType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkuLessonType.Size = New System.Drawing.Size(146, 20)
        Me.lkuLessonType.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 147)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "Comment"
        '
        'memoNotes
        '
        Me.memoNotes.Location = New System.Drawing.Point(89, 145)
        Me.memoNotes.Name = "memoNotes"
        Me.memoNotes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.memoNotes.Size = New System.Drawing.Size(149, 20)
        Me.memoNotes.TabIndex = 6
        '
        'LessonEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(264, 209)
        Me.Controls.Add(Me.memoNotes)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lkuLessonType)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.txtLessonPaid)
        Me.Controls.Add(Me.tmEndTime)
        Me.Controls.Add(Me.tmStartTime)
        Me.Controls.Add(Me.dtLessonDate)
        Me.Controls.Add(Me.lkuInstructors)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LessonEdit"
        Me.Text = "LessonEdit"
        CType(Me.lkuInstructors.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtLessonDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtLessonDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmStartTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmEndTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLessonPaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.lkuLessonType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lkuInstructors As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dtLessonDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents tmStartTime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents tmEndTime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents txtLessonPaid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lkuLessonType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents memoNotes As DevExpress.XtraEditors.MemoExEdit
End Class
