' Loads a read-only list of AppointmentInfo rows by joining Appointments to Employees on the
' appointment's ResourceID. Each public factory wraps its arguments in a private criteria class
' and hands it to the CSLA data portal. The portal picks the DataPortal_Fetch overload by the
' criteria's type, and each overload calls a matching private Fetch. Each Fetch builds a SQL
' string and reads the rows through a SafeDataReader. It adds the rows with list-change events
' off, lifting the read-only flag only while it adds them.
Imports System
Imports CSLA
<Serializable()> Public Class AppointmentList
    Inherits ReadOnlyListBase(Of AppointmentList, AppointmentInfo)

#Region " Business Methods "

#End Region

#Region " Criteria "

    ''' <summary>
    ''' Carries no values. Its type alone selects the unfiltered fetch.
    ''' </summary>
    <Serializable()> _
    Private Class Criteria
        ' by default we'll return all rows
        Public Sub New()


        End Sub
    End Class

#End Region

#Region " Factory Methods "
    ''' <summary>
    ''' Selects the single-day fetch. StartDate is text and must parse with CDate whenever it is not
    ''' empty.
    ''' </summary>
    <Serializable()> _
     Private Class InstructorsCriteria
        Private mInstructors() As Integer
        Private mStartDate As String

        Public ReadOnly Property Instructors() As Integer()
            Get
                Return mInstructors
            End Get
        End Property
        Public ReadOnly Property StartDate() As String
            Get
                Return mStartDate
            End Get
        End Property
        Public Sub New(ByVal Instructors() As Integer, ByVal StartDate As String)
            Me.mInstructors = Instructors
            Me.mStartDate = StartDate
        End Sub

    End Class
    ''' <summary>
    ''' Selects the date-range fetch. Both dates are text, and they are parsed only when StartDate
    ''' is not empty.
    ''' </summary>
    <Serializable()> _
     Private Class FullCriteria
        Private mInstructors() As Integer
        Private mStartDate As String
        Private mEndDate As String

        Public ReadOnly Property Instructors() As Integer()
            Get
                Return mInstructors
            End Get
        End Property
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

        Public Sub New(ByVal Instructors() As Integer, ByVal StartDate As String, ByVal EndDate As String)
            Me.mInstructors = Instructors
            Me.mStartDate = StartDate
            Me.mEndDate = EndDate
        End Sub

    End Class
    ''' <summary>
    ''' Returns every appointment that has a matching employee, ordered by start date.
    ''' </summary>
    Public Shared Function GetAppointmentList() As AppointmentList
        Return DataPortal.Fetch(Of AppointmentList)(New Criteria)

    End Function

    ''' <summary>
    ''' Instructors must not be Nothing, because Fetch passes it to UBound.
    ''' </summary>
    Public Shared Function GetAppointmentList(ByVal Instructors() As Integer, ByVal StartDate As String, ByVal EndDate As String) As AppointmentList
        Return DataPortal.Fetch(Of AppointmentList)(New FullCriteria(Instructors, StartDate, EndDate))

    End Function

    ''' <summary>
    ''' Same requirement on Instructors as the range overload. StartDate picks a single calendar
    ''' day.
    ''' </summary>
    Public Shared Function GetAppointmentList(ByVal Instructors() As Integer, ByVal StartDate As String) As AppointmentList
        Return DataPortal.Fetch(Of AppointmentList)(New InstructorsCriteria(Instructors, StartDate))

    End Function

    ''' <summary>
    ''' Private, so a list comes only from the factories.
    ''' </summary>
    Private Sub New()
    End Sub
#End Region

