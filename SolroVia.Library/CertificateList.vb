' Loads read-only lists of CertificateInfo rows, joining Certificates, CertificateTypes and
' Students in a SQL Server Compact database. Each public factory wraps its arguments in a private
' criteria class. DataPortal.Fetch then calls the DataPortal_Fetch overload whose parameter type
' matches, and that overload passes the work to one of two Fetch methods. The no-argument and
' number factories share the filtering Fetch, where an empty filter means all rows; the date-range
' factory uses the Fetch that filters in SQL. Both Fetch methods suppress list events and unlock
' the list only while they add rows.
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

<Serializable()> _
Public Class CertificateList
  Inherits ReadOnlyListBase(Of CertificateList, CertificateInfo)


#Region " Business Methods "

#End Region ' Business Methods

#Region " Factory Methods "
  Public Shared Function GetCertificateList() As CertificateList
    Return DataPortal.Fetch(Of CertificateList)(New Criteria)
  End Function

  Public Shared Function GetCertificateList(ByVal mCertificateNumber As String) As CertificateList
    Return DataPortal.Fetch(Of CertificateList)(New NumberCriteria(mCertificateNumber))
  End Function

  ''' <summary>
  ''' Dates travel as strings and reach the query as parameters unchanged; mCertificateType selects
  ''' the type filter, and 666 returns all types.
  ''' </summary>
  Public Shared Function GetCertificateList(ByVal mStartDate As String, ByVal mEndDate As String, ByVal mCertificateType As Integer) As CertificateList
    Return DataPortal.Fetch(Of CertificateList)(New DateRangeCriteria(mStartDate, mEndDate, mCertificateType))
  End Function

  Private Sub New()
    ' Require use of factory methods
  End Sub

#End Region ' Factory Methods

