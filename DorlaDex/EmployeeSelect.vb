Imports SolroVia.Library
Imports Csla

Public Class EmployeeSelect

    Private _employeeID As Integer
    Public ReadOnly Property EmployeeID() As Integer
        Get
            Return _employeeID
        End Get
    End Property

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' SelectedValue is the item's Id, the ValueMember set in the designer; with nothing
        ' selected it is Nothing, and CInt turns that into 0.
        _employeeID = CInt(EmployeeListBox.SelectedValue)
        Me.Close()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub EmployeeSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FillEmployeeList(EmployeeList.GetEmployeeList)
    End Sub

    ''' <summary>
    ''' Both the first load and the name filter come through here, so the list is always shown
    ''' sorted by Name.
    ''' </summary>
    Private Sub FillEmployeeList(ByVal employees As EmployeeList)
        ' Bind the list to the form
        Dim list As SortedBindingList(Of EmployeeInfo) = New SortedBindingList(Of EmployeeInfo)(employees)

        ' Apply the default sort
        list.ApplySort("Name", System.ComponentModel.ListSortDirection.Ascending)

        EmployeeListBindingSource.DataSource = list
    End Sub

    Private Sub GetListButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetListButton.Click
        FillEmployeeList(EmployeeList.GetEmployeeList(NameTextBox.Text))
    End Sub

End Class
