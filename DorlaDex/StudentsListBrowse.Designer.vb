<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StudentsListBrowse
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
        Me.StudentsGrid = New System.Windows.Forms.DataGridView
        Me.StudentIdColumn = New System.Windows.Forms.DataGridViewLinkColumn
        Me.FullNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HomePhoneColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WorkPhoneColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CellPhoneColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ZipcodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmailColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StudentListBrowseBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.StudentsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudentListBrowseBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StudentsGrid
        '
        Me.StudentsGrid.AllowUserToAddRows = False
        Me.StudentsGrid.AllowUserToDeleteRows = False
        Me.StudentsGrid.AutoGenerateColumns = False
        Me.StudentsGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.StudentsGrid.BackgroundColor = System.Drawing.Color.White
        Me.StudentsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StudentsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StudentIdColumn, Me.FullNameColumn, Me.HomePhoneColumn, Me.WorkPhoneColumn, Me.CellPhoneColumn, Me.CityColumn, Me.ZipcodeColumn, Me.EmailColumn})
        Me.StudentsGrid.DataSource = Me.StudentListBrowseBindingSource
        Me.StudentsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StudentsGrid.Location = New System.Drawing.Point(0, 0)
        Me.StudentsGrid.MultiSelect = False
        Me.StudentsGrid.Name = "DataGridView1"
        Me.StudentsGrid.ReadOnly = True
        Me.StudentsGrid.RowHeadersVisible = False
        Me.StudentsGrid.Size = New System.Drawing.Size(700, 350)
        Me.StudentsGrid.TabIndex = 0
        '
        'StudentIdColumn
        '
        Me.StudentIdColumn.DataPropertyName = "StudentID"
        Me.StudentIdColumn.HeaderText = "StudentID"
        Me.StudentIdColumn.Name = "StudentIDDataGridViewTextBoxColumn"
        Me.StudentIdColumn.ReadOnly = True
        Me.StudentIdColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StudentIdColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'FullNameColumn
        '
        Me.FullNameColumn.DataPropertyName = "FullName"
        Me.FullNameColumn.HeaderText = "Full Name"
        Me.FullNameColumn.Name = "FullName"
        Me.FullNameColumn.ReadOnly = True
        '
        'HomePhoneColumn
        '
        Me.HomePhoneColumn.DataPropertyName = "HomePhone"
        Me.HomePhoneColumn.HeaderText = "HomePhone"
        Me.HomePhoneColumn.Name = "HomePhoneDataGridViewTextBoxColumn"
        Me.HomePhoneColumn.ReadOnly = True
        '
        'WorkPhoneColumn
        '
        Me.WorkPhoneColumn.DataPropertyName = "WorkPhone"
        Me.WorkPhoneColumn.HeaderText = "WorkPhone"
        Me.WorkPhoneColumn.Name = "WorkPhoneDataGridViewTextBoxColumn"
        Me.WorkPhoneColumn.ReadOnly = True
        '
        'CellPhoneColumn
        '
        Me.CellPhoneColumn.DataPropertyName = "CellPhone"
        Me.CellPhoneColumn.HeaderText = "CellPhone"
        Me.CellPhoneColumn.Name = "CellPhoneDataGridViewTextBoxColumn"
        Me.CellPhoneColumn.ReadOnly = True
        '
        'CityColumn
        '
        Me.CityColumn.DataPropertyName = "City"
        Me.CityColumn.HeaderText = "City"
        Me.CityColumn.Name = "CityDataGridViewTextBoxColumn"
        Me.CityColumn.ReadOnly = True
        '
        'ZipcodeColumn
        '
        Me.ZipcodeColumn.DataPropertyName = "Zipcode"
        Me.ZipcodeColumn.HeaderText = "Zipcode"
        Me.ZipcodeColumn.Name = "ZipcodeDataGridViewTextBoxColumn"
        Me.ZipcodeColumn.ReadOnly = True
        '
        'EmailColumn
        '
        Me.EmailColumn.DataPropertyName = "Email"
        Me.EmailColumn.HeaderText = "Email"
        Me.EmailColumn.Name = "EmailDataGridViewTextBoxColumn"
        Me.EmailColumn.ReadOnly = True
        '
        'StudentListBrowseBindingSource
        '
        Me.StudentListBrowseBindingSource.DataSource = GetType(SolroVia.Library.StudentRO)
        '
        'StudentsListBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 350)
        Me.Controls.Add(Me.StudentsGrid)
        Me.Name = "StudentsListBrowse"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "StudentsListBrowse"
        CType(Me.StudentsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudentListBrowseBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StudentListBrowseBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudentsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents StudentIdColumn As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents FullNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HomePhoneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WorkPhoneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellPhoneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZipcodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmailColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
