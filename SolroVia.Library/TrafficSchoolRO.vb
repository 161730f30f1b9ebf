' Loads one TrafficSchool row into a read-only business object and exposes its columns as
' properties. GetTrafficSchoolRO wraps the id in a Criteria object and hands it to the CSLA data
' portal, which calls DataPortal_Fetch. That method opens a SQL Server CE connection, ExecuteFetch
' runs a parameterized SELECT, and FetchObject copies the first row into the private fields. Those
' fields are written nowhere else, so once the fetch returns the object does not change. Most
' getters run a CanReadProperty check before returning a field, and the time getters reformat
' stored dates as short times.
Imports System
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Security
Imports Csla.Data

<Serializable()> _
Public Class TrafficSchoolRO
    Inherits ReadOnlyBase(Of TrafficSchoolRO)

#Region " Business Methods "

    ''' <summary>
    ''' Backing fields for the properties below. FetchObject is the only code that assigns them and
    ''' the class has no setters, so they hold exactly what the fetched row held.
    ''' </summary>
    Private _id As Integer
    Private _instructorID As Integer
    Private _receptionistID As Integer
    Private _firstName As String
    Private _middleName As String
    Private _lastName As String
    Private _homePhone As String
    Private _workPhone As String
    Private _cellPhone As String
    Private _email As String
    Private _address1 As String
    Private _address2 As String
    Private _city As String
    Private _state As String
    Private _zipcode As String
    Private _permitNumber As String
    ''' <summary>
    ''' SmartDate rather than DateTime lets a NULL database date be kept as an empty date, which the
    ''' ...String properties then return as empty text.
    ''' </summary>
    Private _dob As SmartDate
    Private _firstclassDate As SmartDate
    Private _secondclassDate As SmartDate
    Private _beginTime As SmartDate
    Private _endTime As SmartDate
    Private _driverLicense As String
    Private _certificateNumber As String
    Private _caseNumber As String
    Private _dateIssued As SmartDate
    Private _feeAmount As Decimal
    Private _paidAmount As Decimal
    Private _docketCaseNumber As String
    Private _court As String
    Private _testScore As String
    Private _hoursCompleted As String


    ''' <summary>
    ''' DataObjectField(True, True) marks ID as the primary key and an identity value for designers
    ''' and data sources that read this attribute.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True)> _
    Public ReadOnly Property ID() As Integer
        Get
            ' Passing True makes CanReadProperty throw instead of returning False when the current
            ' user may not read the property; the same pattern repeats in the getters below.
            CanReadProperty("ID", True)
            Return _id
        End Get
    End Property

    Public ReadOnly Property InstructorID() As Integer
        Get
            CanReadProperty("InstructorID", True)
            Return _instructorID
        End Get
    End Property

    Public ReadOnly Property ReceptionistID() As Integer
        Get
            CanReadProperty("ReceptionistID", True)
            Return _receptionistID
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

    Public ReadOnly Property Email() As String
        Get
            CanReadProperty("Email", True)
            Return _email
        End Get
    End Property

    Public ReadOnly Property Address1() As String
        Get
            CanReadProperty("Address1", True)
            Return _address1
        End Get
    End Property

    Public ReadOnly Property Address2() As String
        Get
            CanReadProperty("Address2", True)
            Return _address2
        End Get
    End Property

    Public ReadOnly Property City() As String
        Get
            CanReadProperty("City", True)
            Return _city
        End Get
    End Property

    Public ReadOnly Property State() As String
        Get
            CanReadProperty("State", True)
            Return _state
        End Get
    End Property

    Public ReadOnly Property Zipcode() As String
        Get
            CanReadProperty("Zipcode", True)
            Return _zipcode
        End Get
    End Property

    ''' <summary>
    ''' Skips the CanReadProperty check and joins first and last name with one space, so "Ann" and
    ''' "Lee" give "Ann Lee"; an empty first name leaves a leading space.
    ''' </summary>
    Public ReadOnly Property FullName() As String
        Get
            Return _firstName & " " & _lastName
        End Get
    End Property

    ''' <summary>
    ''' Also unchecked. It builds a one-line address from Address1, City, State and Zipcode
    ''' separated by single spaces and leaves Address2 out.
    ''' </summary>
    Public ReadOnly Property FullAddress() As String
        Get
            Return _address1 & " " & _city & " " & _state & " " & _zipcode
        End Get
    End Property

    Public ReadOnly Property PermitNumber() As String
        Get
            CanReadProperty("PermitNumber", True)
            Return _permitNumber
        End Get
    End Property

    ''' <summary>
    ''' Returns the underlying DateTime. For an empty SmartDate this is the minimum or maximum date,
    ''' depending on the field's EmptyIsMin setting, so DobString is the way to tell a missing date
    ''' apart.
    ''' </summary>
    Public ReadOnly Property Dob() As DateTime
        Get
            CanReadProperty("Dob", True)
            Return _dob.Date
        End Get
    End Property

    Public ReadOnly Property DobString() As String
        Get
            CanReadProperty("DobString", True)
            Return _dob.Text
        End Get
    End Property

    Public ReadOnly Property FirstClassDate() As DateTime
        Get
            CanReadProperty("FirstClassDate", True)
            Return _firstclassDate.Date
        End Get
    End Property

    Public ReadOnly Property SecondClassDate() As DateTime
        Get
            CanReadProperty("SecondClassDate", True)
            Return _secondclassDate.Date
        End Get
    End Property

    Public ReadOnly Property FirstClassDateString() As String
        Get
            CanReadProperty("FirstClassDateString", True)
            Return _firstclassDate.Text
        End Get
    End Property

    ''' <summary>
    ''' Round-trips the stored time through its short-time text and back with CDate, which drops the
    ''' seconds and the date part. In a US culture a stored 9:30:45 becomes "9:30 AM" and then
    ''' 9:30:00 on the default date. Formatting and parsing follow the current culture, and the
    ''' SmartDate text must parse as a date for CDate to succeed.
    ''' </summary>
    Public ReadOnly Property BeginTime() As DateTime
        Get
            CanReadProperty("BeginTime", True)
            Return CDate(FormatDateTime(CDate(_beginTime.Text), DateFormat.ShortTime))
        End Get
    End Property

    ''' <summary>
    ''' Same conversion as BeginTime, but it stops at the text, for display.
    ''' </summary>
    Public ReadOnly Property BeginTimeString() As String
        Get
            CanReadProperty("BeginTimeString", True)
            Return FormatDateTime(CDate(_beginTime.Text), DateFormat.ShortTime)
        End Get
    End Property

    ''' <summary>
    ''' Mirrors BeginTime for the class end time.
    ''' </summary>
    Public ReadOnly Property EndTime() As DateTime
        Get
            CanReadProperty("EndTime", True)
            Return CDate(FormatDateTime(CDate(_endTime.Text), DateFormat.ShortTime))
        End Get
    End Property

    Public ReadOnly Property EndTimeString() As String
        Get
            CanReadProperty("EndTimeString", True)
            Return FormatDateTime(CDate(_endTime.Text), DateFormat.ShortTime)
        End Get
    End Property

    Public ReadOnly Property DriverLicense() As String
        Get
            CanReadProperty("DriverLicense", True)
            Return _driverLicense
        End Get
    End Property

    Public ReadOnly Property CertificateNumber() As String
        Get
            CanReadProperty("CertificateNumber", True)
            Return _certificateNumber
        End Get
    End Property

    Public ReadOnly Property CaseNumber() As String
        Get
            CanReadProperty("CaseNumber", True)
            Return _caseNumber
        End Get
    End Property

    Public ReadOnly Property DateIssued() As DateTime
        Get
            CanReadProperty("DateIssued", True)
            Return _dateIssued.Date
        End Get
    End Property

    Public ReadOnly Property DateIssuedString() As String
        Get
            CanReadProperty("DateIssuedString", True)
            Return _dateIssued.Text
        End Get
    End Property

    Public ReadOnly Property FeeAmount() As Decimal
        Get
            CanReadProperty("FeeAmount", True)
            Return _feeAmount
        End Get
    End Property

    Public ReadOnly Property PaidAmount() As Decimal
        Get
            CanReadProperty("PaidAmount", True)
            Return _paidAmount
        End Get
    End Property

    Public ReadOnly Property DocketCaseNumber() As String
        Get
            CanReadProperty("DocketCaseNumber", True)
            Return _docketCaseNumber
        End Get
    End Property

    Public ReadOnly Property Court() As String
        Get
            CanReadProperty("Court", True)
            Return _court
        End Get
    End Property

    Public ReadOnly Property TestScore() As String
        Get
            CanReadProperty("TestScore", True)
            Return _testScore
        End Get
    End Property

    Public ReadOnly Property HoursCompleted() As String
        Get
            CanReadProperty("HoursCompleted", True)
            Return _hoursCompleted
        End Get
    End Property

