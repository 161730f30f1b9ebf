' Loads one DMV appointment together with its student's details into a read-only object. GetdmvRO
' checks CanGetObject and sends the appointment id through the CSLA data portal. DataPortal_Fetch
' then opens a SQL Server Compact connection, ExecuteFetch runs a parameterised query joining [Dmv
' Appointments] to Students, and FetchObject copies the first row into the private fields. Every
' public property calls CanReadProperty with throwOnFalse set to True before returning its field,
' and date and time columns are held as SmartDate and exposed both as DateTime and as text.
Imports System.Data.SqlServerCe

<Serializable()> _
Public Class dmvRO
  Inherits Csla.ReadOnlyBase(Of dmvRO)

#Region " Business Methods "

  ' define fields
  Private _studentID As Integer
  Private _matchcode As String = String.Empty
  Private _firstName As String = String.Empty
  Private _middleName As String = String.Empty
  Private _lastName As String = String.Empty
  ''' <summary>
  ''' SmartDate lets a missing date be held as empty; the ...String properties return its Text,
  ''' which is empty for an empty date.
  ''' </summary>
  Private _dob As Csla.SmartDate
  Private _homePhone As String = String.Empty
  Private _workPhone As String = String.Empty
  Private _cellPhone As String = String.Empty
  Private _permit As String = String.Empty
  Private _expireDate As Csla.SmartDate
  Private _address1 As String = String.Empty
  Private _address2 As String = String.Empty
  Private _city As String = String.Empty
  Private _state As String = String.Empty
  Private _zipcode As String = String.Empty
  Private _xStreet As String = String.Empty
  Private _studentSource As String = String.Empty
  Private _dMVAppointmentID As Integer
  Private _instructorID As Integer
  Private _dmvLocationID As Integer
  Private _appointmentDate As Csla.SmartDate
  ''' <summary>
  ''' The two time columns are stored as full SmartDate values, and the getters below show only
  ''' their time part.
  ''' </summary>
  Private _appointmentTime As Csla.SmartDate
  Private _arrivingTime As Csla.SmartDate
  Private _paymentTypeID As Integer
  ''' <summary>
  ''' Due and Paid are exposed unchanged; nothing in this class combines them.
  ''' </summary>
  Private _due As Decimal
  Private _paid As Decimal
  Private _memo As String = String.Empty


  Public ReadOnly Property StudentID() As Integer
    Get
      ' With True as the second argument, CanReadProperty throws a security exception instead of
      ' returning False when the read is not allowed; the same pattern repeats in every getter.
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
  ''' Returns the underlying DateTime, which for an empty date is the minimum or maximum DateTime
  ''' depending on the SmartDate's empty setting; DobString gives the text form.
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

  Public ReadOnly Property Permit() As String
    Get
      CanReadProperty("Permit", True)
      Return _permit
    End Get
  End Property

  Public ReadOnly Property ExpireDate() As DateTime
    Get
      CanReadProperty("ExpireDate", True)
      Return _expireDate.Date
    End Get
  End Property
  Public ReadOnly Property ExpireDateString() As String
    Get
      CanReadProperty("ExpireDateString", True)
      Return _expireDate.Text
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

  Public ReadOnly Property XStreet() As String
    Get
      CanReadProperty("XStreet", True)
      Return _xStreet
    End Get
  End Property

  Public ReadOnly Property StudentSource() As String
    Get
      CanReadProperty("StudentSource", True)
      Return _studentSource
    End Get
  End Property

  ''' <summary>
  ''' Marks this property as the primary key, and not an identity column, for System.ComponentModel
  ''' data-source designers.
  ''' </summary>
  <System.ComponentModel.DataObjectField(True, False)> _
    Public ReadOnly Property DMVAppointmentID() As Integer
    Get
      CanReadProperty("DMVAppointmentID", True)
      Return _dMVAppointmentID
    End Get
  End Property

  Public ReadOnly Property InstructorID() As Integer
    Get
      CanReadProperty("InstructorID", True)
      Return _instructorID
    End Get
  End Property

  Public ReadOnly Property DmvLocationID() As Integer
    Get
      CanReadProperty("DmvLocationID", True)
      Return _dmvLocationID
    End Get
  End Property

  Public ReadOnly Property AppointmentDate() As DateTime
    Get
      CanReadProperty("AppointmentDate", True)
      Return _appointmentDate.Date
    End Get
  End Property
  Public ReadOnly Property AppointmentDateString() As String
    Get
      CanReadProperty("AppointmentDateString", True)
      Return _appointmentDate.Text
    End Get
  End Property

  ''' <summary>
  ''' AppointmentTime and AppointmentTimeString both format with "h:mm tt" and drop the date part,
  ''' so 14:05 gives "2:05 PM".
  ''' </summary>
  Public ReadOnly Property AppointmentTime() As String
    Get
      CanReadProperty("AppointmentTime", True)
      Return Csla.SmartDate.DateToString(_appointmentTime.Date, "h:mm tt")
    End Get
  End Property
  Public ReadOnly Property AppointmentTimeString() As String
    Get
      CanReadProperty("AppointmentTimeString", True)
      Return Csla.SmartDate.DateToString(_appointmentTime.Date, "h:mm tt")
    End Get
  End Property

  ''' <summary>
  ''' Uses the same format as the appointment time, so 08:30 shows as "8:30 AM".
  ''' </summary>
  Public ReadOnly Property ArrivingTime() As String
    Get
      CanReadProperty("ArrivingTime", True)
      Return Csla.SmartDate.DateToString(_arrivingTime.Date, "h:mm tt")
    End Get
  End Property
  Public ReadOnly Property ArrivingTimeString() As String
    Get
      CanReadProperty("ArrivingTimeString", True)
      Return Csla.SmartDate.DateToString(_arrivingTime.Date, "h:mm tt")
    End Get
  End Property

  Public ReadOnly Property PaymentTypeID() As Integer
    Get
      CanReadProperty("PaymentTypeID", True)
      Return _paymentTypeID
    End Get
  End Property

  Public ReadOnly Property Due() As Decimal
    Get
      CanReadProperty("Due", True)
      Return _due
    End Get
  End Property

  Public ReadOnly Property Paid() As Decimal
    Get
      CanReadProperty("Paid", True)
      Return _paid
    End Get
  End Property

  Public ReadOnly Property Memo() As String
    Get
      CanReadProperty("Memo", True)
      Return _memo
    End Get
  End Property

  ''' <summary>
  ''' The appointment id is this object's identity for CSLA equality, so two objects loaded for the
  ''' same appointment compare equal.
  ''' </summary>
  Protected Overrides Function GetIdValue() As Object
    Return _dMVAppointmentID
  End Function

