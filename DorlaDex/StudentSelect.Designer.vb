<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StudentSelect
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
        Me.components = New System.ComponentModel.Container
        Me.StudentListBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OkButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.SimpleSearchPage = New DevExpress.XtraTab.XtraTabPage
        Me.GetListButton = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TelephoneTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.LastNameTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.FirstNameTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.StudentListBox = New System.Windows.Forms.ListBox
        CType(Me.StudentListBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.SimpleSearchPage.SuspendLayout()
        CType(Me.TelephoneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LastNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StudentListBindingSource
        '
        Me.StudentListBindingSource.DataSource = GetType(SolroVia.Library.StudentList)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OkButton, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CancelButton, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(219, 416)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(206, 29)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'OkButton
        '
        Me.OkButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Image = ImageResources.GetBitmap003()
        Me.OkButton.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.OkButton.Location = New System.Drawing.Point(6, 3)
        Me.OkButton.Name = "OK_Button"
        Me.OkButton.Size = New System.Drawing.Size(91, 23)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "&OK"
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.GetBitmap020()
        Me.CancelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CancelButton.Location = New System.Drawing.Point(109, 3)
        Me.CancelButton.Name = "Cancel_Button"
        Me.CancelButton.Size = New System.Drawing.Size(91, 23)
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = "&Cancel"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(7, 4)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.SimpleSearchPage
        Me.XtraTabControl1.Size = New System.Drawing.Size(423, 124)
        Me.XtraTabControl1.TabIndex = 15
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.SimpleSearchPage})
        Me.XtraTabControl1.Text = "XtraTabControl1"
        '
        'SimpleSearchPage
        '
        Me.SimpleSearchPage.Controls.Add(Me.GetListButton)
        Me.SimpleSearchPage.Controls.Add(Me.Label3)
        Me.SimpleSearchPage.Controls.Add(Me.Label4)
        Me.SimpleSearchPage.Controls.Add(Me.Label5)
        Me.SimpleSearchPage.Controls.Add(Me.TelephoneTextEdit)
        Me.SimpleSearchPage.Controls.Add(Me.LastNameTextEdit)
        Me.SimpleSearchPage.Controls.Add(Me.FirstNameTextEdit)
        Me.SimpleSearchPage.Name = "SimpleSearch"
        Me.SimpleSearchPage.Size = New System.Drawing.Size(414, 93)
        Me.SimpleSearchPage.Tag = "Simple Search"
        Me.SimpleSearchPage.Text = "Simple Search"
        '
        'GetListButton
        '
        Me.GetListButton.Image = ImageResources.GetBitmap062()
        Me.GetListButton.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.GetListButton.Location = New System.Drawing.Point(268, 8)
        Me.GetListButton.Name = "GetListButton"
        Me.GetListButton.Size = New System.Drawing.Size(143, 23)
        Me.GetListButton.TabIndex = 17
        Me.GetListButton.Text = "Get Student List"
        Me.GetListButton.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "&Phone Number"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Last &Name"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "First &Name"
        '
        'TelephoneTextEdit
        '
        Me.TelephoneTextEdit.Location = New System.Drawing.Point(87, 62)
        Me.TelephoneTextEdit.Name = "txtTelephone"
        Me.TelephoneTextEdit.Properties.Mask.EditMask = "\(000\) \d000 -000"
        Me.TelephoneTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.TelephoneTextEdit.Properties.Mask.SaveLiteral = False
        Me.TelephoneTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TelephoneTextEdit.Size = New System.Drawing.Size(124, 20)
        Me.TelephoneTextEdit.TabIndex = 2
        '
        'LastNameTextEdit
        '
        Me.LastNameTextEdit.Location = New System.Drawing.Point(87, 36)
        Me.LastNameTextEdit.Name = "txtLastName"
        Me.LastNameTextEdit.Size = New System.Drawing.Size(124, 20)
        Me.LastNameTextEdit.TabIndex = 1
        '
        'FirstNameTextEdit
        '
        Me.FirstNameTextEdit.Location = New System.Drawing.Point(87, 10)
        Me.FirstNameTextEdit.Name = "txtFirstName"
        Me.FirstNameTextEdit.Size = New System.Drawing.Size(124, 20)
        Me.FirstNameTextEdit.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.StudentListBox)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 131)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(422, 282)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "StudentList"
        '
        'StudentListBox
        '
        Me.StudentListBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StudentListBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StudentListBox.DataSource = Me.StudentListBindingSource
        Me.StudentListBox.DisplayMember = "Name"
        Me.StudentListBox.Location = New System.Drawing.Point(7, 14)
        Me.StudentListBox.Name = "StudentListBox"
        Me.StudentListBox.Size = New System.Drawing.Size(409, 262)
        Me.StudentListBox.TabIndex = 8
        Me.StudentListBox.ValueMember = "Id"
        '
        'StudentSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(441, 453)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "StudentSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Student"
        CType(Me.StudentListBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.SimpleSearchPage.ResumeLayout(False)
        Me.SimpleSearchPage.PerformLayout()
        CType(Me.TelephoneTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LastNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents StudentListBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents SimpleSearchPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TelephoneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LastNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetListButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents StudentListBox As System.Windows.Forms.ListBox

End Class
