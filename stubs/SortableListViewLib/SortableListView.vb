' Stand-in for the SortableListView control library, written from this program's callers:
' a ListView that sorts its rows by the column whose header is clicked (again: the other way round).
Namespace SortableListViewLib

    Public Class SortableListView
        Inherits ListView

        Public Enum SortStyles
            FileManager
            ImageArrows
            mSortInitNumCol
            mSortInitStringCol
        End Enum

        Public Property SortStyle As SortStyles
        Private _column As Integer = -1
        Private _descending As Boolean

        Protected Overrides Sub OnColumnClick(ByVal e As ColumnClickEventArgs)
            _descending = (e.Column = _column) AndAlso Not _descending
            _column = e.Column
            ListViewItemSorter = New ItemComparer(_column, _descending)
            MyBase.OnColumnClick(e)
        End Sub

        ' Numbers and dates compare by value, everything else as text.
        Private Class ItemComparer
            Implements IComparer

            Private ReadOnly _column As Integer, _sign As Integer

            Public Sub New(ByVal column As Integer, ByVal descending As Boolean)
                _column = column
                _sign = If(descending, -1, 1)
            End Sub

            Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
                Dim a = CellText(x), b = CellText(y)
                Dim n1, n2 As Double, d1, d2 As Date
                If Double.TryParse(a, n1) AndAlso Double.TryParse(b, n2) Then Return _sign * n1.CompareTo(n2)
                If Date.TryParse(a, d1) AndAlso Date.TryParse(b, d2) Then Return _sign * d1.CompareTo(d2)
                Return _sign * String.Compare(a, b, StringComparison.CurrentCultureIgnoreCase)
            End Function

            Private Function CellText(ByVal item As Object) As String
                Dim sub_ = CType(item, ListViewItem).SubItems
                Return If(_column < sub_.Count, sub_(_column).Text, String.Empty)
            End Function
        End Class
    End Class

End Namespace