#End Region

#Region " Validation Rules "

#End Region

#Region " Authorization Rules"

  ''' <summary>
  ''' No rules are added here; the CanReadProperty calls in the getters check only what this method
  ''' registers.
  ''' </summary>
  Protected Overrides Sub AddAuthorizationRules()

  End Sub

  ''' <summary>
  ''' Returns True for every caller; GetdmvRO checks it before each load, including each item that
  ''' DMVCollection loads.
  ''' </summary>
  Public Shared Function CanGetObject() As Boolean

    Return True

  End Function

#End Region

#Region " Factory Methods "

  ''' <summary>
  ''' Throws SecurityException before touching the database when the check fails; otherwise the data
  ''' portal calls DataPortal_Fetch with a Criteria carrying the id.
  ''' </summary>
  Public Shared Function GetdmvRO(ByVal dMVAppointmentID As Integer) As dmvRO

    If Not CanGetObject() Then
      Throw New System.Security.SecurityException("User not authorized to view a dmvRO")
    End If

    Return Csla.DataPortal.Fetch(Of dmvRO)(New Criteria(dMVAppointmentID))

  End Function

#End Region

#Region " Constructors "

  ''' <summary>
  ''' Private, so instances come only from GetdmvRO through the data portal.
  ''' </summary>
  Private Sub New()

    ' require use of factory methods

  End Sub

#End Region

#Region " Data Access "

  ''' <summary>
  ''' Serializable so the id can travel to a remote data portal.
  ''' </summary>
  <Serializable()> _
    Private Class Criteria

    Public DMVAppointmentID As Integer
    Public Sub New(ByVal dMVAppointmentID As Integer)

      Me.DMVAppointmentID = dMVAppointmentID

    End Sub

  End Class

  ''' <summary>
  ''' The connection is opened here and disposed when the Using block ends, after FetchObject has
  ''' copied the row.
  ''' </summary>
  Private Sub DataPortal_Fetch(ByVal criteria As Criteria)

    Using cn As New SqlCeConnection(Database.SolroViaDBConnection)

      cn.Open()

      ExecuteFetch(cn, criteria)

    End Using

  End Sub

  Private Sub ExecuteFetch(ByVal cn As SqlCeConnection, _
  ByVal criteria As Criteria)

    Using cm As SqlCeCommand = cn.CreateCommand

      cm.CommandType = CommandType.Text
      ' The LEFT OUTER JOIN keeps the appointment even when no student row matches; the student
      ' columns then come back NULL and read as empty strings, 0 or empty dates through
      ' SafeDataReader. The appointment id is bound as a parameter and not concatenated into the
      ' text.
      cm.CommandText = _
        "SELECT Students.StudentID, " & _
               "Students.Matchcode, " & _
               "Students.FirstName, " & _
               "Students.MiddleName, " & _
               "Students.LastName, " & _
               "Students.DOB, " & _
               "Students.HomePhone, " & _
               "Students.WorkPhone, " & _
               "Students.CellPhone, " & _
               "Students.Permit, " & _
               "Students.ExpireDate, " & _
               "Students.Address1,  " & _
               "Students.Address2, " & _
               "Students.City, " & _
               "Students.State, " & _
               "Students.Zipcode, " & _
               "Students.xStreet, " & _
               "Students.StudentSource, " & _
               "[Dmv Appointments].DmvAppointmentID, " & _
               "[Dmv Appointments].InstructorID, " & _
               "[Dmv Appointments].AppointmentStatusID, " & _
               "[Dmv Appointments].ReceptionistID, " & _
               "[Dmv Appointments].DmvLocationID, " & _
               "[Dmv Appointments].AppointmentDate, " & _
               "[Dmv Appointments].AppointmentTime, " & _
               "[Dmv Appointments].ArrivingTime, " & _
               "[Dmv Appointments].PaymentTypeID, " & _
               "[Dmv Appointments].Due, " & _
               "[Dmv Appointments].Paid, " & _
               "[Dmv Appointments].PickupAddress1, " & _
               "[Dmv Appointments].PickupAddress2, " & _
               "[Dmv Appointments].PickupCity, " & _
               "[Dmv Appointments].PickupState, " & _
               "[Dmv Appointments].PickupZipcode, " & _
               "[Dmv Appointments].PickupXstreet, " & _
               "[Dmv Appointments].Memo " & _
                "FROM [Dmv Appointments] LEFT OUTER JOIN " & _
                "Students ON [Dmv Appointments].StudentID = Students.StudentID " & _
                "WHERE ([Dmv Appointments].DmvAppointmentID =@DmvAppointmentID)"

      cm.Parameters.AddWithValue("@DMVAppointmentID", criteria.DMVAppointmentID)

      Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader)

        ' FetchObject runs inside the reader's Using block, so the reader is still open while the
        ' fields are copied.
        FetchObject(dr)

      End Using
    End Using

  End Sub

  ''' <summary>
  ''' Reads only the first row and ignores any further rows; an empty result throws
  ''' KeyNotFoundException instead of returning an unfilled object.
  ''' </summary>
  Private Sub FetchObject(ByVal dr As Csla.Data.SafeDataReader)

    With dr
      If Not .Read() Then
        Throw New System.Collections.Generic.KeyNotFoundException("dmvRO not found")
      End If
      ' Columns are read by name, so their order in the SELECT does not matter, and fields with no
      ' column read here keep their initial values.
      _studentID = .GetInt32("StudentID")
      _matchcode = .GetString("Matchcode")
      _firstName = .GetString("FirstName")
      _middleName = .GetString("MiddleName")
      _lastName = .GetString("LastName")
      ' Passing the field's current EmptyIsMin keeps the same empty-date convention on the newly
      ' read SmartDate, and a NULL DOB becomes an empty date.
      _dob = .GetSmartDate("DOB", _dob.EmptyIsMin)
      _homePhone = .GetString("HomePhone")
      _workPhone = .GetString("WorkPhone")
      _cellPhone = .GetString("CellPhone")
      _permit = .GetString("Permit")
      _expireDate = .GetSmartDate("ExpireDate", _expireDate.EmptyIsMin)
      _address1 = .GetString("Address1")
      _address2 = .GetString("Address2")
      _city = .GetString("City")
      _state = .GetString("State")
      _zipcode = .GetString("Zipcode")
      _xStreet = .GetString("xStreet")
      _studentSource = .GetString("StudentSource")
      _dMVAppointmentID = .GetInt32("DMVAppointmentID")
      _instructorID = .GetInt32("InstructorID")
      _dmvLocationID = .GetInt32("DmvLocationID")
      _appointmentDate = .GetSmartDate("AppointmentDate", _appointmentDate.EmptyIsMin)
      _appointmentTime = .GetSmartDate("AppointmentTime", _appointmentTime.EmptyIsMin)
      _arrivingTime = .GetSmartDate("ArrivingTime", _arrivingTime.EmptyIsMin)
      _paymentTypeID = .GetInt32("PaymentTypeID")
      ' NULL amounts read as 0 through SafeDataReader.
      _due = .GetDecimal("Due")
      _paid = .GetDecimal("Paid")
      _memo = .GetString("Memo")
    End With
  End Sub


#End Region

#Region " ObjectPortal event handlers "

#End Region

End Class
