<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrafficSchoolListBrowse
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewLinkColumn
        Me.FullNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FullAddressDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DocketCaseNumberDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CourtDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DriverLicenseDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FirstClassDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HomePhoneDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WorkPhoneDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TrafficSchoolBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrafficSchoolBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn, Me.FullNameDataGridViewTextBoxColumn, Me.FullAddressDataGridViewTextBoxColumn, Me.DocketCaseNumberDataGridViewTextBoxColumn, Me.CourtDataGridViewTextBoxColumn, Me.DriverLicenseDataGridViewTextBoxColumn, Me.FirstClassDate, Me.HomePhoneDataGridViewTextBoxColumn, Me.WorkPhoneDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.TrafficSchoolBindingSource
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(698, 315)
        Me.DataGridView1.TabIndex = 0
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.ReadOnly = True
        Me.IDDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IDDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.IDDataGridViewTextBoxColumn.Width = 43
        '
        'FullNameDataGridViewTextBoxColumn
        '
        Me.FullNameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.FullNameDataGridViewTextBoxColumn.DataPropertyName = "FullName"
        Me.FullNameDataGridViewTextBoxColumn.HeaderText = "FullName"
        Me.FullNameDataGridViewTextBoxColumn.Name = "FullNameDataGridViewTextBoxColumn"
        Me.FullNameDataGridViewTextBoxColumn.ReadOnly = True
        Me.FullNameDataGridViewTextBoxColumn.Width = 60
        '
        'FullAddressDataGridViewTextBoxColumn
        '
        Me.FullAddressDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.FullAddressDataGridViewTextBoxColumn.DataPropertyName = "FullAddress"
        Me.FullAddressDataGridViewTextBoxColumn.HeaderText = "FullAddress"
        Me.FullAddressDataGridViewTextBoxColumn.Name = "FullAddressDataGridViewTextBoxColumn"
        Me.FullAddressDataGridViewTextBoxColumn.ReadOnly = True
        Me.FullAddressDataGridViewTextBoxColumn.Width = 70
        '
        'DocketCaseNumberDataGridViewTextBoxColumn
        '
        Me.DocketCaseNumberDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.DocketCaseNumberDataGridViewTextBoxColumn.DataPropertyName = "DocketCaseNumber"
        Me.DocketCaseNumberDataGridViewTextBoxColumn.HeaderText = "DocketCaseNumber"
        Me.DocketCaseNumberDataGridViewTextBoxColumn.Name = "DocketCaseNumberDataGridViewTextBoxColumn"
        Me.DocketCaseNumberDataGridViewTextBoxColumn.ReadOnly = True
        Me.DocketCaseNumberDataGridViewTextBoxColumn.Width = 96
        '
        'CourtDataGridViewTextBoxColumn
        '
        Me.CourtDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.CourtDataGridViewTextBoxColumn.DataPropertyName = "Court"
        Me.CourtDataGridViewTextBoxColumn.HeaderText = "Court"
        Me.CourtDataGridViewTextBoxColumn.Name = "CourtDataGridViewTextBoxColumn"
        Me.CourtDataGridViewTextBoxColumn.ReadOnly = True
        Me.CourtDataGridViewTextBoxColumn.Width = 57
        '
        'DriverLicenseDataGridViewTextBoxColumn
        '
        Me.DriverLicenseDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.DriverLicenseDataGridViewTextBoxColumn.DataPropertyName = "DriverLicense"
        Me.DriverLicenseDataGridViewTextBoxColumn.HeaderText = "DriverLicense"
        Me.DriverLicenseDataGridViewTextBoxColumn.Name = "DriverLicenseDataGridViewTextBoxColumn"
        Me.DriverLicenseDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FirstClassDate
        '
        Me.FirstClassDate.DataPropertyName = "FirstClassDate"
        Me.FirstClassDate.HeaderText = "FirstClassDate"
        Me.FirstClassDate.Name = "FirstClassDate"
        Me.FirstClassDate.ReadOnly = True
        Me.FirstClassDate.Width = 83
        '
        'HomePhoneDataGridViewTextBoxColumn
        '
        Me.HomePhoneDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.HomePhoneDataGridViewTextBoxColumn.DataPropertyName = "HomePhone"
        DataGridViewCellStyle9.Format = "d"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.HomePhoneDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle9
        Me.HomePhoneDataGridViewTextBoxColumn.HeaderText = "HomePhone"
        Me.HomePhoneDataGridViewTextBoxColumn.Name = "HomePhoneDataGridViewTextBoxColumn"
        Me.HomePhoneDataGridViewTextBoxColumn.ReadOnly = True
        Me.HomePhoneDataGridViewTextBoxColumn.Width = 94
        '
        'WorkPhoneDataGridViewTextBoxColumn
        '
        Me.WorkPhoneDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.WorkPhoneDataGridViewTextBoxColumn.DataPropertyName = "WorkPhone"
        DataGridViewCellStyle10.Format = "d"
        Me.WorkPhoneDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle10
        Me.WorkPhoneDataGridViewTextBoxColumn.HeaderText = "WorkPhone"
        Me.WorkPhoneDataGridViewTextBoxColumn.Name = "WorkPhoneDataGridViewTextBoxColumn"
        Me.WorkPhoneDataGridViewTextBoxColumn.ReadOnly = True
        Me.WorkPhoneDataGridViewTextBoxColumn.Width = 92
        '
        'TrafficSchoolBindingSource
        '
        Me.TrafficSchoolBindingSource.DataSource = GetType(SolroVia.Library.TrafficSchoolRO)
        '
        'TrafficSchoolListBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(698, 315)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "TrafficSchoolListBrowse"
        Me.Text = "Browse Traffic School Students"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrafficSchoolBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TrafficSchoolIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents NameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrafficSchoolBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ClassDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents FullNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FullAddressDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocketCaseNumberDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CourtDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DriverLicenseDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FirstClassDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HomePhoneDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WorkPhoneDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
