' Stand-in for SQL Server Compact's ADO.NET provider (System.Data.SqlServerCe), handing on to SQLite through Mono.Data.Sqlite.
Namespace System.Data.SqlServerCe
    Public NotInheritable Class SqlCeCommand
        Implements IDisposable
        ' The text form in which Mono.Data.Sqlite stores a DateTime.
        Friend Const IsoDate As String = "yyyy-MM-dd HH:mm:ss.FFFFFFF"
        ' A column compared with a parameter or a quoted literal.
        Private Shared ReadOnly Comparison As New Regex("(\w+)\]?\s*(?:(?:=|<>|<=|>=|<|>)\s*(@\w+|'[^']*')|between\s+(@\w+|'[^']*')\s+and\s+(@\w+|'[^']*'))", RegexOptions.IgnoreCase)
        Private Shared ReadOnly Token As New Regex("'[^']*'|\+|@@IDENTITY|\bconvert\s*\(\s*(nvarchar\s*\(\s*\d+\s*\)|money)\s*,", RegexOptions.IgnoreCase)
        Public Property Connection As SqlCeConnection
        ''' <summary>
        ''' Build never reads CommandType, so every command runs as SQL text; the real provider also
        ''' honours CommandType.TableDirect, which opens a whole table by name.
        ''' </summary>
        Public Property CommandType As CommandType
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New SqlCeParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Using cm = Build()
                Return cm.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cm = Build()
                Return cm.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteReader() As IDataReader
            Return CType(New RowReader(Build().ExecuteReader()).GetTransparentProxy(), IDataReader)
        End Function

        ' Gives each construct of the given SQL its SQL Server Compact meaning in SQLite.
        Private Function Build() As SqliteCommand
            Dim dateParams As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Dim sql = Comparison.Replace(CommandText, Function(m)
                If Not Connection.DateColumns.Contains(m.Groups(1).Value) Then Return m.Value
                Dim s = m.Value
                For Each g In {m.Groups(2), m.Groups(3), m.Groups(4)}
                    If g.Value.StartsWith("@") Then
                        dateParams.Add(g.Value)
                    ElseIf g.Success Then
                        s = s.Replace(g.Value, "'" & ToDate(g.Value.Trim("'"c)) & "'")
                    End If
                Next
                Return s
            End Function)
            sql = Token.Replace(sql, Function(m)
                If m.Value = "+" Then Return "||"
                If m.Value.StartsWith("@") Then Return "last_insert_rowid()"
                If m.Groups(1).Success Then Return "convert('" & Regex.Replace(m.Groups(1).Value, "\s", "").ToLowerInvariant() & "',"
                Return m.Value
            End Function)
            Dim cm As New SqliteCommand(sql, Connection.Cn)
            For Each p In Parameters.Items
                cm.Parameters.Add(New SqliteParameter(p.ParameterName, If(dateParams.Contains(p.ParameterName) AndAlso TypeOf p.Value Is String, ToDate(CStr(p.Value)), p.Value)))
            Next
            Return cm
        End Function

        ' Date text compared with a DATETIME column is read as a date in the current culture, as the real engine converts it.
        Private Shared Function ToDate(ByVal s As String) As String
            Dim d As DateTime
            Return If(DateTime.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d), d.ToString(IsoDate, CultureInfo.InvariantCulture), s)
        End Function

        ''' <summary>
        ''' Dispose does nothing in this stub; the real SqlCeCommand releases its resources here.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ' The engine's reader: as in SQL Server Compact, reading a value while Read has not placed it on a row is an error.
    Friend Class RowReader
        Inherits RealProxy
        Private ReadOnly dr As IDataReader
        Private onRow As Boolean

        Friend Sub New(ByVal reader As IDataReader)
            MyBase.New(GetType(IDataReader))
            dr = reader
        End Sub

        Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
            Dim m = CType(msg, IMethodCallMessage)
            If Not onRow AndAlso (m.MethodName = "IsDBNull" OrElse m.MethodName = "get_Item" OrElse m.MethodName.StartsWith("Get") AndAlso
                    Array.IndexOf({"GetName", "GetOrdinal", "GetFieldType", "GetDataTypeName", "GetSchemaTable", "GetType"}, m.MethodName) < 0) Then
                Return New ReturnMessage(New InvalidOperationException("No data exists for the row/column."), m)
            End If
            Try
                Dim result = m.MethodBase.Invoke(dr, m.Args)
                If m.MethodName = "Read" OrElse m.MethodName = "NextResult" Then onRow = m.MethodName = "Read" AndAlso CBool(result)
                Return New ReturnMessage(result, Nothing, 0, m.LogicalCallContext, m)
            Catch ex As Reflection.TargetInvocationException
                Return New ReturnMessage(ex.InnerException, m)
            End Try
        End Function
    End Class

    Public NotInheritable Class SqlCeParameterCollection
        Friend ReadOnly Items As New List(Of SqliteParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As DbParameter
            Dim p As New SqliteParameter(parameterName, value)
            Items.Add(p)
            Return p
        End Function

        Public Sub Clear()
            Items.Clear()
        End Sub
    End Class
End Namespace
