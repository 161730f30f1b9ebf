' Builds a read-only list of CourseInfo rows, one per course, from the SQL Server Compact
' database. Each shared factory picks one filter: none, one enrollment day, a course number, a
' student number, a zipcode, or parts of a student's name. The factory wraps its argument in a
' small serializable criteria object and hands it to DataPortal.Fetch. The data portal then calls
' the private DataPortal_Fetch overload whose parameter type matches that object. Each overload
' unpacks the criteria and calls one loader, and all six loaders run the same joined SELECT with a
' different WHERE or ORDER BY and fill the list with the same read loop.
Imports Csla
Imports System.Data.SqlServerCe
Imports Csla.Data

''' <summary>
''' Instances come only from the factories below, because the constructor is private. Once a load
''' ends, IsReadOnly is True, so callers cannot add or remove items.
''' </summary>
<Serializable()> _
Public Class CourseList
    Inherits ReadOnlyListBase(Of CourseList, CourseInfo)


#Region " Business Methods "


#End Region

#Region " Factory Methods "
    ''' <summary>
    ''' Returns every course with no WHERE clause, ordered by CourseID.
    ''' </summary>
    Public Shared Function GetCourseList() As CourseList
        Return DataPortal.Fetch(Of CourseList) _
                                  (New Criteria())
    End Function
    ''' <summary>
    ''' CDate parses the text under the current culture, so the same text can mean a different day
    ''' under other regional settings. Text that is not a date throws before any query runs. Only
    ''' the day part of the parsed value matters later.
    ''' </summary>
    Public Shared Function GetCourseListByEnrollment(ByVal EnrollmentDate As String) As CourseList
        Return DataPortal.Fetch(Of CourseList) _
                                  (New EnrollmentCriteria(CDate(EnrollmentDate)))
    End Function
    ''' <summary>
    ''' Returns the course with this CourseID, or an empty list when no course has it.
    ''' </summary>
    Public Shared Function GetCourseListByCourseID(ByVal CourseID As Integer) As CourseList
        Return DataPortal.Fetch(Of CourseList) _
                                  (New CourseNumberCriteria(CourseID))
    End Function
    ''' <summary>
    ''' Filters on the joined Students table, so a course with no matching student never appears,
    ''' since its StudentID column comes back NULL.
    ''' </summary>
    Public Shared Function GetCourseListByStudentID(ByVal StudentID As Integer) As CourseList
        Return DataPortal.Fetch(Of CourseList) _
                                  (New StudentNumberCriteria(StudentID))
    End Function
    ''' <summary>
    ''' The zipcode is compared for exact equality, with no wildcards.
    ''' </summary>
    Public Shared Function GetCourseListByZipcode(ByVal Zipcode As String) As CourseList
        Return DataPortal.Fetch(Of CourseList) _
                                  (New ZipcodeCriteria(Zipcode))
    End Function
    ''' <summary>
    ''' LastName comes before FirstName here and in NameCriteria. Either part may be empty or
    ''' Nothing to leave it out of the filter, and with both left out every course is returned.
    ''' </summary>
    Public Shared Function GetCourseListByName(ByVal LastName As String, ByVal FirstName As String) As CourseList
        Return DataPortal.Fetch(Of CourseList) _
                                  (New NameCriteria(LastName, FirstName))
    End Function
    Private Sub New()
        ' require use of factory methods
    End Sub
#End Region

