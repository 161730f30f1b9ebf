' Loads one employee's full read-only record by ID: name parts, birth date, phones, city, zip code
' and e-mail. GetEmployeeRO checks CanGetObject, then the data portal runs DataPortal_Fetch, which
' opens a connection, runs a parameterized query in ExecuteFetch and copies the single row into
' the fields in FetchObject. Every property getter calls CanReadProperty with throw-on-deny before
' returning its field, and AddAuthorizationRules adds no per-property rules.
Imports Csla
Imports Csla.Data
Imports System.Data.SqlServerCe
<Serializable()> _
Public Class EmployeeRO
    Inherits ReadOnlyBase(Of EmployeeRO)
#Region " Business Methods "

    Private _employeeID As Integer
    Private _firstName As String
    Private _middleName As String
    Private _lastName As String
    Private _dob As SmartDate
    Private _homePhone As String
    Private _otherPhone As String
    Private _cellPhone As String
    Private _city As String
    Private _zipcode As String
    Private _email As String

    ''' <summary>
    ''' Marks EmployeeID as the primary key, not an identity, for data-bound controls that read
    ''' DataObjectField metadata.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, False)> _
    Public ReadOnly Property EmployeeID() As Integer
        Get
            CanReadProperty("EmployeeID", True)
            Return _employeeID
        End Get
    End Property

    Public ReadOnly Property Name() As String
        Get
            CanReadProperty("Name", True)
            ' Joins the untrimmed first and last names with one space; unlike the list queries,
            ' padding is kept, and an empty first name gives " Smith".
            Return _firstName + " " + _lastName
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

    Public ReadOnly Property Dob() As Date
        Get
            CanReadProperty("Dob", True)
            ' Dob and DobString are two views, Date and Text, of the same SmartDate loaded in
            ' FetchObject.
            Return _dob.Date
        End Get
    End Property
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

    Public ReadOnly Property OtherPhone() As String
        Get
            CanReadProperty("OtherPhone", True)
            Return _otherPhone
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

    Protected Overrides Function GetIdValue() As Object
        Return _employeeID
    End Function

#End Region

#Region " Authorization Rules "

    Protected Overrides Sub AddAuthorizationRules()
    End Sub

    ''' <summary>
    ''' Returns True in every case, so the security exception in GetEmployeeRO is never raised as
    ''' the code stands.
    ''' </summary>
    Public Shared Function CanGetObject() As Boolean
        Return True
    End Function

#End Region

#Region " Factory Methods "

    ''' <summary>
    ''' EmployeesRO calls this once per row, so each call is a separate portal fetch with its own
    ''' database connection.
    ''' </summary>
    Public Shared Function GetEmployeeRO(ByVal id As Integer) As EmployeeRO
        If Not CanGetObject() Then
            Throw New System.Security.SecurityException( _
              "User not authorized to view a EmployeeRO")
        End If
        Return DataPortal.Fetch(Of EmployeeRO)( _
          New Criteria(id))
    End Function

#End Region

#Region " Constructor "



#End Region

#Region " Data Access "

    <Serializable()> _
    Private Class Criteria
        Public EmployeeID As Integer
        Public Sub New(ByVal newEmployeeID As Integer)
            Me.EmployeeID = newEmployeeID
        End Sub
    End Class

    ''' <summary>
    ''' The connection lives only for this call; ExecuteFetch must receive it already open.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ExecuteFetch(cn, criteria)
        End Using
    End Sub

    Private Sub ExecuteFetch(ByVal cn As SqlCeConnection, ByVal criteria As Criteria)

        Using cmd As SqlCeCommand = cn.CreateCommand()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT EmployeeID, FirstName, MiddleName, LastName, DOB, HomePhone, OtherPhone, CellPhone, City, Zipcode, Email FROM Employees WHERE EmployeeID=@EmployeeID"
            ' The ID is bound as a parameter rather than joined into the SQL text.
            cmd.Parameters.AddWithValue("@EmployeeID", criteria.EmployeeID)
            Using dr As New SafeDataReader(cmd.ExecuteReader)
                FetchObject(dr)
            End Using
        End Using

    End Sub

    Private Sub FetchObject(ByVal dr As SafeDataReader)
        ' A missing ID raises DataException to GetEmployeeRO's caller instead of returning an
        ' empty object; only the first row is read.
        If Not dr.Read() Then
            Throw New System.Data.DataException("EmployeeRO not found")
        End If
        _employeeID = dr.GetInt32("EmployeeID")
        ' value properties 
        _firstName = dr.GetString("FirstName")
        ' SafeDataReader returns an empty string for NULL columns, so optional fields such as
        ' MiddleName never hold Nothing.
        _middleName = dr.GetString("MiddleName")
        _lastName = dr.GetString("LastName")
        ' The empty-date setting passed here is read from the _dob field as it stands before
        ' loading.
        _dob = dr.GetSmartDate("DOB", _dob.EmptyIsMin)
        _homePhone = dr.GetString("HomePhone")
        _otherPhone = dr.GetString("OtherPhone")
        _cellPhone = dr.GetString("CellPhone")
        _city = dr.GetString("City")
        _zipcode = dr.GetString("Zipcode")
        _email = dr.GetString("Email")

    End Sub

#End Region

End Class
