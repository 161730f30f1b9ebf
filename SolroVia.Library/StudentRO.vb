' Loads the full record of one student, selected by ID, into an immutable object. GetStudentRO
' checks CanGetObject and asks the data portal, which calls DataPortal_Fetch to open a connection.
' ExecuteFetch then runs a parameterized SELECT, and FetchObject copies the single row into the
' fields or throws if there is none. Every property getter first calls the base class's read
' check.
Imports System.Data.SqlServerCe
Imports System.Security
Imports Csla
Imports Csla.Data

''' <summary>
''' Student(Read Only)
''' </summary>
<System.Serializable()> _
Public Class StudentRO
    Inherits ReadOnlyBase(Of StudentRO)

#Region " Business Methods "

    Private _studentID As Integer
    Private _matchcode As String = String.Empty
    Private _firstName As String = String.Empty
    Private _middleName As String = String.Empty
    Private _lastName As String = String.Empty
    Private _dob As SmartDate
    Private _homePhone As String = String.Empty
    Private _workPhone As String = String.Empty
    Private _cellPhone As String = String.Empty
    Private _city As String = String.Empty
    Private _zipcode As String = String.Empty
    Private _email As String = String.Empty

    ''' <summary>
    ''' Marks StudentID as the primary key, and not an identity column, for data-bound designers and
    ''' data sources.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, False)> _
    Public ReadOnly Property StudentID() As Integer
        Get
            ' Passing True makes CanReadProperty throw a SecurityException, rather than return
            ' False, when the read is denied.
            CanReadProperty("StudentID", True)
            Return _studentID
        End Get
    End Property

    Public ReadOnly Property Matchcode() As String
        Get
            CanReadProperty("Matchcode", True)
            Return _matchcode
        End Get
    End Property

    Public ReadOnly Property FirstName() As String
        Get
            CanReadProperty("FirstName", True)
            Return _firstName
        End Get
    End Property

    Public ReadOnly Property MiddleName() As String
        Get
            CanReadProperty("MiddleName", True)
            Return _middleName
        End Get
    End Property

    Public ReadOnly Property LastName() As String
        Get
            CanReadProperty("LastName", True)
            Return _lastName
        End Get
    End Property

    ''' <summary>
    ''' Joins the names with single spaces and skips blank parts: "Ann", "", "Lee" gives "Ann Lee",
    ''' because VB treats an empty string as equal to Nothing.
    ''' </summary>
    Public ReadOnly Property FullName() As String
        Get
            Dim _name As String = String.Empty
            ' All three name parts must be readable; with True passed, each check throws on its
            ' own denial.
            If CanReadProperty("FirstName", True) AndAlso CanReadProperty("MiddleName", True) AndAlso CanReadProperty("LastName", True) Then
                _name &= _firstName
                If _middleName <> Nothing Then
                    _name &= " " & _middleName
                End If
                If _lastName <> Nothing Then
                    _name &= " " & _lastName
                End If
                Return _name
            Else
                Throw New SecurityException("Property read not allowed")
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns the date held by the SmartDate; a NULL DOB yields the empty date chosen by the
    ''' SmartDate's empty setting.
    ''' </summary>
    Public ReadOnly Property Dob() As DateTime
        Get
            CanReadProperty("Dob", True)
            Return _dob.Date
        End Get
    End Property


    ''' <summary>
    ''' Text form of the same date; an empty SmartDate gives an empty string.
    ''' </summary>
    Public ReadOnly Property DobString() As String
        Get
            CanReadProperty("DobString", True)
            Return _dob.Text
        End Get
    End Property


    Public ReadOnly Property HomePhone() As String
        Get
            CanReadProperty("HomePhone", True)
            Return _homePhone
        End Get
    End Property

    Public ReadOnly Property WorkPhone() As String
        Get
            CanReadProperty("WorkPhone", True)
            Return _workPhone
        End Get
    End Property

    Public ReadOnly Property CellPhone() As String
        Get
            CanReadProperty("CellPhone", True)
            Return _cellPhone
        End Get
    End Property

    Public ReadOnly Property City() As String
        Get
            CanReadProperty("City", True)
            Return _city
        End Get
    End Property

    Public ReadOnly Property Zipcode() As String
        Get
            CanReadProperty("Zipcode", True)
            Return _zipcode
        End Get
    End Property

    Public ReadOnly Property Email() As String
        Get
            CanReadProperty("Email", True)
            Return _email
        End Get
    End Property


#End Region

#Region " Validation Rules "

    ''' <summary>
    ''' The base class uses this value as the object's identity, so two instances for the same
    ''' StudentID are treated as the same object.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return _studentID
    End Function

