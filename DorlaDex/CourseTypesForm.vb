Imports SolroVia.Library

''' <summary>
''' Edits all course types in one grid and saves them together as a single list.
''' </summary>
Public NotInheritable Class CourseTypesForm
    Private _cts As CourseTypes

#Region " Form Members "

    Private Sub CourseTypesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Retrieve the course types business object
        Try
            ' If this fails, _cts stays Nothing and the grid is left unbound.
            _cts = CourseTypes.GetCourseTypes()
        Catch ex As Csla.DataPortalException

            ' DataPortalException wraps the server-side error; BusinessException holds the
            ' underlying cause.
            MessageBox.Show(ex.BusinessException.ToString, _
                "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Catch ex As Exception

            MessageBox.Show(ex.ToString, _
            "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try

        ' Bind to the new business object
        If Not _cts Is Nothing Then _
            CourseTypesBindingSource.DataSource = _cts
        DataGridView.DataSource = Nothing : DataGridView.DataSource = CourseTypesBindingSource ' maps the columns to the loaded list
        DataGridView.AllowUserToAddRows = False ' Mono's grid breaks on its own new row: Insert adds rows (below)
        FindForm().Activate() : DataGridView.Select() ' keys reach the grid (Mono leaves the frame inactive once a pane closed)

    End Sub

#End Region

#Region "Initialize Text Abstracts"

    Protected Overrides Function GetIdValue() As Object
        Return "Course Type"
    End Function

#End Region

#Region " Control Event Handlers "

    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        ' Try to save the object

        ' Disable object updates during save
        CourseTypesBindingSource.RaiseListChangedEvents = False

        ' Update underlying object
        CourseTypesBindingSource.EndEdit()

        Try
            ' Clone so can save without invalidating existing object reference
            _cts = _cts.Clone().Save()
            Close()
        Catch ex As Csla.DataPortalException

            MessageBox.Show(ex.BusinessException.ToString, _
                "Error saving", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Catch ex As Exception

            MessageBox.Show(ex.ToString, _
            "Error saving", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Finally
            ' Restore object updates, and update view
            CourseTypesBindingSource.RaiseListChangedEvents = True
            ' Runs whether or not the save succeeded, so list notifications are always turned back
            ' on. False keeps the list schema, so only values refresh.
            CourseTypesBindingSource.ResetBindings(False)
        End Try

    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' Nothing to undo here - all code in Close
        Close()
    End Sub

    Private Sub CourseTypesForm_CurrentPrincipalChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.CurrentPrincipalChanged
        ' Leave if user has no edit permission
        If Not CourseTypes.CanEditObject() Then Close()
    End Sub

#End Region

    Private Sub DataGridView_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGridView.KeyDown
        If e.KeyCode = Keys.Insert Then CourseTypesBindingSource.AddNew() : DataGridView.CurrentCell = DataGridView(NameColumn.Index, DataGridView.RowCount - 1)
    End Sub

End Class
