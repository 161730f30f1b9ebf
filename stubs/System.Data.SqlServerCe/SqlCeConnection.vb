' Stand-in for SQL Server Compact's ADO.NET provider (System.Data.SqlServerCe), handing on to SQLite through Mono.Data.Sqlite.
Namespace System.Data.SqlServerCe
    Public NotInheritable Class SqlCeConnection
        Implements IDisposable
        Private ReadOnly mConnectionString As String
        Friend Cn As SqliteConnection
        Friend DateColumns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(ConvertFunction))
            SqliteFunction.RegisterFunction(GetType(GetDateFunction))
        End Sub

        Public Sub New(ByVal connectionString As String)
            mConnectionString = connectionString
        End Sub

        ' Data Source is a Windows path, as the real engine reads it; a missing file is an error there too.
        Public Sub Open()
            Cn = New SqliteConnection(mConnectionString.Replace("\", "/") & ";FailIfMissing=True;Enlist=N")
            Cn.Open()
            Using cm = New SqliteCommand("SELECT p.name FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type='table' AND p.type='DATETIME'", Cn)
                Using dr = cm.ExecuteReader()
                    While dr.Read() : DateColumns.Add(dr.GetString(0)) : End While
                End Using
            End Using
        End Sub

        Public Function CreateCommand() As SqlCeCommand
            Return New SqlCeCommand With {.Connection = Me}
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If Cn IsNot Nothing Then Cn.Dispose()
        End Sub
    End Class

    ' CONVERT(type, x[, style]) as SQL Server Compact reads it; the command passes the type as text.
    <SqliteFunction(Name:="convert", Arguments:=-1, FuncType:=FunctionType.Scalar)>
    Friend Class ConvertFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim x = args(1), d As DateTime
            If x Is DBNull.Value Then Return x
            If CStr(args(0)) = "money" Then Return Math.Round(Convert.ToDouble(x), 4)
            Dim s = Convert.ToString(x, CultureInfo.InvariantCulture)
            If DateTime.TryParseExact(s, SqlCeCommand.IsoDate, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                ' Only styles 101 and 112 are told apart here, and every other style gets the
                ' style 0 layout; the real CONVERT also knows other styles, such as 103
                ' (dd/mm/yyyy) and 120 (yyyy-mm-dd hh:mi:ss).
                Dim style = If(args.Length > 2, Convert.ToInt32(args(2)), 0)
                s = If(style = 101, d.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture),
                    If(style = 112, d.ToString("yyyyMMdd", CultureInfo.InvariantCulture),
                       String.Format(CultureInfo.InvariantCulture, "{0:MMM} {1,2} {0:yyyy} {2,2}{0::mmtt}", d, d.Day, d.ToString("%h", CultureInfo.InvariantCulture))))
            End If
            Dim n = CInt(Regex.Match(CStr(args(0)), "\d+").Value)
            Return If(s.Length > n, s.Substring(0, n), s)
        End Function
    End Class

    <SqliteFunction(Name:="getdate", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend Class GetDateFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return DateTime.Now.ToString(SqlCeCommand.IsoDate, CultureInfo.InvariantCulture)
        End Function
    End Class
End Namespace
