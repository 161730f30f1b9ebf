' A dialog for picking one student: on load it binds the full StudentList, the search button
' rebinds it filtered by first name, last name and telephone, and OK copies the selected row's
' value into StudentID before closing. Callers read StudentID after the dialog closes; Cancel
' leaves it unchanged.
Imports SolroVia.Library
Imports Csla
Public Class StudentSelect
    ''' <summary>
    ''' Stays 0 unless OK is clicked, since only OK_Button_Click assigns it.
    ''' </summary>
    Private _StudentID As Integer

    Public ReadOnly Property StudentID() As Integer
        Get
            Return _StudentID
        End Get
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' SelectedValue is the selected row's Id (ValueMember); with nothing selected it is
        ' Nothing, which converts to 0.
        _StudentID = CType(Me.StudentListBox.SelectedValue, Integer)
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub StudentSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.CenterParent
        SetDataSource(StudentList.GetStudentList)
    End Sub
    Private Sub SetDataSource(ByVal DataList As StudentList)
        ' Sorts by the same Name text the list box displays, so entries appear in
        ' alphabetical order.
        Dim sortedList As New Csla.SortedBindingList(Of StudentInfo)(DataList)
        sortedList.ApplySort("Name", System.ComponentModel.ListSortDirection.Ascending)
        ' Swapping the binding source's DataSource refreshes the bound list box, which
        ' GetListButton_Click relies on when it checks Items.Count next.
        StudentListBindingSource.DataSource = sortedList
    End Sub
    Private Sub GetListButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetListButton.Click
        SetDataSource(StudentList.GetStudentList(Me.FirstNameTextEdit.Text, Me.LastNameTextEdit.Text, Me.TelephoneTextEdit.Text))
        ' An empty search result disables OK, so no empty choice can be confirmed.
        If StudentListBox.Items.Count > 0 Then
            OkButton.Enabled = True
        Else
            OkButton.Enabled = False
        End If
    End Sub
End Class
