''' <summary>
''' Binds the student list to the grid when the form loads; clicking the first column of a data row
''' minimizes the form and opens that row's student for editing by ID.
''' </summary>
Public Class StudentsListBrowse
    Private Sub StudentsListBrowse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.StudentListBrowseBindingSource.DataSource = SolroVia.Library.Students.GetStudents()

    End Sub

    
    Private Sub StudentsGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StudentsGrid.CellContentClick 
        ' The header row reports RowIndex -1, so header clicks are ignored.
        If e.ColumnIndex = 0 And e.RowIndex > -1 Then
            Me.WindowState = FormWindowState.Minimized
            Dim studentID As Integer
            studentID = CInt(StudentsGrid.Rows(e.RowIndex).Cells(0).Value)

            My.Forms.MainForm.ShowEditStudent(studentID)

        End If


    End Sub
End Class
