Imports SolroVia.Library

''' <summary>
''' Loads the user list through the data portal and shows it in a grid through UsersBindingSource.
''' Clicking Save saves a clone of that list. A second Load handler closes the control when
''' Users.CanEditObject is False. New rows come only from the Insert key, which calls AddNew on the
''' binding source and moves focus to the new last row. Password cells show asterisks, and their
''' editing text box masks typing while it holds the real value.
''' </summary>
Public Class UserEditForm
    Inherits BaseUserControl

    Private mList As Users

    Private Sub UserEditForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' On either failure below, mList stays Nothing, so the grid is left unbound.
            mList = Users.GetUsers
        Catch ex As Csla.DataPortalException
            ' DataPortalException wraps the exception thrown inside the data portal, and
            ' BusinessException is that inner exception.
            MessageBox.Show(ex.BusinessException.ToString, "Failed to load list", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Failed to load list", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        If Not mList Is Nothing Then
            UsersBindingSource.DataSource = mList
            DataGridView1.DataSource = Nothing : DataGridView1.DataSource = UsersBindingSource ' maps the columns to the loaded list
            DataGridView1.AllowUserToAddRows = False ' Mono's grid breaks on its own new row: Insert adds rows (below)
            FindForm().Activate() : DataGridView1.Select() ' keys reach the grid (Mono leaves the frame inactive once a pane closed)
        End If
    End Sub

    Protected Overrides Function GetIdValue() As Object
        Return "Access to the menu items should only be given to users that you want to have access to this functionality provided by DSCommander"
    End Function

    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        UsersBindingSource.RaiseListChangedEvents = False
        ' Commits the row being edited into mList so its changes are part of the save. List-change
        ' events are off so the grid does not redraw during the save.
        UsersBindingSource.EndEdit()
        Try
            ' Save runs on a clone, so if it throws, mList keeps its unsaved edits and the user
            ' can try again. Only on success is mList replaced by the saved result and the control
            ' closed.
            mList = mList.Clone.Save
            MyBase.Close()
        Catch ex As Csla.DataPortalException
            MessageBox.Show(ex.BusinessException.ToString, "Failed to save", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Failed to save", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            UsersBindingSource.RaiseListChangedEvents = True
            UsersBindingSource.ResetBindings(False)
        End Try
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        MyBase.Close()
    End Sub

    Private Sub CloseIfNotAllowed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Not SolroVia.Library.Users.CanEditObject Then
            MyBase.Close()
        End If
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGridView1.KeyDown
        ' With AllowUserToAddRows off, the added item is the grid's last row. For example, with
        ' three users RowCount becomes 4, and the User cell of row index 3 gets focus.
        If e.KeyCode = Keys.Insert Then UsersBindingSource.AddNew() : DataGridView1.CurrentCell = DataGridView1(UserDataGridViewTextBoxColumn.Index, DataGridView1.RowCount - 1)
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        If e.ColumnIndex = Me.PasswordDataGridViewTextBoxColumn.Index AndAlso e.Value IsNot Nothing Then
            ' Only the display changes. A value of "abc" shows as "***", which keeps the length
            ' while the bound value stays as it was.
            e.Value = New String("*"c, e.Value.ToString().Length)
            e.FormattingApplied = True
        End If
    End Sub

    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        Dim tb As TextBox = TryCast(e.Control, TextBox)
        If tb IsNot Nothing AndAlso Me.DataGridView1.CurrentCell IsNot Nothing Then
            Dim isPassword As Boolean = (Me.DataGridView1.CurrentCell.ColumnIndex = Me.PasswordDataGridViewTextBoxColumn.Index)
            ' The grid reuses one text box across text columns, so the flag is set both ways. This
            ' turns masking off again when another column is edited.
            tb.UseSystemPasswordChar = isPassword
            ' Without this, the editing box would start with the asterisk text from
            ' CellFormatting, and that text would then be committed. The raw cell value is copied
            ' in instead.
            If isPassword Then tb.Text = Convert.ToString(Me.DataGridView1.CurrentCell.Value)
        End If
    End Sub

End Class
