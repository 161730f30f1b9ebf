<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CourseSelect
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
        Me.ButtonLayout = New System.Windows.Forms.TableLayoutPanel
        Me.OkButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.OperatorLabel = New System.Windows.Forms.Label
        Me.SearchTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.FindButton = New System.Windows.Forms.Button
        Me.SearchTypeCombo = New DevExpress.XtraEditors.ComboBoxEdit
        Me.WhereLabel = New System.Windows.Forms.Label
        Me.CourseListView = New SortableListViewLib.SortableListView
        Me.CourseNumberColumn = New System.Windows.Forms.ColumnHeader
        Me.EnrollmentDateColumn = New System.Windows.Forms.ColumnHeader
        Me.StudentNumberColumn = New System.Windows.Forms.ColumnHeader
        Me.StudentNameColumn = New System.Windows.Forms.ColumnHeader
        Me.TelephoneColumn = New System.Windows.Forms.ColumnHeader
        Me.CourseTypeColumn = New System.Windows.Forms.ColumnHeader
        Me.ZipcodeColumn = New System.Windows.Forms.ColumnHeader
        Me.RecordCountLabel = New System.Windows.Forms.Label
        Me.EnrollmentDateEdit = New DevExpress.XtraEditors.DateEdit
        Me.ButtonLayout.SuspendLayout()
        CType(Me.SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchTypeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnrollmentDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonLayout
        '
        Me.ButtonLayout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonLayout.ColumnCount = 2
        Me.ButtonLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonLayout.Controls.Add(Me.OkButton, 0, 0)
        Me.ButtonLayout.Controls.Add(Me.CancelButton, 1, 0)
        Me.ButtonLayout.Location = New System.Drawing.Point(507, 412)
        Me.ButtonLayout.Name = "ButtonLayout"
        Me.ButtonLayout.RowCount = 1
        Me.ButtonLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonLayout.Size = New System.Drawing.Size(207, 29)
        Me.ButtonLayout.TabIndex = 12
        '
        'OkButton
        '
        Me.OkButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Image = ImageResources.GetBitmap003()
        Me.OkButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.OkButton.Location = New System.Drawing.Point(3, 3)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(97, 23)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "&Open"
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.GetBitmap033()
        Me.CancelButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CancelButton.Location = New System.Drawing.Point(106, 3)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(98, 23)
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = "&Cancel"
        '
        'OperatorLabel
        '
        Me.OperatorLabel.AutoSize = True
        Me.OperatorLabel.Location = New System.Drawing.Point(213, 15)
        Me.OperatorLabel.Name = "OperatorLabel"
        Me.OperatorLabel.Size = New System.Drawing.Size(41, 13)
        Me.OperatorLabel.TabIndex = 16
        Me.OperatorLabel.Text = "Search:"
        '
        'SearchTextEdit
        '
        Me.SearchTextEdit.Location = New System.Drawing.Point(265, 12)
        Me.SearchTextEdit.Name = "SearchTextEdit"
        Me.SearchTextEdit.Size = New System.Drawing.Size(173, 20)
        Me.SearchTextEdit.TabIndex = 1
        '
        'FindButton
        '
        Me.FindButton.Image = ImageResources.GetBitmap062()
        Me.FindButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FindButton.Location = New System.Drawing.Point(448, 10)
        Me.FindButton.Name = "FindButton"
        Me.FindButton.Size = New System.Drawing.Size(99, 23)
        Me.FindButton.TabIndex = 2
        Me.FindButton.Text = "Find"
        Me.FindButton.UseVisualStyleBackColor = True
        '
        'SearchTypeCombo
        '
        Me.SearchTypeCombo.Location = New System.Drawing.Point(60, 12)
        Me.SearchTypeCombo.Name = "SearchTypeCombo"
        Me.SearchTypeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchTypeCombo.Size = New System.Drawing.Size(143, 20)
        Me.SearchTypeCombo.TabIndex = 0
        '
        'WhereLabel
        '
        Me.WhereLabel.AutoSize = True
        Me.WhereLabel.Location = New System.Drawing.Point(12, 15)
        Me.WhereLabel.Name = "WhereLabel"
        Me.WhereLabel.Size = New System.Drawing.Size(42, 13)
        Me.WhereLabel.TabIndex = 21
        Me.WhereLabel.Text = "Search:"
        '
        'CourseListView
        '
        Me.CourseListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CourseNumberColumn, Me.EnrollmentDateColumn, Me.StudentNumberColumn, Me.StudentNameColumn, Me.TelephoneColumn, Me.CourseTypeColumn, Me.ZipcodeColumn})
        Me.CourseListView.FullRowSelect = True
        Me.CourseListView.Location = New System.Drawing.Point(12, 39)
        Me.CourseListView.MultiSelect = False
        Me.CourseListView.Name = "CourseListView"
        Me.CourseListView.Size = New System.Drawing.Size(702, 367)
        Me.CourseListView.SortStyle = SortableListViewLib.SortableListView.SortStyles.ImageArrows
        Me.CourseListView.TabIndex = 22
        Me.CourseListView.UseCompatibleStateImageBehavior = False
        Me.CourseListView.View = System.Windows.Forms.View.Details
        '
        'CourseNumberColumn
        '
        Me.CourseNumberColumn.Text = "Course Nr"
        Me.CourseNumberColumn.Width = 64
        '
        'EnrollmentDateColumn
        '
        Me.EnrollmentDateColumn.Text = "Enrollment Date"
        Me.EnrollmentDateColumn.Width = 101
        '
        'StudentNumberColumn
        '
        Me.StudentNumberColumn.Text = "Student Nr"
        Me.StudentNumberColumn.Width = 67
        '
        'StudentNameColumn
        '
        Me.StudentNameColumn.Text = "Student Name"
        Me.StudentNameColumn.Width = 114
        '
        'TelephoneColumn
        '
        Me.TelephoneColumn.Text = "Telephone"
        Me.TelephoneColumn.Width = 104
        '
        'CourseTypeColumn
        '
        Me.CourseTypeColumn.Text = "Course type"
        Me.CourseTypeColumn.Width = 172
        '
        'ZipcodeColumn
        '
        Me.ZipcodeColumn.Text = "Zipcode"
        Me.ZipcodeColumn.Width = 72
        '
        'RecordCountLabel
        '
        Me.RecordCountLabel.AutoSize = True
        Me.RecordCountLabel.Location = New System.Drawing.Point(9, 412)
        Me.RecordCountLabel.Name = "RecordCountLabel"
        Me.RecordCountLabel.Size = New System.Drawing.Size(73, 13)
        Me.RecordCountLabel.TabIndex = 23
        Me.RecordCountLabel.Text = "Record count:"
        '
        'EnrollmentDateEdit
        '
        Me.EnrollmentDateEdit.EditValue = Nothing
        Me.EnrollmentDateEdit.Location = New System.Drawing.Point(558, 12)
        Me.EnrollmentDateEdit.Name = "EnrollmentDateEdit"
        Me.EnrollmentDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EnrollmentDateEdit.Size = New System.Drawing.Size(110, 20)
        Me.EnrollmentDateEdit.TabIndex = 24
        Me.EnrollmentDateEdit.Visible = False
        '
        'CourseSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 451)
        Me.Controls.Add(Me.EnrollmentDateEdit)
        Me.Controls.Add(Me.RecordCountLabel)
        Me.Controls.Add(Me.CourseListView)
        Me.Controls.Add(Me.WhereLabel)
        Me.Controls.Add(Me.SearchTypeCombo)
        Me.Controls.Add(Me.FindButton)
        Me.Controls.Add(Me.SearchTextEdit)
        Me.Controls.Add(Me.OperatorLabel)
        Me.Controls.Add(Me.ButtonLayout)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CourseSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Course select"
        Me.ButtonLayout.ResumeLayout(False)
        CType(Me.SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchTypeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnrollmentDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OperatorLabel As System.Windows.Forms.Label
    Friend WithEvents SearchTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FindButton As System.Windows.Forms.Button
    Friend WithEvents SearchTypeCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents WhereLabel As System.Windows.Forms.Label
    Friend WithEvents CourseListView As SortableListViewLib.SortableListView
    Friend WithEvents CourseNumberColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents StudentNumberColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents StudentNameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents EnrollmentDateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents CourseTypeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents TelephoneColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ZipcodeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents RecordCountLabel As System.Windows.Forms.Label
    Friend WithEvents EnrollmentDateEdit As DevExpress.XtraEditors.DateEdit

End Class
