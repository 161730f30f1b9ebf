''' <summary>
''' Fills a grid with the course list through a binding source when the form loads, and lets a click
''' in the first column minimize this form and pass that row's first-cell value to the main form as
''' the course to edit.
''' </summary>
Public Class CoursesListBrowse

    Private Sub CoursesListBrowse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CoursesBindingSource.DataSource = SolroVia.Library.Courses.GetCourses()

        ' Every column is set to Fill, so the columns share the grid's width.
        For i As Integer = 0 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns.Item(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Next

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

        ' Header clicks report RowIndex -1, so this test ignores them.
        If e.ColumnIndex = 0 And e.RowIndex > -1 Then
            Me.WindowState = FormWindowState.Minimized
            Dim courseId As Integer = CInt(DataGridView1.Rows.Item(e.RowIndex).Cells.Item(0).Value)
            My.Forms.MainForm.ShowEditCourse(courseId)
        End If
    End Sub

End Class