#Region " Data Access "

    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)

        ' The empty filter string selects the unfiltered Fetch overload.
        Me.Fetch("")


    End Sub

    Private Sub DataPortal_Fetch(ByVal criteria As FullCriteria)
        Me.Fetch(criteria.Instructors, criteria.StartDate, criteria.EndDate)

    End Sub

    Private Sub DataPortal_Fetch(ByVal criteria As InstructorsCriteria)
        Me.Fetch(criteria.Instructors, criteria.StartDate)

    End Sub

    ''' <summary>
    ''' The inner join drops appointments whose ResourceID has no employee. The filtered fetches use
    ''' an outer join instead.
    ''' </summary>
    Private Sub Fetch(ByVal nameFilter As String)


        ' Suppresses one ListChanged notification per added row while loading. It is switched back
        ' on once the connection is disposed.
        RaiseListChangedEvents = False
        Using cn = New System.Data.SqlServerCe.SqlCeConnection(SolroVia.Library.Database.SolroViaDBConnection)
            cn.Open()
            Using cm As System.Data.SqlServerCe.SqlCeCommand = cn.CreateCommand

                With cm
                    .CommandType = CommandType.Text
                    Dim strSQL As String = String.Empty
                    strSQL = "SELECT Employees.EmployeeID, Employees.FirstName + ' ' + Employees.LastName AS InstructorName, " & _
                              "Appointments.StartDate, Appointments.Subject, Appointments.Location, Appointments.Description, " & _
                              "Appointments.Label FROM  Appointments INNER JOIN Employees ON Appointments.ResourceID = Employees.EmployeeID order by StartDate;"
                    .CommandText = strSQL
                    Using dr As New CSLA.Data.SafeDataReader(.ExecuteReader)
                        Dim info As AppointmentInfo

                        ' ReadOnlyListBase refuses Add while IsReadOnly is True. The flag is
                        ' lifted just for the loop and restored right after it.
                        IsReadOnly = False

                        Do While dr.Read
                            ' Columns are read by position. The SELECT order must match the
                            ' constructor arguments: id, name, start date, subject, location,
                            ' description, label.
                            info = New AppointmentInfo(dr.GetInt32(0), dr.GetString(1), dr.GetDateTime(2), dr.GetString(3), dr.GetString(4), _
                            dr.GetString(5), dr.GetInt32(6))
                            Me.Add(info)
                        Loop
                        IsReadOnly = True
                    End Using

                End With
            End Using
        End Using
        RaiseListChangedEvents = True


    End Sub


    ''' <summary>
    ''' Reads appointments for the listed instructors on one calendar day.
    ''' </summary>
    Private Sub Fetch(ByVal Instructors() As Integer, ByVal StartDate As String)
        Dim i As Integer
        Dim strSQL As String = String.Empty
        Dim WhereClause As String = String.Empty
        Dim WhereData As String = String.Empty
        ' Column 0 is Appointments.ResourceID rather than EmployeeID. The id is present even when
        ' the outer join finds no employee and the concatenated name reads back empty.
        strSQL = "SELECT Appointments.ResourceID, Employees.FirstName + ' ' + Employees.LastName AS InstructorName, " & _
               " Appointments.StartDate, Appointments.Subject, Appointments.Location, Appointments.Description, " & _
               "Appointments.Label FROM  Appointments LEFT OUTER JOIN Employees ON Appointments.ResourceID = Employees.EmployeeID"


        ' Builds an OR chain of ResourceID tests. For Instructors {3, 7}, WhereData becomes "
        ' Appointments.ResourceID=3 Or Appointments.ResourceID=7". An empty array leaves it empty,
        ' because UBound returns -1.
        For i = 0 To UBound(Instructors)
            If Len(Instructors(i)) > 0 Then
                If Len(WhereData) > 0 Then
                    WhereData = WhereData & " Or Appointments.ResourceID=" & Instructors(i)
                Else
                    WhereData = " Appointments.ResourceID=" & Instructors(i)
                End If

            End If
        Next

        ' An empty StartDate drops the date test. A non-empty one must parse with CDate under the
        ' current culture, or the call throws before any SQL runs.
        If Len(StartDate) > 0 Then
            ' Both sides become MM/dd/yyyy text (style 101), so the time of day is ignored. For
            ' example, an info at 3:15 PM on the requested day matches.
            WhereClause = "convert(nvarchar(10), StartDate,101)=Convert(nvarchar(10),  '" & Format(CDate(StartDate), "MM/dd/yyyy") & "', 101)"
        End If
        ' With no instructor terms, neither WHERE nor ORDER BY is added, so every info
        ' comes back unfiltered and unsorted.
        If Len(WhereData) > 0 Then
            ' The date test is appended only after the instructor group, joined by AND. With the
            ' example above the SQL ends in WHERE (…ResourceID=3 Or …ResourceID=7) and (date test)
            ' plus the three-key ordering.
            strSQL = strSQL & " WHERE (" & WhereData & ")" & IIf(Len(WhereClause) > 0, " and (" & WhereClause & ")", "") & " Order By StartDate, Employees.LastName, Appointments.Label;"
        End If
        RaiseListChangedEvents = False
        ' Each fetch opens its own connection from the configured connection string, and Using
        ' closes it.
        Using cn = New SqlServerCe.SqlCeConnection(SolroVia.Library.Database.SolroViaDBConnection)
            Using cm As SqlServerCe.SqlCeCommand = cn.CreateCommand
                cn.Open()
                Dim info As AppointmentInfo
                With cm
                    .CommandText = strSQL
                    .CommandType = CommandType.Text
                    .Connection = cn
                    Using dr As New CSLA.Data.SafeDataReader(.ExecuteReader)


                        IsReadOnly = False

                        Do While dr.Read
                            info = New AppointmentInfo(dr.GetInt32(0), dr.GetString(1), dr.GetDateTime(2), dr.GetString(3), dr.GetString(4), _
                            dr.GetString(5), dr.GetInt32(6))
                            Me.Add(info)
                        Loop
                        IsReadOnly = True
                    End Using

                End With
            End Using
        End Using
        RaiseListChangedEvents = True


    End Sub

    ''' <summary>
    ''' Works like the single-day fetch, but keeps appointments whose start day falls between
    ''' StartDate and EndDate, both ends included.
    ''' </summary>
    Private Sub Fetch(ByVal Instructors() As Integer, ByVal StartDate As String, ByVal EndDate As String)
        Dim i As Integer
        Dim strSQL As String = String.Empty
        Dim WhereClause As String = String.Empty
        Dim WhereData As String = String.Empty
        strSQL = "SELECT Appointments.ResourceID, Employees.FirstName + ' ' + Employees.LastName AS InstructorName, " & _
                       " Appointments.StartDate, Appointments.Subject, Appointments.Location, Appointments.Description, " & _
                       "Appointments.Label FROM  Appointments LEFT OUTER JOIN Employees ON Appointments.ResourceID = Employees.EmployeeID"


        For i = 0 To UBound(Instructors)
            If Len(Instructors(i)) > 0 Then
                If Len(WhereData) > 0 Then
                    WhereData = WhereData & " Or Appointments.ResourceID=" & Instructors(i)
                Else
                    WhereData = " Appointments.ResourceID=" & Instructors(i)
                End If

            End If
        Next

        If Len(StartDate) > 0 Then
            ' Between compares yyyyMMdd strings (style 112), which sort in date order, so the time
            ' of day is ignored. EndDate is only parsed when StartDate is non-empty, and it must
            ' then parse under CDate.
            WhereClause = "convert(nvarchar(8), StartDate,112) Between Convert(nvarchar(8),  '" & Format(CDate(StartDate), "yyyyMMdd") & "', 112)" & " and " & "Convert(nvarchar(8),  '" & Format(CDate(EndDate), "yyyyMMdd") & "', 112)"
        End If
        If Len(WhereData) > 0 Then
            ' As in the single-day fetch, the range test survives only when at least one
            ' instructor term exists.
            strSQL = strSQL & " WHERE (" & WhereData & ")" & IIf(Len(WhereClause) > 0, " and (" & WhereClause & ")", "") & "  Order by StartDate, Employees.LastName, Appointments.Label;"
        End If
        RaiseListChangedEvents = False
        Using cn = New SqlServerCe.SqlCeConnection(SolroVia.Library.Database.SolroViaDBConnection)
            Using cm As SqlServerCe.SqlCeCommand = cn.CreateCommand
                cn.Open()
                Dim info As AppointmentInfo
                With cm
                    .CommandText = strSQL
                    .CommandType = CommandType.Text
                    .Connection = cn
                    Using dr As New CSLA.Data.SafeDataReader(.ExecuteReader)


                        IsReadOnly = False

                        Do While dr.Read
                            ' Same positional column order as the other fetches, so this SELECT
                            ' list must keep that order.
                            info = New AppointmentInfo(dr.GetInt32(0), dr.GetString(1), dr.GetDateTime(2), dr.GetString(3), dr.GetString(4), _
                            dr.GetString(5), dr.GetInt32(6))
                            Me.Add(info)
                        Loop
                        IsReadOnly = True
                    End Using

                End With
            End Using
        End Using
        RaiseListChangedEvents = True


    End Sub

#End Region

End Class
