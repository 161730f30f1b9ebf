' Stand-in for the CSLA .NET framework, written from this project's callers: a date that may be empty.
Namespace Csla

  ''' <summary>
  ''' A date whose empty value is Date.MinValue (EmptyIsMin, also the default value) or Date.MaxValue.
  ''' An empty date reads as "" and is stored as DBNull.
  ''' </summary>
  <Serializable()> _
  Public Structure SmartDate
    Implements IComparable

    Private mDate As Date
    Private mEmptyIsMax As Boolean

    Public Sub New(ByVal emptyIsMin As Boolean)
      mEmptyIsMax = Not emptyIsMin
      mDate = If(emptyIsMin, Date.MinValue, Date.MaxValue)
    End Sub

    Public Sub New(ByVal value As Date, ByVal emptyIsMin As Boolean)
      mEmptyIsMax = Not emptyIsMin
      mDate = value
    End Sub

    Public ReadOnly Property EmptyIsMin() As Boolean
      Get
        Return Not mEmptyIsMax
      End Get
    End Property

    Public ReadOnly Property IsEmpty() As Boolean
      Get
        Return mDate = If(mEmptyIsMax, Date.MaxValue, Date.MinValue)
      End Get
    End Property

    Public Property [Date]() As Date
      Get
        Return mDate
      End Get
      Set(ByVal value As Date)
        mDate = value
      End Set
    End Property

    Public Property Text() As String
      Get
        ' Always uses the short-date pattern "d" of the current culture; CSLA's SmartDate takes
        ' the pattern from a settable FormatString, which this stub lacks.
        Return DateToString(mDate, "d", EmptyIsMin)
      End Get
      Set(ByVal value As String)
        mDate = StringToDate(value, EmptyIsMin)
      End Set
    End Property

    Public ReadOnly Property DBValue() As Object
      Get
        If IsEmpty Then Return DBNull.Value
        Return mDate
      End Get
    End Property

    Public Overrides Function ToString() As String
      Return Text
    End Function

    Public Overrides Function Equals(ByVal obj As Object) As Boolean
      If TypeOf obj Is SmartDate Then Return CompareTo(obj) = 0
      If TypeOf obj Is Date Then Return mDate = CDate(obj)
      If TypeOf obj Is String Then Return CompareTo(CStr(obj)) = 0
      Return False
    End Function

    Public Overrides Function GetHashCode() As Integer
      Return mDate.GetHashCode()
    End Function

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
      Dim other As SmartDate = DirectCast(obj, SmartDate)
      If IsEmpty AndAlso other.IsEmpty Then Return 0
      Return mDate.CompareTo(other.mDate)
    End Function

    Public Function CompareTo(ByVal value As String) As Integer
      Return mDate.CompareTo(StringToDate(value, EmptyIsMin))
    End Function

    Public Shared Function DateToString(ByVal value As Date, ByVal formatString As String) As String
      Return DateToString(value, formatString, True)
    End Function

    Public Shared Function DateToString(ByVal value As Date, ByVal formatString As String, ByVal emptyIsMin As Boolean) As String
      If value = If(emptyIsMin, Date.MinValue, Date.MaxValue) Then Return String.Empty
      Return String.Format("{0:" & formatString & "}", value)
    End Function

    Public Shared Function StringToDate(ByVal value As String, ByVal emptyIsMin As Boolean) As Date
      If String.IsNullOrEmpty(value) OrElse value.Trim().Length = 0 Then Return If(emptyIsMin, Date.MinValue, Date.MaxValue)
      Dim result As Date
      ' Only text that Date.TryParse reads in the current culture becomes a date; CSLA's SmartDate
      ' also takes shortcuts such as "t", "+" and "-" for today, tomorrow and yesterday, which
      ' throw ArgumentException here.
      If Date.TryParse(value, result) Then Return result
      Throw New ArgumentException("String value can not be converted to a date")
    End Function

    Public Shared Operator =(ByVal a As SmartDate, ByVal b As SmartDate) As Boolean
      Return a.Equals(b)
    End Operator

    Public Shared Operator <>(ByVal a As SmartDate, ByVal b As SmartDate) As Boolean
      Return Not a.Equals(b)
    End Operator

    Public Shared Operator =(ByVal a As SmartDate, ByVal b As Date) As Boolean
      Return a.Equals(b)
    End Operator

    Public Shared Operator <>(ByVal a As SmartDate, ByVal b As Date) As Boolean
      Return Not a.Equals(b)
    End Operator

    Public Shared Operator =(ByVal a As SmartDate, ByVal b As String) As Boolean
      Return a.Equals(b)
    End Operator

    Public Shared Operator <>(ByVal a As SmartDate, ByVal b As String) As Boolean
      Return Not a.Equals(b)
    End Operator

  End Structure

End Namespace
