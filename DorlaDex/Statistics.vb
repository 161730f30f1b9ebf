''' <summary>
''' Shows statistics fetched when the form loads, with today's short date in the title.
''' </summary>
Public Class Statistics
    Dim stat As SolroVia.Library.Statistics

    Private Sub Statistics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "오늘의 통계" & FormatDateTime(Now, DateFormat.ShortDate)
        stat = SolroVia.Library.Statistics.GetStatistics
        ' Assigning after the fetch lets the bound controls display these values.
        StatisticsBindingSource.DataSource = stat
    End Sub

End Class
