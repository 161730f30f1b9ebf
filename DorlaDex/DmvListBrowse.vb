''' <summary>
''' Lists DMV records in a grid when the form loads; clicking a first-column cell minimizes this
''' form and passes that row's ID to the main form's DMV editor.
''' </summary>
Public Class DmvListBrowse

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' RowIndex is -1 for the header row, so header clicks never open the editor.
        If (e.ColumnIndex = 0) And (e.RowIndex > -1) Then
            Me.WindowState = FormWindowState.Minimized
            Dim dmvApptIDSelected As Integer = CInt(DataGridView1.Rows(e.RowIndex).Cells(0).Value)
            My.Forms.MainForm.ShowEditDMV(dmvApptIDSelected)
        End If
    End Sub


    Private Sub DmvListBrowse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        DMVBindingSource.DataSource = SolroVia.Library.DMVCollection.GetDMVCollection()
        DataGridView1.DataSource = Nothing : DataGridView1.DataSource = DMVBindingSource ' maps the columns to the loaded list
    End Sub
End Class
