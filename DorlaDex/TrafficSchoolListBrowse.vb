''' <summary>
''' Loads the traffic school list into the grid's binding source; clicking a row's first column
''' minimizes this form and has the main form open that school for editing.
''' </summary>
Public Class TrafficSchoolListBrowse

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' A row index of -1 is the header row, so header clicks are ignored.
        If e.ColumnIndex = 0 And e.RowIndex > -1 Then
            Me.WindowState = FormWindowState.Minimized
            ' The first cell's value is read as the school's ID.
            Dim TrafficSchoolID As Integer = CInt(DataGridView1.Rows(e.RowIndex).Cells(0).Value)
            My.Forms.MainForm.ShowEditTrafficSchool(TrafficSchoolID)
        End If

    End Sub

    Private Sub TrafficSchoolListBrowse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        TrafficSchoolBindingSource.DataSource = SolroVia.Library.TrafficSchools.GetTrafficSchools
    End Sub

End Class
