<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmployeesListBrowse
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
        Me.EmployeesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.EmployeeIdColumn = New System.Windows.Forms.DataGridViewLinkColumn
        Me.FirstNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MiddleNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LastNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HomePhoneColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.EmployeesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EmployeesBindingSource
        '
        Me.EmployeesBindingSource.DataSource = GetType(SolroVia.Library.EmployeeRO)
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EmployeeIdColumn, Me.FirstNameColumn, Me.MiddleNameColumn, Me.LastNameColumn, Me.HomePhoneColumn})
        Me.DataGridView1.DataSource = Me.EmployeesBindingSource
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(504, 266)
        Me.DataGridView1.TabIndex = 0
        '
        'EmployeeIdColumn
        '
        Me.EmployeeIdColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.EmployeeIdColumn.DataPropertyName = "EmployeeId"
        Me.EmployeeIdColumn.HeaderText = "ID"
        Me.EmployeeIdColumn.Name = "EmployeeIDDataGridViewTextBoxColumn"
        Me.EmployeeIdColumn.ReadOnly = True
        Me.EmployeeIdColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EmployeeIdColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.EmployeeIdColumn.Width = 88
        '
        'FirstNameColumn
        '
        Me.FirstNameColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.FirstNameColumn.DataPropertyName = "FirstName"
        Me.FirstNameColumn.HeaderText = "FirstName"
        Me.FirstNameColumn.Name = "FirstNameDataGridViewTextBoxColumn"
        Me.FirstNameColumn.ReadOnly = True
        Me.FirstNameColumn.Width = 79
        '
        'MiddleNameColumn
        '
        Me.MiddleNameColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.MiddleNameColumn.DataPropertyName = "MiddleName"
        Me.MiddleNameColumn.HeaderText = "MiddleName"
        Me.MiddleNameColumn.Name = "MiddleNameDataGridViewTextBoxColumn"
        Me.MiddleNameColumn.ReadOnly = True
        Me.MiddleNameColumn.Width = 91
        '
        'LastNameColumn
        '
        Me.LastNameColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.LastNameColumn.DataPropertyName = "LastName"
        Me.LastNameColumn.HeaderText = "LastName"
        Me.LastNameColumn.Name = "LastNameDataGridViewTextBoxColumn"
        Me.LastNameColumn.ReadOnly = True
        Me.LastNameColumn.Width = 80
        '
        'HomePhoneColumn
        '
        Me.HomePhoneColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.HomePhoneColumn.DataPropertyName = "HomePhone"
        Me.HomePhoneColumn.HeaderText = "HomePhone"
        Me.HomePhoneColumn.Name = "HomePhoneDataGridViewTextBoxColumn"
        Me.HomePhoneColumn.ReadOnly = True
        Me.HomePhoneColumn.Width = 91
        '
        'EmployeesListBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(504, 266)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "EmployeesListBrowse"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employees "
        CType(Me.EmployeesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EmployeesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents EmployeeIdColumn As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents FirstNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MiddleNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HomePhoneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
