Imports SolroVia.Library

''' <summary>
''' Edits all lesson types in one grid and saves them together as a single list.
''' </summary>
Public NotInheritable Class LessonTypesForm
    Private _lts As LessonTypes

    Private Sub LessonTypesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            _lts = LessonTypes.GetLessonTypes()
            LessonTypesBindingSource.DataSource = _lts
            DataGridView.DataSource = Nothing : DataGridView.DataSource = LessonTypesBindingSource ' maps the columns to the loaded list
            DataGridView.AllowUserToAddRows = False ' Mono's grid breaks on its own new row: Insert adds rows (below)
            FindForm().Activate() : DataGridView.Select() ' keys reach the grid (Mono leaves the frame inactive once a pane closed)
        Catch ex As Csla.DataPortalException
            MessageBox.Show(ex.BusinessException.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Protected Overrides Function GetIdValue() As Object
        Return "Lesson Type"
    End Function

    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        LessonTypesBindingSource.RaiseListChangedEvents = False
        LessonTypesBindingSource.EndEdit()
        Try
            _lts = _lts.Clone().Save()
            Close()
        Catch ex As Csla.DataPortalException
            MessageBox.Show(ex.BusinessException.ToString, "Error saving", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Error saving", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            LessonTypesBindingSource.RaiseListChangedEvents = True
            LessonTypesBindingSource.ResetBindings(False)
        End Try
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Close()
    End Sub

    Private Sub DataGridView_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGridView.KeyDown
        If e.KeyCode = Keys.Insert Then LessonTypesBindingSource.AddNew() : DataGridView.CurrentCell = DataGridView(NameColumn.Index, DataGridView.RowCount - 1)
    End Sub

End Class
