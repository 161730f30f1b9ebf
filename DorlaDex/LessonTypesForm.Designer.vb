<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LessonTypesForm
    Inherits BaseUserControl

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.CancelButton = New System.Windows.Forms.Button
        Me.SaveButton = New System.Windows.Forms.Button
        Me.LessonTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LessonTypesGroupBox = New System.Windows.Forms.GroupBox
        Me.DataGridView = New System.Windows.Forms.DataGridView
        Me.LessonTypeIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DescriptionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.LessonTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LessonTypesGroupBox.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.CancelButton.Image = ImageResources.GetBitmap020()
        Me.CancelButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CancelButton.Location = New System.Drawing.Point(655, 67)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(102, 23)
        Me.CancelButton.TabIndex = 7
        Me.CancelButton.Text = "Return"
        Me.SaveButton.Image = ImageResources.GetBitmap004()
        Me.SaveButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SaveButton.Location = New System.Drawing.Point(655, 38)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(102, 23)
        Me.SaveButton.TabIndex = 6
        Me.SaveButton.Text = "&Save All"
        Me.LessonTypesBindingSource.DataSource = GetType(SolroVia.Library.LessonTypes)
        Me.LessonTypesGroupBox.Controls.Add(Me.DataGridView)
        Me.LessonTypesGroupBox.Location = New System.Drawing.Point(59, 38)
        Me.LessonTypesGroupBox.Name = "LessonTypesGroupBox"
        Me.LessonTypesGroupBox.Size = New System.Drawing.Size(581, 407)
        Me.LessonTypesGroupBox.TabIndex = 9
        Me.LessonTypesGroupBox.TabStop = False
        Me.LessonTypesGroupBox.Text = "Edit Lesson Types"
        Me.DataGridView.AutoGenerateColumns = False
        Me.DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LessonTypeIdColumn, Me.NameColumn, Me.DescriptionColumn})
        Me.DataGridView.DataSource = Me.LessonTypesBindingSource
        Me.DataGridView.Location = New System.Drawing.Point(14, 28)
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.Size = New System.Drawing.Size(554, 364)
        Me.DataGridView.TabIndex = 9
        Me.LessonTypeIdColumn.DataPropertyName = "LessonTypeID"
        Me.LessonTypeIdColumn.HeaderText = "LessonTypeID"
        Me.LessonTypeIdColumn.ReadOnly = True
        Me.LessonTypeIdColumn.Visible = False
        Me.NameColumn.DataPropertyName = "Name"
        Me.NameColumn.HeaderText = "Name"
        Me.NameColumn.Width = 200
        Me.DescriptionColumn.DataPropertyName = "Description"
        Me.DescriptionColumn.HeaderText = "Description"
        Me.DescriptionColumn.Width = 300
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LessonTypesGroupBox)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Name = "LessonTypesForm"
        Me.Size = New System.Drawing.Size(801, 531)
        CType(Me.LessonTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LessonTypesGroupBox.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents LessonTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LessonTypesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents LessonTypeIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
