Imports SolroVia.Library

Public Class EmployeesListBrowse

    Private Sub EmployeesListBrowse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EmployeesBindingSource.DataSource = EmployeesRO.GetEmployeesRO()
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' make sure the click is in the proper column and row
        If (e.ColumnIndex = 0) And (e.RowIndex > -1) Then
            Me.WindowState = FormWindowState.Minimized
            ' get the EmployeeID by row
            Dim empId As Integer = CType(DataGridView1.Rows(e.RowIndex).Cells(0).Value, Integer)
            My.Forms.MainForm.ShowEditEmployee(empId)
        End If

    End Sub
End Class