#Region " Data Access "

  ''' <summary>
  ''' Carries no data; its type alone routes DataPortal to the unfiltered fetch.
  ''' </summary>
  <Serializable()> _
  Private Class Criteria

  End Class

  Private Sub DataPortal_Fetch(ByVal criteria As Criteria)
    ' An empty filter makes the shared Fetch keep every row.
    Fetch("")
  End Sub

  ''' <summary>
  ''' Marked serializable so the criteria can cross the data portal when the portal runs remotely.
  ''' </summary>
  <Serializable()> _
  Private Class NumberCriteria

    Private mCertificateNumber As String
    Public ReadOnly Property CertificateNumber() As String
      Get
        Return mCertificateNumber
      End Get
    End Property

    Public Sub New(ByVal CertificateNumber As String)
      Me.mCertificateNumber = CertificateNumber
    End Sub


  End Class
  Private Sub DataPortal_Fetch(ByVal criteria As NumberCriteria)
    Fetch(criteria.CertificateNumber)
  End Sub

  <Serializable()> _
  Private Class DateRangeCriteria

    Private mStartDate As String = String.Empty
    Private mEndDate As String = String.Empty
    Private mCertType As Integer = 0

    Public ReadOnly Property StartDate() As String
      Get
        Return mStartDate
      End Get
    End Property
    Public ReadOnly Property EndDate() As String
      Get
        Return mEndDate
      End Get
    End Property
    Public ReadOnly Property CertificateType() As Integer
      Get
        Return mCertType
      End Get
    End Property
    Public Sub New(ByVal StartDate As String, ByVal EndDate As String, ByVal CertificateType As Integer)
      mStartDate = StartDate
      mEndDate = EndDate
      mCertType = CertificateType
    End Sub
  End Class
  ''' <summary>
  ''' Passes the criteria values straight through; the type code picks the WHERE clause in Fetch.
  ''' </summary>
  Private Sub DataPortal_Fetch(ByVal criteria As DateRangeCriteria)
    Fetch(criteria.StartDate, criteria.EndDate, criteria.CertificateType)
  End Sub
  ''' <summary>
  ''' Case 666 has no type condition, so it returns every type within the dates. Every other
  ''' certType value adds the type as an integer literal.
  ''' </summary>
  Private Sub Fetch(ByVal StartDate As String, ByVal EndDate As String, ByVal certType As Integer)
    Dim mComm As String = String.Empty

    ' certType is concatenated into the text as an integer, so 1001 yields
    ' "...CertificateTypeID=1001;", while the dates stay as parameters.
    Select Case certType
      Case 999
        mComm = "SELECT Certificates.CertificateID, CertificateTypes.Name as CertificateType,Certificates.CertificateNumber, Students.FirstName + ' ' + Students.LastName AS StudentName, Certificates.DateIssued " & _
          "FROM Certificates INNER JOIN CertificateTypes ON Certificates.CertificateTypeID = CertificateTypes.CertificateTypeID INNER JOIN Students ON Certificates.StudentID = Students.StudentID " & _
          "where DateIssued Between @StartDate and @EndDate and Certificates.CertificateTypeID=" & certType & ";"
      Case 1000
        mComm = "SELECT Certificates.CertificateID, CertificateTypes.Name as CertificateType, Certificates.CertificateNumber, Students.FirstName + ' ' + Students.LastName AS StudentName, Certificates.DateIssued " & _
            "FROM Certificates INNER JOIN CertificateTypes ON Certificates.CertificateTypeID = CertificateTypes.CertificateTypeID INNER JOIN Students ON Certificates.StudentID = Students.StudentID " & _
            "where DateIssued Between @StartDate and @EndDate and  Certificates.CertificateTypeID=" & certType & ";"
      Case 1001
        mComm = "SELECT Certificates.CertificateID, CertificateTypes.Name as CertificateType,Certificates.CertificateNumber,  Students.FirstName + ' ' + Students.LastName AS StudentName, Certificates.DateIssued " & _
            "FROM Certificates INNER JOIN CertificateTypes ON Certificates.CertificateTypeID = CertificateTypes.CertificateTypeID INNER JOIN Students ON Certificates.StudentID = Students.StudentID " & _
            "where DateIssued Between @StartDate and @EndDate and  Certificates.CertificateTypeID=" & certType & ";"
      Case 1002
        mComm = "SELECT Certificates.CertificateID, CertificateTypes.Name as CertificateType, Certificates.CertificateNumber, Students.FirstName + ' ' + Students.LastName AS StudentName, Certificates.DateIssued " & _
            "FROM Certificates INNER JOIN CertificateTypes ON Certificates.CertificateTypeID = CertificateTypes.CertificateTypeID INNER JOIN Students ON Certificates.StudentID = Students.StudentID " & _
            "where DateIssued Between @StartDate and @EndDate  and Certificates.CertificateTypeID=" & certType & ";"
      Case 666
        mComm = "SELECT Certificates.CertificateID, CertificateTypes.Name as CertificateType,Certificates.CertificateNumber,  Students.FirstName + ' ' + Students.LastName AS StudentName, Certificates.DateIssued " & _
            "FROM Certificates INNER JOIN CertificateTypes ON Certificates.CertificateTypeID = CertificateTypes.CertificateTypeID INNER JOIN Students ON Certificates.StudentID = Students.StudentID " & _
            "where DateIssued Between @StartDate and @EndDate;"
      Case Else
        mComm = "SELECT Certificates.CertificateID, CertificateTypes.Name as CertificateType, Certificates.CertificateNumber, Students.FirstName + ' ' + Students.LastName AS StudentName, Certificates.DateIssued " & _
            "FROM Certificates INNER JOIN CertificateTypes ON Certificates.CertificateTypeID = CertificateTypes.CertificateTypeID INNER JOIN Students ON Certificates.StudentID = Students.StudentID " & _
            "where DateIssued Between @StartDate and @EndDate and Certificates.CertificateTypeID=" & certType & ";"
    End Select

    ' Suppresses a ListChanged event for each added row; events resume after the connection is
    ' disposed.
    Me.RaiseListChangedEvents = False
    Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
      Using cm As SqlCeCommand = cn.CreateCommand
        cn.Open()

        cm.CommandText = mComm
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        ' A Nothing date becomes an empty string, so the parameter always has a value; how an
        ' empty string compares with DateIssued is left to the database.
        cm.Parameters.AddWithValue("@StartDate", If(StartDate, String.Empty))
        cm.Parameters.AddWithValue("@EndDate", If(EndDate, String.Empty))
        ' SafeDataReader returns empty strings for NULL text columns. A student with a NULL first
        ' or last name makes the concatenated StudentName NULL, and that row yields an empty
        ' StudentName instead of an exception.
        Using dr As New SafeDataReader(cm.ExecuteReader)
          ' The base list rejects Add while read-only, so it is unlocked only for the load and
          ' relocked afterwards.
          IsReadOnly = False

          While dr.Read
            Dim item As CertificateInfo = _
                New CertificateInfo(dr.GetInt32(0), dr.GetString(1), dr.GetString(2), dr.GetString(3), dr.GetDateTime(4))
            Me.Add(item)
          End While
          IsReadOnly = True
        End Using
      End Using
    End Using
    RaiseListChangedEvents = True
  End Sub

  ''' <summary>
  ''' Reads every certificate ordered by issue date and filters in memory. A row is kept when
  ''' CertificateFilter is empty or Nothing, or when the certificate number starts with the filter.
  ''' </summary>
  Private Sub Fetch(ByVal CertificateFilter As String)
    Me.RaiseListChangedEvents = False
    Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
      cn.Open()
      Using cm As SqlCeCommand = cn.CreateCommand
        With cm
          .CommandType = CommandType.Text
          .CommandText = "SELECT Certificates.CertificateID, CertificateTypes.Name as CertificateType, Certificates.CertificateNumber, Students.FirstName + ' ' + Students.LastName AS StudentName, Certificates.DateIssued " & _
              "FROM Certificates INNER JOIN CertificateTypes ON Certificates.CertificateTypeID = CertificateTypes.CertificateTypeID INNER JOIN Students ON Certificates.StudentID = Students.StudentID " & _
              "Order by DateIssued;"

          Using dr As New SafeDataReader(.ExecuteReader)
            IsReadOnly = False

            Do While dr.Read
              Dim item As CertificateInfo = _
                New CertificateInfo(dr.GetInt32(0), dr.GetString(1), dr.GetString(2), dr.GetString(3), dr.GetDateTime(4))
              ' Len returns 0 for both Nothing and an empty string, so either one means no
              ' filtering.
              If Len(CertificateFilter) = 0 Then
                Me.Add(item)
              Else
                ' IndexOf = 0 is a case-sensitive prefix test: filter "AB" keeps "AB123" (match at
                ' 0) but drops "XAB1" (match at 1) and "ab123" (no match, -1).
                If item.CertificateNumber.IndexOf(CertificateFilter) = 0 Then
                  Me.Add(item)
                End If
              End If

            Loop
            IsReadOnly = True
          End Using
        End With
      End Using
    End Using
    RaiseListChangedEvents = True
  End Sub
#End Region ' Data Access

End Class