#End Region

#Region " Validation Rules "

#End Region

#Region " Authorization Rules "

    ''' <summary>
    ''' Adds no rules, so this class itself places no limit on which roles may read its properties.
    ''' </summary>
    Protected Overrides Sub AddAuthorizationRules()


    End Sub

#End Region

#Region " Factory Methods "

    ''' <summary>
    ''' Concatenates id, first name and last name with no separator, so id 12 with "Ann" and "Lee"
    ''' yields "12AnnLee".
    ''' </summary>
    Public Overrides Function ToString() As String

        Return _id.ToString() + _firstName + _lastName

    End Function


    ''' <summary>
    ''' CSLA uses this value for the object's identity, so two TrafficSchoolRO instances with the
    ''' same TrafficSchoolID compare as equal.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object

        Return _id

    End Function

    ''' <summary>
    ''' Always returns True, so the SecurityException in GetTrafficSchoolRO is not raised as the
    ''' code stands; TrafficSchools calls that factory for every row it loads.
    ''' </summary>
    Public Shared Function CanGetObject() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' The data portal creates the instance and passes the Criteria to the DataPortal_Fetch
    ''' overload whose parameter type matches, so the id reaches ExecuteFetch unchanged.
    ''' </summary>
    Public Shared Function GetTrafficSchoolRO(ByVal id As Integer) As TrafficSchoolRO

        If Not CanGetObject() Then
            Throw New System.Security.SecurityException("User not authorized to view a TrafficSchoolRO")
        End If
        Return DataPortal.Fetch(Of TrafficSchoolRO)(New Criteria(id))

    End Function

