' Loads read-only lists of student summaries from the local SQL Server Compact database. Each
' public factory wraps its search value in its own private criteria class and hands it to
' DataPortal.Fetch, which calls the DataPortal_Fetch overload whose parameter type matches that
' class. That overload then calls a fetch routine that runs one query. Every fetch routine opens
' its own connection and reads rows ordered by StudentID into StudentInfo items. It suspends
' list-changed events and lifts the read-only lock only while adding.
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

''' <summary>
''' Serializable so the list and its items can be passed back through the data portal.
''' </summary>
<Serializable()> _
Public Class StudentList
    Inherits ReadOnlyListBase(Of StudentList, StudentInfo)

#Region " Criteria "

    ''' <summary>
    ''' Empty marker type whose only job is to route the fetch to the overload that loads the ten
    ''' lowest-numbered students.
    ''' </summary>
    <Serializable()> _
        Private Class Criteria
    End Class

    ''' <summary>
    ''' Carries the three values for the combined search; all three are applied together as
    ''' substring patterns in FullFetch.
    ''' </summary>
    <Serializable()> _
    Private Class FullCriteria
        Private mFirstName As String
        Public ReadOnly Property FirstName() As String
            Get
                Return mFirstName
            End Get
        End Property


        Private mLastName As String
        Public ReadOnly Property LastName() As String
            Get
                Return mLastName
            End Get
        End Property

        Private mTelephone As String
        Public ReadOnly Property Telephone() As String
            Get
                Return mTelephone
            End Get
        End Property

        Public Sub New(ByVal FirstName As String, ByVal LastName As String, ByVal Telephone As String)
            mFirstName = FirstName
            mLastName = LastName
            mTelephone = Telephone
        End Sub
    End Class

    ''' <summary>
    ''' Each single-value criteria class exists so that its type routes the fetch to a distinct
    ''' DataPortal_Fetch overload; being Serializable lets it cross the data portal.
    ''' </summary>
    <Serializable()> _
    Private Class StudentIDCriteria
        Private mStudentID As Integer

        Public ReadOnly Property StudentID() As Integer
            Get
                Return mStudentID
            End Get
        End Property

        Public Sub New(ByVal StudentID As Integer)
            mStudentID = StudentID
        End Sub
    End Class

    <Serializable()> _
    Private Class StudentFirstNameCriteria
        Private mFirstName As String

        Public ReadOnly Property FirstName() As String
            Get
                Return mFirstName
            End Get
        End Property

        Public Sub New(ByVal FirstName As String)
            mFirstName = FirstName
        End Sub
    End Class

    <Serializable()> _
    Private Class StudentLastNameCriteria
        Private mLastName As String

        Public ReadOnly Property LastName() As String
            Get
                Return mLastName
            End Get
        End Property

        Public Sub New(ByVal LastName As String)
            mLastName = LastName
        End Sub
    End Class

    ''' <summary>
    ''' Its HomePhone value is the Telephone argument of GetStudentListByTelephone and is matched
    ''' against the Students.HomePhone column.
    ''' </summary>
    <Serializable()> _
    Private Class StudentHomePhoneCriteria
        Private mHomePhone As String

        Public ReadOnly Property HomePhone() As String
            Get
                Return mHomePhone
            End Get
        End Property

        Public Sub New(ByVal HomePhone As String)
            mHomePhone = HomePhone
        End Sub
    End Class


    <Serializable()> _
   Private Class StudentCityCriteria
        Private mCity As String

        Public ReadOnly Property City() As String
            Get
                Return mCity
            End Get
        End Property

        Public Sub New(ByVal City As String)
            mCity = City
        End Sub
    End Class

    <Serializable()> _
 Private Class StudentZipcodeCriteria
        Private mZipcode As String

        Public ReadOnly Property Zipcode() As String
            Get
                Return mZipcode
            End Get
        End Property

        Public Sub New(ByVal Zipcode As String)
            mZipcode = Zipcode
        End Sub
    End Class

#End Region

#Region " Factory Methods "

    ''' <summary>
    ''' Returns at most ten students, those with the lowest StudentIDs; the search factories below
    ''' look through the whole table instead.
    ''' </summary>
    Public Shared Function GetStudentList() As StudentList

        Return DataPortal.Fetch(Of StudentList)(New Criteria)
    End Function

    ''' <summary>
    ''' Returns an empty list rather than throwing when no student has the given ID.
    ''' </summary>
    Public Shared Function GetStudentListByStudentNumber(ByVal StudentID As Integer) As StudentList
        Return DataPortal.Fetch(Of StudentList)(New StudentIDCriteria(StudentID))
    End Function

    ''' <summary>
    ''' Substring match: "an" finds both "Ann" and "Joanna"; an empty string matches every row whose
    ''' FirstName is not NULL.
    ''' </summary>
    Public Shared Function GetStudentListByFirstName(ByVal FirstName As String) As StudentList
        Return DataPortal.Fetch(Of StudentList)(New StudentFirstNameCriteria(FirstName))
    End Function

    Public Shared Function GetStudentListByLastName(ByVal LastName As String) As StudentList
        Return DataPortal.Fetch(Of StudentList)(New StudentLastNameCriteria(LastName))
    End Function

    ''' <summary>
    ''' The same contains-style matching as the name searches applies here, to the HomePhone column.
    ''' </summary>
    Public Shared Function GetStudentListByTelephone(ByVal Telephone As String) As StudentList
        Return DataPortal.Fetch(Of StudentList)(New StudentHomePhoneCriteria(Telephone))
    End Function

    Public Shared Function GetStudentListByCity(ByVal City As String) As StudentList
        Return DataPortal.Fetch(Of StudentList)(New StudentCityCriteria(City))
    End Function

    Public Shared Function GetStudentListByZipcode(ByVal Zipcode As String) As StudentList
        Return DataPortal.Fetch(Of StudentList)(New StudentZipcodeCriteria(Zipcode))
    End Function

    ''' <summary>
    ''' All three values must match at once, so ("Ann", "", "555") finds students whose first name
    ''' contains Ann and whose phone contains 555, with any non-NULL last name.
    ''' </summary>
    Public Shared Function GetStudentList(ByVal FirstName As String, ByVal LastName As String, ByVal Telephone As String) As StudentList

        Return DataPortal.Fetch(Of StudentList)(New FullCriteria(FirstName, LastName, Telephone))
    End Function

    ''' <summary>
    ''' Private so callers go through the factories; the data portal still creates instances through
    ''' this constructor.
    ''' </summary>
    Private Sub New()
        ' require use of factory methods
    End Sub

#End Region

    ''' <summary>
    ''' The data portal picks the overload by the criteria object's runtime type; each overload only
    ''' unpacks its values and delegates to a fetch routine.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)
        Fetch()
    End Sub

    Private Sub DataPortal_Fetch(ByVal criteria As StudentIDCriteria)
        IdFetch(criteria.StudentID)
    End Sub

    Private Sub DataPortal_Fetch(ByVal criteria As StudentFirstNameCriteria)
        FirstNameFetch(criteria.FirstName)
    End Sub

    Private Sub DataPortal_Fetch(ByVal criteria As StudentLastNameCriteria)
        LastNameFetch(criteria.LastName)
    End Sub

    Private Sub DataPortal_Fetch(ByVal criteria As StudentHomePhoneCriteria)
        HomePhoneFetch(criteria.HomePhone)
    End Sub

    Private Sub DataPortal_Fetch(ByVal criteria As StudentCityCriteria)
        CityFetch(criteria.City)
    End Sub

    Private Sub DataPortal_Fetch(ByVal criteria As StudentZipcodeCriteria)
        ZipcodeFetch(criteria.Zipcode)
    End Sub

    Private Sub DataPortal_Fetch(ByVal criteria As FullCriteria)
        FullFetch(criteria.FirstName, criteria.LastName, criteria.Telephone)
    End Sub

    ''' <summary>
    ''' Substring match on first name, last name and home phone together; an empty value matches
    ''' every student.
    ''' </summary>
    Private Sub FullFetch(ByVal FirstName As String, ByVal LastName As String, ByVal Telephone As String)

        ' The name column is built in SQL, so "Ann  " and "Lee" become "Ann Lee". The column order
        ' must stay ID, name, phone, city, zip because the loop reads the columns by position.
        Dim sql As String = "Select StudentID, rtrim(FirstName) + ' ' + rtrim(LastName), HomePhone, City, Zipcode From Students " & _
            "Where FirstName Like @FirstName And LastName Like @LastName And HomePhone Like @HomePhone Order By StudentID"

        ' Suppresses per-item ListChanged notifications while loading, so bound views are not
        ' refreshed once per row; they are switched back on after the connection closes.
        RaiseListChangedEvents = False
        Using cn As SqlCeConnection = New SqlCeConnection(Database.SolroViaDBConnection)
            Using cm As SqlCeCommand = cn.CreateCommand
                cn.Open()
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                ' Wrapping the value in % turns Like into a contains test: "Lee" becomes "%Lee%"
                ' and matches "Ainslee". The value is sent as a parameter, not placed in the SQL
                ' text.
                cm.Parameters.AddWithValue("@FirstName", "%" & FirstName & "%")
                cm.Parameters.AddWithValue("@LastName", "%" & LastName & "%")
                cm.Parameters.AddWithValue("@HomePhone", "%" & Telephone & "%")
                ' SafeDataReader returns an empty string for a NULL text column, so StudentInfo
                ' receives "" rather than Nothing for a missing phone, city or zip.
                Using dr As SafeDataReader = New SafeDataReader(cm.ExecuteReader)
                    ' The base list rejects Add while IsReadOnly is True, so the lock is lifted
                    ' only around the read loop.
                    IsReadOnly = False
                    Do While dr.Read
                        MyBase.Add(New StudentInfo(dr.GetInt32(0), dr.GetString(1), dr.GetString(2), dr.GetString(3), dr.GetString(4)))
                    Loop
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True

    End Sub


    Private Sub Fetch()

        Dim sql As String = String.Empty
        Dim strCriteria As String = String.Empty

        ' The self-join ranks each student: for every S1 it counts the S2 rows whose ID is at or
        ' below its own. With IDs 3, 7 and 9 the counts are 1, 2 and 3, so Having Count(*) <= 10
        ' keeps the ten lowest IDs. The selected expressions are repeated in Group By because
        ' every selected column has to be grouped.
        sql = "Select S1.StudentID, rtrim(S1.FirstName) + ' ' + rtrim(S1.LastName), S1.HomePhone, S1.City, S1.Zipcode from Students S1 JOIN Students S2 on S2.StudentID <= S1.StudentID Group By S1.StudentID,rtrim(S1.FirstName) + ' ' + rtrim(S1.LastName),S1.HomePhone,S1.City,S1.Zipcode Having Count(*) <=10 Order By S1.StudentID"

        RaiseListChangedEvents = False
        Using cn As SqlCeConnection = New SqlCeConnection(Database.SolroViaDBConnection)

            Using cm As SqlCeCommand = cn.CreateCommand

                cn.Open()

                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = cn

                Using dr As SafeDataReader = New SafeDataReader(cm.ExecuteReader)

                    IsReadOnly = False

                    Do While dr.Read

                        Dim obj As StudentInfo = New StudentInfo( _
                        dr.GetInt32(0), _
                        dr.GetString(1), _
                        dr.GetString(2), _
                        dr.GetString(3), _
                        dr.GetString(4))

                        MyBase.Add(obj)

                    Loop
                    ' The lock is restored once the rows are added, so the list handed back cannot
                    ' be changed by callers.
                    IsReadOnly = True
                End Using

            End Using

        End Using
        RaiseListChangedEvents = True

    End Sub

    Private Sub IdFetch(ByVal StudentID As Integer)

        Dim sql As String = String.Empty
        Dim strCriteria As String = String.Empty

        ' StudentID is an Integer, so its text form goes straight into the SQL; for example, 42
        ' gives "Where StudentID=42".
        sql = "Select StudentID, rtrim(FirstName) + ' ' + rtrim(LastName), HomePhone, City, Zipcode From Students Where StudentID=" & StudentID & " Order By StudentID"

        RaiseListChangedEvents = False
        Using cn As SqlCeConnection = New SqlCeConnection(Database.SolroViaDBConnection)

            Using cm As SqlCeCommand = cn.CreateCommand

                cn.Open()

                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = cn

                Using dr As SafeDataReader = New SafeDataReader(cm.ExecuteReader)

                    IsReadOnly = False

                    Do While dr.Read

                        Dim obj As StudentInfo = New StudentInfo( _
                        dr.GetInt32(0), _
                        dr.GetString(1), _
                        dr.GetString(2), _
                        dr.GetString(3), _
                        dr.GetString(4))

                        MyBase.Add(obj)

                    Loop
                    IsReadOnly = True
                End Using

            End Using

        End Using
        RaiseListChangedEvents = True

    End Sub

    ''' <summary>
    ''' Same load pattern as FullFetch, but it filters on FirstName alone with a contains-style
    ''' pattern.
    ''' </summary>
    Private Sub FirstNameFetch(ByVal FirstName As String)

        Dim sql As String = String.Empty
        Dim strCriteria As String = String.Empty

        sql = "Select StudentID, rtrim(FirstName) + ' ' + rtrim(LastName), HomePhone, City, Zipcode From Students Where FirstName Like @FirstName Order By StudentID"

        RaiseListChangedEvents = False
        Using cn As SqlCeConnection = New SqlCeConnection(Database.SolroViaDBConnection)

            Using cm As SqlCeCommand = cn.CreateCommand

                cn.Open()

                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = cn
                cm.Parameters.AddWithValue("@FirstName", "%" & FirstName & "%")

                Using dr As SafeDataReader = New SafeDataReader(cm.ExecuteReader)

                    IsReadOnly = False

                    Do While dr.Read

                        Dim obj As StudentInfo = New StudentInfo( _
                        dr.GetInt32(0), _
                        dr.GetString(1), _
                        dr.GetString(2), _
                        dr.GetString(3), _
                        dr.GetString(4))

                        MyBase.Add(obj)

                    Loop
                    IsReadOnly = True
                End Using

            End Using

        End Using
        RaiseListChangedEvents = True

    End Sub

    ''' <summary>
    ''' Filters on LastName alone; for example, "son" becomes "%son%" and finds both "Johnson" and
    ''' "Sonders".
    ''' </summary>
    Private Sub LastNameFetch(ByVal LastName As String)

        Dim sql As String = String.Empty
        Dim strCriteria As String = String.Empty

        sql = "Select StudentID, rtrim(FirstName) + ' ' + rtrim(LastName), HomePhone, City, Zipcode From Students Where LastName Like @LastName Order By StudentID"

        RaiseListChangedEvents = False
        Using cn As SqlCeConnection = New SqlCeConnection(Database.SolroViaDBConnection)

            Using cm As SqlCeCommand = cn.CreateCommand

                cn.Open()

                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = cn
                cm.Parameters.AddWithValue("@LastName", "%" & LastName & "%")

                Using dr As SafeDataReader = New SafeDataReader(cm.ExecuteReader)

                    IsReadOnly = False

                    Do While dr.Read

                        Dim obj As StudentInfo = New StudentInfo( _
                        dr.GetInt32(0), _
                        dr.GetString(1), _
                        dr.GetString(2), _
                        dr.GetString(3), _
                        dr.GetString(4))

                        MyBase.Add(obj)

                    Loop
                    IsReadOnly = True
                End Using

            End Using

        End Using
        RaiseListChangedEvents = True

    End Sub

    ''' <summary>
    ''' The criteria class calls this value HomePhone and the factory calls it Telephone; here it is
    ''' matched against the HomePhone column.
    ''' </summary>
    Private Sub HomePhoneFetch(ByVal Telephone As String)

        Dim sql As String = String.Empty
        Dim strCriteria As String = String.Empty

        sql = "Select StudentID, rtrim(FirstName) + ' ' + rtrim(LastName), HomePhone, City, Zipcode From Students Where HomePhone Like @HomePhone Order By StudentID"

        RaiseListChangedEvents = False
        Using cn As SqlCeConnection = New SqlCeConnection(Database.SolroViaDBConnection)

            Using cm As SqlCeCommand = cn.CreateCommand

                cn.Open()

                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = cn
                cm.Parameters.AddWithValue("@HomePhone", "%" & Telephone & "%")

                Using dr As SafeDataReader = New SafeDataReader(cm.ExecuteReader)

                    IsReadOnly = False

                    Do While dr.Read

                        Dim obj As StudentInfo = New StudentInfo( _
                        dr.GetInt32(0), _
                        dr.GetString(1), _
                        dr.GetString(2), _
                        dr.GetString(3), _
                        dr.GetString(4))

                        MyBase.Add(obj)

                    Loop
                    IsReadOnly = True
                End Using

            End Using

        End Using
        RaiseListChangedEvents = True

    End Sub

    ''' <summary>
    ''' A row whose City is NULL is never returned, because Like against NULL is not true.
    ''' </summary>
    Private Sub CityFetch(ByVal City As String)

        Dim sql As String = String.Empty
        Dim strCriteria As String = String.Empty

        sql = "Select StudentID, rtrim(FirstName) + ' ' + rtrim(LastName), HomePhone, City, Zipcode From Students Where City Like @City Order By StudentID"

        RaiseListChangedEvents = False
        Using cn As SqlCeConnection = New SqlCeConnection(Database.SolroViaDBConnection)

            Using cm As SqlCeCommand = cn.CreateCommand

                cn.Open()

                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = cn
                cm.Parameters.AddWithValue("@City", "%" & City & "%")

                Using dr As SafeDataReader = New SafeDataReader(cm.ExecuteReader)

                    IsReadOnly = False

                    Do While dr.Read

                        Dim obj As StudentInfo = New StudentInfo( _
                        dr.GetInt32(0), _
                        dr.GetString(1), _
                        dr.GetString(2), _
                        dr.GetString(3), _
                        dr.GetString(4))

                        MyBase.Add(obj)

                    Loop
                    IsReadOnly = True
                End Using

            End Using

        End Using
        RaiseListChangedEvents = True

    End Sub

    ''' <summary>
    ''' Zipcode is matched as text anywhere in the value, so "12" finds both "12345" and "51234".
    ''' </summary>
    Private Sub ZipcodeFetch(ByVal Zipcode As String)

        Dim sql As String = String.Empty
        Dim strCriteria As String = String.Empty

        sql = "Select StudentID, rtrim(FirstName) + ' ' + rtrim(LastName), HomePhone, City, Zipcode From Students Where Zipcode Like @Zipcode Order By StudentID"

        RaiseListChangedEvents = False
        Using cn As SqlCeConnection = New SqlCeConnection(Database.SolroViaDBConnection)

            Using cm As SqlCeCommand = cn.CreateCommand

                cn.Open()

                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = cn
                cm.Parameters.AddWithValue("@Zipcode", "%" & Zipcode & "%")

                Using dr As SafeDataReader = New SafeDataReader(cm.ExecuteReader)

                    IsReadOnly = False

                    Do While dr.Read

                        Dim obj As StudentInfo = New StudentInfo( _
                        dr.GetInt32(0), _
                        dr.GetString(1), _
                        dr.GetString(2), _
                        dr.GetString(3), _
                        dr.GetString(4))

                        MyBase.Add(obj)

                    Loop
                    IsReadOnly = True
                End Using

            End Using

        End Using
        RaiseListChangedEvents = True

    End Sub


End Class
