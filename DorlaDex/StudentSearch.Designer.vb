<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StudentSearch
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit
        Me.FindButton = New System.Windows.Forms.Button
        Me.ClearButton = New System.Windows.Forms.Button
        Me.StudentsListView = New SortableListViewLib.SortableListView
        Me.StudentNumberHeader = New System.Windows.Forms.ColumnHeader
        Me.StudentNameHeader = New System.Windows.Forms.ColumnHeader
        Me.StudentTelephoneHeader = New System.Windows.Forms.ColumnHeader
        Me.StudentCityHeader = New System.Windows.Forms.ColumnHeader
        Me.StudentZipcodeHeader = New System.Windows.Forms.ColumnHeader
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.RecordCountLabel = New System.Windows.Forms.Label
        Me.CancelButton = New System.Windows.Forms.Button
        Me.OkButton = New System.Windows.Forms.Button
        Me.ButtonsLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonsLayoutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("SansSerif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Criteria:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("SansSerif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(169, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Describe:"
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(9, 22)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(154, 20)
        Me.TextEdit1.TabIndex = 1
        '
        'FindButton
        '
        Me.FindButton.Image = ImageResources.GetBitmap062()
        Me.FindButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FindButton.Location = New System.Drawing.Point(342, 20)
        Me.FindButton.Name = "FindButton"
        Me.FindButton.Size = New System.Drawing.Size(101, 23)
        Me.FindButton.TabIndex = 3
        Me.FindButton.Text = "Search"
        Me.FindButton.UseVisualStyleBackColor = True
        '
        'ClearButton
        '
        Me.ClearButton.Image = ImageResources.GetBitmap033()
        Me.ClearButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ClearButton.Location = New System.Drawing.Point(449, 20)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(97, 23)
        Me.ClearButton.TabIndex = 4
        Me.ClearButton.Text = "Clear"
        Me.ClearButton.UseVisualStyleBackColor = True
        '
        'StudentsListView
        '
        Me.StudentsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.StudentNumberHeader, Me.StudentNameHeader, Me.StudentTelephoneHeader, Me.StudentCityHeader, Me.StudentZipcodeHeader})
        Me.StudentsListView.FullRowSelect = True
        Me.StudentsListView.Location = New System.Drawing.Point(9, 46)
        Me.StudentsListView.MultiSelect = False
        Me.StudentsListView.Name = "StudentsListView"
        Me.StudentsListView.Size = New System.Drawing.Size(539, 363)
        Me.StudentsListView.SortStyle = SortableListViewLib.SortableListView.SortStyles.FileManager
        Me.StudentsListView.TabIndex = 5
        Me.StudentsListView.UseCompatibleStateImageBehavior = False
        Me.StudentsListView.View = System.Windows.Forms.View.Details
        '
        'StudentNumberHeader
        '
        Me.StudentNumberHeader.Text = "Student#"
        Me.StudentNumberHeader.Width = 100
        '
        'StudentNameHeader
        '
        Me.StudentNameHeader.Text = "Name"
        Me.StudentNameHeader.Width = 140
        '
        'StudentTelephoneHeader
        '
        Me.StudentTelephoneHeader.Text = "Telefono"
        Me.StudentTelephoneHeader.Width = 101
        '
        'StudentCityHeader
        '
        Me.StudentCityHeader.Text = "Ciudad"
        Me.StudentCityHeader.Width = 109
        '
        'StudentZipcodeHeader
        '
        Me.StudentZipcodeHeader.Text = "Zipcode"
        Me.StudentZipcodeHeader.Width = 85
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(169, 22)
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(167, 20)
        Me.ComboBoxEdit1.TabIndex = 2
        '
        'RecordCountLabel
        '
        Me.RecordCountLabel.AutoSize = True
        Me.RecordCountLabel.Location = New System.Drawing.Point(6, 421)
        Me.RecordCountLabel.Name = "RecordCountLabel"
        Me.RecordCountLabel.Size = New System.Drawing.Size(83, 13)
        Me.RecordCountLabel.TabIndex = 0
        Me.RecordCountLabel.Text = "Record Count:"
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
        Me.OkButton.Text = "&OK"
        '
        'ButtonsLayoutPanel
        '
        Me.ButtonsLayoutPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonsLayoutPanel.ColumnCount = 2
        Me.ButtonsLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsLayoutPanel.Controls.Add(Me.OkButton, 0, 0)
        Me.ButtonsLayoutPanel.Controls.Add(Me.CancelButton, 1, 0)
        Me.ButtonsLayoutPanel.Location = New System.Drawing.Point(342, 415)
        Me.ButtonsLayoutPanel.Name = "ButtonsLayoutPanel"
        Me.ButtonsLayoutPanel.RowCount = 1
        Me.ButtonsLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsLayoutPanel.Size = New System.Drawing.Size(207, 29)
        Me.ButtonsLayoutPanel.TabIndex = 13
        '
        'StudentSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 450)
        Me.Controls.Add(Me.ButtonsLayoutPanel)
        Me.Controls.Add(Me.RecordCountLabel)
        Me.Controls.Add(Me.ComboBoxEdit1)
        Me.Controls.Add(Me.StudentsListView)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.FindButton)
        Me.Controls.Add(Me.TextEdit1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "StudentSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Student Search"
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonsLayoutPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FindButton As System.Windows.Forms.Button
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents StudentsListView As SortableListViewLib.SortableListView
    Friend WithEvents StudentNumberHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents StudentNameHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents StudentTelephoneHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents StudentCityHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents StudentZipcodeHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents RecordCountLabel As System.Windows.Forms.Label
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents ButtonsLayoutPanel As System.Windows.Forms.TableLayoutPanel
End Class