#Region " Data Access "

    ''' <summary>
    ''' This type holds no data; its only role is to select the unfiltered DataPortal_Fetch
    ''' overload. The criteria classes are serializable so the data portal can carry them to
    ''' wherever it runs the fetch.
    ''' </summary>
    <Serializable()> _
    Private Class Criteria
    End Class
    ''' <summary>
    ''' Holds the DateTime parsed by GetCourseListByEnrollment. Any time of day it carries is
    ''' dropped when DataPortal_Fetch formats it as yyyyMMdd.
    ''' </summary>
    <Serializable()> _
    Private Class EnrollmentCriteria
        Private mEnrollment As DateTime

        Public ReadOnly Property Enrollment() As DateTime
            Get
                Return mEnrollment
            End Get
        End Property

        Public Sub New(ByVal enrollmentDate As DateTime)
            mEnrollment = enrollmentDate
        End Sub

    End Class
    <Serializable()> _
    Private Class CourseNumberCriteria
        Private mCourseNumber As Integer

        Public ReadOnly Property CourseNumber() As Integer
            Get
                Return mCourseNumber
            End Get
        End Property

        Public Sub New(ByVal CourseNumber As Integer)
            mCourseNumber = CourseNumber
        End Sub


    End Class
    <Serializable()> _
    Private Class StudentNumberCriteria
        Private mStudentNumber As Integer

        Public ReadOnly Property StudentNumber() As Integer
            Get
                Return mStudentNumber
            End Get
        End Property

        Public Sub New(ByVal studentNumber As Integer)
            mStudentNumber = studentNumber

        End Sub

    End Class
    ''' <summary>
    ''' The constructor takes LastName before FirstName, matching the factory. Swapping the
    ''' arguments at a call site would search each text in the other column.
    ''' </summary>
    <Serializable()> _
    Private Class NameCriteria
        Private mFirstName As String
        Private mLastName As String

        Public ReadOnly Property FirstName() As String
            Get
                Return mFirstName
            End Get
        End Property
        Public ReadOnly Property LastName() As String
            Get
                Return mLastName
            End Get
        End Property

        Public Sub New(ByVal LastName As String, ByVal FirstName As String)
            mFirstName = FirstName
            mLastName = LastName
        End Sub

    End Class
    <Serializable()> _
    Private Class ZipcodeCriteria
        ''' <summary>
        ''' The String.Empty default is always replaced by the constructor argument, so a Nothing
        ''' zipcode stays Nothing until ZipcodeFetch substitutes empty text.
        ''' </summary>
        Private mZip As String = String.Empty
        Public ReadOnly Property Zip() As String
            Get
                Return mZip
            End Get
        End Property

        Public Sub New(ByVal Zipcode As String)
            mZip = Zipcode
        End Sub

    End Class
    ''' <summary>
    ''' The data portal calls these overloads on an instance it creates and chooses one by the
    ''' runtime type of the criteria object. A new criteria class therefore needs its own overload
    ''' here.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)
        Fetch("")
    End Sub
    Private Sub DataPortal_Fetch(ByVal criteria As EnrollmentCriteria)
        ' The day is passed as yyyyMMdd text, the form style 112 gives, so neither the culture
        ' nor a stored time of day changes which rows match.
        EnrollmentFetch(Format(criteria.Enrollment, "yyyyMMdd"))
    End Sub
    Private Sub DataPortal_Fetch(ByVal criteria As CourseNumberCriteria)
        ' Passes the number on to CourseFetch.
        CourseFetch(criteria.CourseNumber)
    End Sub
    Private Sub DataPortal_Fetch(ByVal criteria As StudentNumberCriteria)
        ' Passes the number on to StudentFetch.
        StudentFetch(criteria.StudentNumber)
    End Sub
    Private Sub DataPortal_Fetch(ByVal criteria As NameCriteria)
        ' Keeps the LastName, FirstName order that NameFetch expects.
        NameFetch(criteria.LastName, criteria.FirstName)
    End Sub
    Private Sub DataPortal_Fetch(ByVal criteria As ZipcodeCriteria)
        ZipcodeFetch(criteria.Zip)
    End Sub
    ''' <summary>
    ''' Matches courses whose EnrollmentDate falls on the given day by comparing yyyyMMdd text on
    ''' both sides. The query has no ORDER BY, so rows come back in the engine's order.
    ''' </summary>
    Private Sub EnrollmentFetch(ByVal EnrollmentDate As String)
        Dim sqlcommand As String = String.Empty
        Dim sqlwhere As String = String.Empty
        ' The RIGHT OUTER JOIN keeps a course whose CourseTypeID has no CourseTypes row, and the
        ' LEFT OUTER JOIN keeps it when no student matches; the missing columns then come back
        ' NULL. Adding a NULL name part with + makes FullName NULL as well.
        sqlcommand = "SELECT Courses.CourseID, Courses.EnrollmentDate, Students.StudentID, Students.FirstName + ' ' + " & _
                                       "Students.LastName AS FullName, Students.HomePhone, CourseTypes.Description AS CourseType, " & _
                                       "Students.Zipcode FROM CourseTypes RIGHT OUTER JOIN " & _
                                       "Courses ON CourseTypes.CourseTypeID = Courses.CourseTypeID LEFT OUTER JOIN " & _
                                       "Students ON Courses.StudentID = Students.StudentID " & _
                                       "WHERE (CONVERT(nvarchar(8), Courses.EnrollmentDate, 112) = @EnrollmentDate)"

        ' List-changed events are off while rows are added, so bound controls get no event per
        ' row. They are switched back on after the connection is disposed.
        RaiseListChangedEvents = False
        ' Each loader opens and disposes its own connection, so nothing stays open between
        ' fetches.
        Using connection As New SqlCeConnection(Database.SolroViaDBConnection)
            Using cm As SqlCeCommand = connection.CreateCommand
                connection.Open()
                cm.CommandText = sqlcommand
                cm.CommandType = CommandType.Text
                cm.Connection = connection
                ' The parameter is text, so the test is string equality of eight characters. A
                ' value stored at 14:30 on the chosen day converts under style 112 to the same
                ' eight digits as the parameter and matches.
                cm.Parameters.AddWithValue("@EnrollmentDate", EnrollmentDate)
                ' SafeDataReader returns empty text or zero for NULL columns. The GetString and
                ' GetInt32 calls below therefore do not fail on courses that have no student or
                ' course type.
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    ' The base list refuses Add while IsReadOnly is True, so it is lowered only
                    ' for the read loop and raised again before the reader closes.
                    IsReadOnly = False
                    Do While dr.Read
                        ' Ordinals 0 to 6 follow the SELECT column order: CourseID,
                        ' EnrollmentDate, StudentID, FullName, HomePhone, CourseType, Zipcode. The
                        ' CourseInfo constructor takes them in that order, so reordering the
                        ' SELECT means changing every such call in this class.
                        Dim aCourseInfo As CourseInfo = New CourseInfo(dr.GetInt32(0), dr.GetSmartDate(1), dr.GetInt32(2), dr.GetString(3), dr.GetString(4), dr.GetString(5), dr.GetString(6))
                        Me.Add(aCourseInfo)
                    Loop
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True
    End Sub
    ''' <summary>
    ''' Runs the shared SELECT with no WHERE clause, ordered by CourseID, and fills the list with
    ''' the same loop as the other loaders.
    ''' </summary>
    Private Sub Fetch(ByVal NameFilter As String)
        Dim sqlcommand As String = String.Empty
        Dim sqlwhere As String = String.Empty
        sqlcommand = "SELECT Courses.CourseID, Courses.EnrollmentDate, Students.StudentID, Students.FirstName + ' ' + " & _
                                       "Students.LastName AS FullName, Students.HomePhone, CourseTypes.Description AS CourseType, " & _
                                       "Students.Zipcode FROM CourseTypes RIGHT OUTER JOIN " & _
                                       "Courses ON CourseTypes.CourseTypeID = Courses.CourseTypeID LEFT OUTER JOIN " & _
                                       "Students ON Courses.StudentID = Students.StudentID Order By CourseID"

        RaiseListChangedEvents = False
        Using connection As New SqlCeConnection(Database.SolroViaDBConnection)
            Using cm As SqlCeCommand = connection.CreateCommand
                connection.Open()
                cm.CommandText = sqlcommand
                cm.CommandType = CommandType.Text
                cm.Connection = connection
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    IsReadOnly = False
                    Do While dr.Read
                        Dim aCourseInfo As CourseInfo = New CourseInfo(dr.GetInt32(0), dr.GetSmartDate(1), dr.GetInt32(2), dr.GetString(3), dr.GetString(4), dr.GetString(5), dr.GetString(6))
                        Me.Add(aCourseInfo)
                    Loop
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True
    End Sub
    ''' <summary>
    ''' Returns the rows for a single CourseID; the result is empty when no course has that number.
    ''' </summary>
    Private Sub CourseFetch(ByVal CourseID As Integer)
        Dim sqlcommand As String = String.Empty
        Dim sqlwhere As String = String.Empty
        ' Unlike the other filtered loaders, the CourseID goes into the command text by
        ' concatenation. For 42 the clause reads WHERE (Courses.CourseID = 42).
        sqlcommand = "SELECT Courses.CourseID, Courses.EnrollmentDate, Students.StudentID, Students.FirstName + ' ' + " & _
                                       "Students.LastName AS FullName, Students.HomePhone, CourseTypes.Description AS CourseType, " & _
                                       "Students.Zipcode FROM CourseTypes RIGHT OUTER JOIN " & _
                                       "Courses ON CourseTypes.CourseTypeID = Courses.CourseTypeID LEFT OUTER JOIN " & _
                                       "Students ON Courses.StudentID = Students.StudentID " & _
                                       "WHERE (Courses.CourseID = " & CourseID & ")"

        RaiseListChangedEvents = False
        Using connection As New SqlCeConnection(Database.SolroViaDBConnection)
            Using cm As SqlCeCommand = connection.CreateCommand
                connection.Open()
                cm.CommandText = sqlcommand
                cm.CommandType = CommandType.Text
                cm.Connection = connection
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    IsReadOnly = False
                    Do While dr.Read
                        Dim aCourseInfo As CourseInfo = New CourseInfo(dr.GetInt32(0), dr.GetSmartDate(1), dr.GetInt32(2), dr.GetString(3), dr.GetString(4), dr.GetString(5), dr.GetString(6))
                        Me.Add(aCourseInfo)
                    Loop
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True
    End Sub
    ''' <summary>
    ''' Works like CourseFetch with the StudentID in the text. For 7 the clause reads WHERE
    ''' (Students.StudentID = 7), and rows come back in no set order.
    ''' </summary>
    Private Sub StudentFetch(ByVal StudentID As Integer)
        Dim sqlcommand As String = String.Empty
        Dim sqlwhere As String = String.Empty
        sqlcommand = "SELECT Courses.CourseID, Courses.EnrollmentDate, Students.StudentID, Students.FirstName + ' ' + " & _
                                       "Students.LastName AS FullName, Students.HomePhone, CourseTypes.Description AS CourseType, " & _
                                       "Students.Zipcode FROM CourseTypes RIGHT OUTER JOIN " & _
                                       "Courses ON CourseTypes.CourseTypeID = Courses.CourseTypeID LEFT OUTER JOIN " & _
                                       "Students ON Courses.StudentID = Students.StudentID " & _
                                       "WHERE (Students.StudentID = " & StudentID & ")"

        RaiseListChangedEvents = False
        Using connection As New SqlCeConnection(Database.SolroViaDBConnection)
            Using cm As SqlCeCommand = connection.CreateCommand
                connection.Open()
                cm.CommandText = sqlcommand
                cm.CommandType = CommandType.Text
                cm.Connection = connection
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    IsReadOnly = False
                    Do While dr.Read
                        Dim aCourseInfo As CourseInfo = New CourseInfo(dr.GetInt32(0), dr.GetSmartDate(1), dr.GetInt32(2), dr.GetString(3), dr.GetString(4), dr.GetString(5), dr.GetString(6))
                        Me.Add(aCourseInfo)
                    Loop
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True
    End Sub
    ''' <summary>
    ''' Builds the WHERE clause from whichever name parts are non-empty and binds a LIKE pattern for
    ''' each. Len of Nothing is 0, so a Nothing part counts as empty.
    ''' </summary>
    Private Sub NameFetch(ByVal LastName As String, ByVal FirstName As String)
        Dim sqlcommand As String = String.Empty
        Dim sqlwhere As String = String.Empty
        sqlcommand = "SELECT Courses.CourseID, Courses.EnrollmentDate, Students.StudentID, Students.FirstName + ' ' + " & _
                                       "Students.LastName AS FullName, Students.HomePhone, CourseTypes.Description AS CourseType, " & _
                                       "Students.Zipcode FROM CourseTypes RIGHT OUTER JOIN " & _
                                       "Courses ON CourseTypes.CourseTypeID = Courses.CourseTypeID LEFT OUTER JOIN " & _
                                       "Students ON Courses.StudentID = Students.StudentID"

        ' Worked example: FirstName "an" with LastName "" gives WHERE Students.FirstName Like
        ' @FirstName bound to %an%, which matches any first name containing those letters. Two
        ' non-empty parts are joined with AND.
        If Len(FirstName) > 0 Then
            sqlwhere = " Students.FirstName Like @FirstName "
        End If
        If Len(LastName) > 0 Then
            If Len(sqlwhere) > 0 Then
                sqlwhere = sqlwhere & " AND Students.LastName Like @LastName"
            Else
                sqlwhere = " Students.LastName Like @LastName"
            End If
        End If
        ' With no name part the query has no WHERE clause and returns every course, still ordered
        ' by CourseID.
        If Len(sqlwhere) > 0 Then
            sqlcommand = sqlcommand & " WHERE " & sqlwhere & " Order by Courses.CourseID"
        Else
            sqlcommand = sqlcommand & " Order by Courses.CourseID"
        End If
        RaiseListChangedEvents = False
        Using connection As New SqlCeConnection(Database.SolroViaDBConnection)
            Using cm As SqlCeCommand = connection.CreateCommand
                connection.Open()
                cm.CommandText = sqlcommand
                cm.CommandType = CommandType.Text
                cm.Connection = connection
                ' Parameters are added under the same tests that added their placeholders, so each
                ' @name in the text gets exactly one value. The % on both sides makes each test a
                ' substring match, and a % or _ inside the typed text also acts as a wildcard.
                If Len(FirstName) > 0 Then
                    cm.Parameters.AddWithValue("@FirstName", "%" & FirstName & "%")
                End If
                If Len(LastName) > 0 Then
                    cm.Parameters.AddWithValue("@LastName", "%" & LastName & "%")
                End If
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    IsReadOnly = False
                    Do While dr.Read
                        Dim aCourseInfo As CourseInfo = New CourseInfo(dr.GetInt32(0), dr.GetSmartDate(1), dr.GetInt32(2), dr.GetString(3), dr.GetString(4), dr.GetString(5), dr.GetString(6))
                        Me.Add(aCourseInfo)
                    Loop
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True
    End Sub
    ''' <summary>
    ''' Returns courses whose student's zipcode equals Zip exactly, in no set order.
    ''' </summary>
    Private Sub ZipcodeFetch(ByVal Zip As String)
        Dim sqlcommand As String = String.Empty
        Dim sqlwhere As String = String.Empty
        sqlcommand = "SELECT Courses.CourseID, Courses.EnrollmentDate, Students.StudentID, Students.FirstName + ' ' + " & _
                                       "Students.LastName AS FullName, Students.HomePhone, CourseTypes.Description AS CourseType, " & _
                                       "Students.Zipcode FROM CourseTypes RIGHT OUTER JOIN " & _
                                       "Courses ON CourseTypes.CourseTypeID = Courses.CourseTypeID LEFT OUTER JOIN " & _
                                       "Students ON Courses.StudentID = Students.StudentID " & _
                                       "WHERE (Students.zipcode=@Zipcode)"

        RaiseListChangedEvents = False
        Using connection As New SqlCeConnection(Database.SolroViaDBConnection)
            Using cm As SqlCeCommand = connection.CreateCommand
                connection.Open()
                cm.CommandText = sqlcommand
                cm.CommandType = CommandType.Text
                cm.Connection = connection
                ' Empty text is sent when Zip is Nothing. Then only students stored with an empty
                ' zipcode match, since a NULL zipcode equals nothing.
                cm.Parameters.AddWithValue("@Zipcode", If(Zip, String.Empty))
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    IsReadOnly = False
                    Do While dr.Read
                        Dim aCourseInfo As CourseInfo = New CourseInfo(dr.GetInt32(0), dr.GetSmartDate(1), dr.GetInt32(2), dr.GetString(3), dr.GetString(4), dr.GetString(5), dr.GetString(6))
                        Me.Add(aCourseInfo)
                    Loop
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True
    End Sub

#End Region

End Class