#End Region

#Region " Authorization Rules "

    ''' <summary>
    ''' No roles are added, so property reads follow the base class's default for properties without
    ''' rules.
    ''' </summary>
    Protected Overrides Sub AddAuthorizationRules()
    End Sub

    ''' <summary>
    ''' Returns True in every case, so GetStudentRO always goes to the data portal.
    ''' </summary>
    Public Shared Function CanGetObject() As Boolean
        Return True
    End Function

#End Region

#Region "Factory Methods"

    Public Shared Function GetStudentRO(ByVal studentID As Integer) As StudentRO
        If CanGetObject() Then
            Return DataPortal.Fetch(Of StudentRO)(New Criteria(studentID))
        Else
            Throw New SecurityException("User not authorized to view a StudentRO")
        End If
    End Function

#End Region

#Region "Data Access"

    <Serializable()> _
    Private Class Criteria
        Public StudentID As Integer

        Public Sub New(ByVal id As Integer)
            StudentID = id
        End Sub
    End Class

    ''' <summary>
    ''' The connection is scoped to this call, and Using closes it even when FetchObject throws.
    ''' </summary>
    Private Overloads Sub DataPortal_Fetch(ByVal criteria As Criteria)
        Using cn As SqlCeConnection = New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ExecuteFetch(cn, criteria)
        End Using
    End Sub

    Private Sub ExecuteFetch(ByVal cn As SqlCeConnection, ByVal criteria As Criteria)
        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            cm.CommandText = "SELECT StudentID, MatchCode, FirstName, MiddleName, LastName, DOB, HomePhone, WorkPhone, " & _
                "CellPhone, City, Zipcode, Email " & _
                "FROM Students " & _
                "WHERE StudentID=@StudentID;"
            ' StudentID travels as a parameter value rather than as part of the SQL text.
            cm.Parameters.AddWithValue("@StudentID", criteria.StudentID)

            Using dr As New SafeDataReader(cm.ExecuteReader)
                FetchObject(dr)
            End Using
        End Using
    End Sub

    Private Sub FetchObject(ByVal dr As SafeDataReader)
        ' If no student has this ID there is no current row, so a not-found exception is
        ' thrown before any column is read.
        If Not dr.Read() Then
            Throw New System.Data.DataException("Student not found")
        End If
        _studentID = dr.GetInt32("StudentID")
        _matchcode = dr.GetString("Matchcode")
        _firstName = dr.GetString("FirstName")
        _middleName = dr.GetString("MiddleName")
        _lastName = dr.GetString("LastName")
        ' A NULL DOB becomes an empty SmartDate; passing the field's own EmptyIsMin setting keeps
        ' the same empty rule on the loaded date.
        _dob = dr.GetSmartDate("DOB", _dob.EmptyIsMin)
        _homePhone = dr.GetString("HomePhone")
        _workPhone = dr.GetString("WorkPhone")
        _cellPhone = dr.GetString("CellPhone")
        _city = dr.GetString("City")
        _zipcode = dr.GetString("Zipcode")
        _email = dr.GetString("Email")
    End Sub

#End Region

End Class
