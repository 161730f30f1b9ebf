<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CourseTypesForm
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
        Me.CancelButton = New System.Windows.Forms.Button
        Me.SaveButton = New System.Windows.Forms.Button
        Me.CourseTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CourseTypesGroupBox = New System.Windows.Forms.GroupBox
        Me.DataGridView = New System.Windows.Forms.DataGridView
        Me.CourseTypeIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DescriptionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.CourseTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CourseTypesGroupBox.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.Image = ImageResources.GetBitmap020()
        Me.CancelButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CancelButton.Location = New System.Drawing.Point(655, 67)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(102, 23)
        Me.CancelButton.TabIndex = 7
        Me.CancelButton.Text = "Return"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.Image = ImageResources.GetBitmap004()
        Me.SaveButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SaveButton.Location = New System.Drawing.Point(655, 38)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(102, 23)
        Me.SaveButton.TabIndex = 6
        Me.SaveButton.Text = "&Save All"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'CourseTypesBindingSource
        '
        Me.CourseTypesBindingSource.DataSource = GetType(SolroVia.Library.CourseTypes)
        '
        'CourseTypesGroupBox
        '
        Me.CourseTypesGroupBox.Controls.Add(Me.DataGridView)
        Me.CourseTypesGroupBox.Location = New System.Drawing.Point(59, 38)
        Me.CourseTypesGroupBox.Name = "GroupBox1"
        Me.CourseTypesGroupBox.Size = New System.Drawing.Size(581, 407)
        Me.CourseTypesGroupBox.TabIndex = 9
        Me.CourseTypesGroupBox.TabStop = False
        Me.CourseTypesGroupBox.Text = "Edit Course Types"
        '
        'DataGridView
        '
        Me.DataGridView.AutoGenerateColumns = False
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CourseTypeIdColumn, Me.NameColumn, Me.DescriptionColumn})
        Me.DataGridView.DataSource = Me.CourseTypesBindingSource
        Me.DataGridView.Location = New System.Drawing.Point(14, 28)
        Me.DataGridView.Name = "DataGridView1"
        Me.DataGridView.Size = New System.Drawing.Size(554, 364)
        Me.DataGridView.TabIndex = 9
        '
        'CourseTypeIdColumn
        '
        Me.CourseTypeIdColumn.DataPropertyName = "CourseTypeID"
        Me.CourseTypeIdColumn.HeaderText = "CourseTypeID"
        Me.CourseTypeIdColumn.Name = "CourseTypeIDDataGridViewTextBoxColumn"
        Me.CourseTypeIdColumn.ReadOnly = True
        Me.CourseTypeIdColumn.Visible = False
        '
        'NameColumn
        '
        Me.NameColumn.DataPropertyName = "Name"
        Me.NameColumn.HeaderText = "Name"
        Me.NameColumn.Name = "NameDataGridViewTextBoxColumn"
        Me.NameColumn.Width = 200
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.DataPropertyName = "Description"
        Me.DescriptionColumn.HeaderText = "Description"
        Me.DescriptionColumn.Name = "DescriptionDataGridViewTextBoxColumn"
        Me.DescriptionColumn.Width = 300
        '
        'CourseTypesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CourseTypesGroupBox)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Name = "EditCourseType"
        Me.Size = New System.Drawing.Size(801, 531)
        CType(Me.CourseTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CourseTypesGroupBox.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents CourseTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CourseTypesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents CourseTypeIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