#End Region

#Region " Data Access "

    ''' <summary>
    ''' Serializable so the id can travel to a remote data portal; it carries only the key to look
    ''' up.
    ''' </summary>
    <Serializable()> _
    Private Class Criteria
        Public ID As Integer
        Public Sub New(ByVal id As Integer)
            Me.ID = id
        End Sub
    End Class

#End Region


#Region " Data Access - Retrieve "


    ''' <summary>
    ''' The Using block owns the connection: it is opened here, lent to ExecuteFetch, and closed and
    ''' disposed when the block ends, even if the fetch throws.
    ''' </summary>
    Private Overloads Sub DataPortal_Fetch(ByVal criteria As Criteria)

        'populate business object from data portal
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)

            cn.Open()
            ExecuteFetch(cn, criteria)

        End Using
    End Sub


    Private Sub ExecuteFetch(ByVal cn As SqlCeConnection, ByVal criteria As Criteria)

        ''using sql command object from database
        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            ' The id is bound as the @TrafficSchoolID parameter rather than joined into the SQL
            ' text.
            cm.CommandText = "SELECT TrafficSchoolID, InstructorID, ReceptionistID," & _
                    " LastName,MiddleName, FirstName, HomePhone, WorkPhone, CellPhone," & _
                    " Email, Address1, Address2, City, State, Zipcode, PermitNumber," & _
                    " FirstClassDate, SecondClassDate, BeginTime, EndTime, DriverLicense," & _
                    " CertificateNumber, CaseNumber, DateIssued, DOB, FeeAmount, PaidAMount," & _
                    " DocketCaseNumber, Court, TestScore, HoursCompleted, Comment" & _
                    " FROM TrafficSchool WHERE TrafficSchoolID=@TrafficSchoolID"

            cm.Parameters.AddWithValue("@TrafficSchoolID", criteria.ID)

            Using dr As New SafeDataReader(cm.ExecuteReader)

                FetchObject(dr)

            End Using

        End Using

    End Sub


    Private Sub FetchObject(ByVal dr As SafeDataReader)
        'populating business object from datareader 
        If Not dr.Read() Then
            Throw New InvalidOperationException("TrafficSchool record not found.")
        End If
        ' Columns are read by name, so SELECT column order does not matter, but every name read
        ' here must be in the SELECT list. An id that matches no row raises an error, and only the
        ' first row is read. SafeDataReader turns NULL into an empty string, 0 or 0D, so no field is
        ' left Nothing.
        _id = dr.GetInt32("TrafficSchoolID")
        _instructorID = dr.GetInt32("InstructorID")
        _receptionistID = dr.GetInt32("ReceptionistID")
        _firstName = dr.GetString("FirstName")
        _middleName = dr.GetString("MiddleName")
        _lastName = dr.GetString("LastName")
        _homePhone = dr.GetString("HomePhone")
        _workPhone = dr.GetString("WorkPhone")
        _cellPhone = dr.GetString("CellPhone")
        _email = dr.GetString("Email")
        _address1 = dr.GetString("Address1")
        _address2 = dr.GetString("Address2")
        _city = dr.GetString("City")
        _state = dr.GetString("State")
        _zipcode = dr.GetString("Zipcode")
        _permitNumber = dr.GetString("PermitNumber")
        ' Passing the field's own EmptyIsMin flag keeps that field's empty-date setting when a
        ' NULL date column comes back.
        _dob = dr.GetSmartDate("DOB", _dob.EmptyIsMin)

        _firstclassDate = dr.GetSmartDate("FirstClassDate", _firstclassDate.EmptyIsMin)
        _secondclassDate = dr.GetSmartDate("SecondClassDate", _secondclassDate.EmptyIsMin)
        ' BeginTime and EndTime are also read as SmartDates; their text later feeds the CDate
        ' conversions in the time getters.
        _beginTime = dr.GetSmartDate("BeginTime", _beginTime.EmptyIsMin)
        _endTime = dr.GetSmartDate("EndTime", _endTime.EmptyIsMin)
        _driverLicense = dr.GetString("DriverLicense")
        _certificateNumber = dr.GetString("CertificateNumber")
        _caseNumber = dr.GetString("CaseNumber")
        _dateIssued = dr.GetSmartDate("DateIssued", _dateIssued.EmptyIsMin)
        ' Because NULL reads as 0, an unset fee and a fee of zero look the same to callers.
        _feeAmount = dr.GetDecimal("FeeAmount")
        _paidAmount = dr.GetDecimal("PaidAmount")
        _docketCaseNumber = dr.GetString("DocketCaseNumber")
        _court = dr.GetString("Court")
        _testScore = dr.GetString("TestScore")
        _hoursCompleted = dr.GetString("HoursCompleted")

    End Sub

#End Region

End Class
