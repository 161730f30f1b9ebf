' Stand-in for the CSLA .NET framework, written from this project's callers: a NULL-tolerant data reader.
Namespace Csla.Data

  ''' <summary>Wraps a reader; NULL reads as "", 0, False, Date.MinValue or an empty SmartDate.</summary>
  Public Class SafeDataReader
    Implements IDisposable

    ''' <summary>
    ''' Unlike CSLA's SafeDataReader, which implements IDataReader, this class implements only
    ''' IDisposable, so it can't be passed where an IDataReader is expected and offers only the
    ''' getters shown here.
    ''' </summary>
    Private mReader As IDataReader

    Public Sub New(ByVal dataReader As IDataReader)
      mReader = dataReader
    End Sub

    Public Function Read() As Boolean
      Return mReader.Read()
    End Function

    Public Function GetOrdinal(ByVal name As String) As Integer
      Return mReader.GetOrdinal(name)
    End Function

    Public Function IsDBNull(ByVal i As Integer) As Boolean
      Return mReader.IsDBNull(i)
    End Function

    Public Function GetString(ByVal i As Integer) As String
      If mReader.IsDBNull(i) Then Return String.Empty
      Return mReader.GetString(i)
    End Function

    Public Function GetString(ByVal name As String) As String
      Return GetString(GetOrdinal(name))
    End Function

    Public Function GetInt32(ByVal i As Integer) As Integer
      If mReader.IsDBNull(i) Then Return 0
      Return mReader.GetInt32(i)
    End Function

    Public Function GetInt32(ByVal name As String) As Integer
      Return GetInt32(GetOrdinal(name))
    End Function

    Public Function GetBoolean(ByVal i As Integer) As Boolean
      If mReader.IsDBNull(i) Then Return False
      Return mReader.GetBoolean(i)
    End Function

    Public Function GetBoolean(ByVal name As String) As Boolean
      Return GetBoolean(GetOrdinal(name))
    End Function

    Public Function GetDateTime(ByVal i As Integer) As Date
      If mReader.IsDBNull(i) Then Return Date.MinValue
      Return mReader.GetDateTime(i)
    End Function

    Public Function GetDateTime(ByVal name As String) As Date
      Return GetDateTime(GetOrdinal(name))
    End Function

    Public Function GetDecimal(ByVal i As Integer) As Decimal
      If mReader.IsDBNull(i) Then Return 0
      Return mReader.GetDecimal(i)
    End Function

    Public Function GetDecimal(ByVal name As String) As Decimal
      Return GetDecimal(GetOrdinal(name))
    End Function

    Public Function GetSmartDate(ByVal i As Integer) As SmartDate
      Return GetSmartDate(i, True)
    End Function

    Public Function GetSmartDate(ByVal i As Integer, ByVal minIsEmpty As Boolean) As SmartDate
      If mReader.IsDBNull(i) Then Return New SmartDate(minIsEmpty)
      Return New SmartDate(mReader.GetDateTime(i), minIsEmpty)
    End Function

    Public Function GetSmartDate(ByVal name As String) As SmartDate
      Return GetSmartDate(GetOrdinal(name), True)
    End Function

    Public Function GetSmartDate(ByVal name As String, ByVal minIsEmpty As Boolean) As SmartDate
      Return GetSmartDate(GetOrdinal(name), minIsEmpty)
    End Function

    Public Sub Close()
      mReader.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
      mReader.Dispose()
    End Sub

  End Class

End Namespace
