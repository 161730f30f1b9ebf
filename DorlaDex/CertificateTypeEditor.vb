' Edits the certificate type list in a grid. Load fetches the list and binds it, Insert appends a
' row, Save All saves the whole list and closes, and Cancel closes without saving. Closing with
' either button raises CloseRequested, whose handler cancels the row being edited.
Imports SolroVia.Library

Public NotInheritable Class CertificateTypeEditor

    Private workingObjectMy As CertificateTypes

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf CertificateTypeEditor_Load
        AddHandler Me.CloseRequested, AddressOf CertificateTypeEditor_CloseRequested
    End Sub

    ''' <summary>
    ''' A fixed id makes every CertificateTypeEditor equal to any other under BaseUserControl.Equals
    ''' and gives them all the same hash code.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return "Certificate Type"
    End Function

    Private Sub CertificateTypeEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            workingObjectMy = CertificateTypes.GetCertificateTypes()
            CertificateTypesBindingSource.DataSource = workingObjectMy
            DataGridView1.DataSource = Nothing : DataGridView1.DataSource = CertificateTypesBindingSource ' maps the columns to the loaded list
            DataGridView1.AllowUserToAddRows = False ' Mono's grid breaks on its own new row: Insert adds rows (below)
            FindForm().Activate() : DataGridView1.Select() ' keys reach the grid (Mono leaves the frame inactive once a pane closed)
        Catch ex As Csla.DataPortalException
            ' DataPortalException wraps the failure; BusinessException is the exception thrown
            ' inside the business object.
            MessageBox.Show(ex.BusinessException.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub CertificateTypeEditor_CloseRequested(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Drops a grid row still being edited; only Save All writes to the database.
        CertificateTypesBindingSource.CancelEdit()
    End Sub

    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        ' List events stay off while the edit is committed and saved, so the grid does not redraw
        ' in the middle of a save; Finally turns them back on, and ResetBindings(False) refreshes
        ' the values without rebuilding the columns.
        CertificateTypesBindingSource.RaiseListChangedEvents = False
        CertificateTypesBindingSource.EndEdit()
        Try
            ' Saving a clone leaves workingObjectMy untouched if Save throws, so the pane stays
            ' open with its edits; on success, the saved object that Save returns replaces it.
            workingObjectMy = workingObjectMy.Clone().Save()
            Close()
        Catch ex As Csla.DataPortalException
            MessageBox.Show(ex.BusinessException.ToString, "Error saving", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Error saving", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            CertificateTypesBindingSource.RaiseListChangedEvents = True
            CertificateTypesBindingSource.ResetBindings(False)
        End Try
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Close()
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGridView1.KeyDown
        ' With AllowUserToAddRows off, the item that AddNew appends shows as the grid's last row,
        ' so RowCount - 1 puts the cursor on its name cell.
        If e.KeyCode = Keys.Insert Then CertificateTypesBindingSource.AddNew() : DataGridView1.CurrentCell = DataGridView1(NameDataGridViewTextBoxColumn.Index, DataGridView1.RowCount - 1)
    End Sub

End Class
