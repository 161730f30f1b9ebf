' Holds one employee record as an editable CSLA business object, with permission-checked
' properties that normalize text on assignment and a SQL Server Compact table as its store.
' Callers get instances through the shared NewEmployee, GetEmployee and DeleteEmployee methods or
' through Save, and these go through the CSLA DataPortal to the private DataPortal_ methods. Each
' of those methods opens a connection from Database.SolroViaDBConnection and passes it to an
' Execute helper that runs parameterized SQL. The data property setters call PropertyHasChanged
' only when a value differs, which marks the object dirty and reruns that property's length rules
' from AddSharedCommonRules. An insert reads the new key back on the same connection, and a
' successful Save is followed by Employees.InvalidateCache. The nested ExistsCommand answers
' whether an ID is present without loading the record.
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data
Imports Csla.Validation
Imports System.Security.Principal
Imports System.Security.Permissions
Imports System.Globalization

<Serializable()> _
Public Class Employee
    Inherits BusinessBase(Of Employee)

#Region " Declarations "
    ' field declarations
    Private mEmployeeID As Integer
    Private mEmployeeTypeID As Integer
    Private mEmployeeStatusID As Integer
    Private mFirstName As String = String.Empty
    Private mMiddleName As String = String.Empty
    Private mLastName As String = String.Empty
    Private mAddress1 As String = String.Empty
    Private mAddress2 As String = String.Empty
    Private mCity As String = String.Empty
    Private mState As String = String.Empty
    Private mZipcode As String = String.Empty
    Private mHomePhone As String = String.Empty
    Private mCellPhone As String = String.Empty
    Private mOtherPhone As String = String.Empty
    Private mEmail As String = String.Empty
    ''' <summary>
    ''' Each SmartDate field backs two properties, a DateTime view through Date and a text view
    ''' through Text, so writing through either one changes the other; an empty SmartDate is written
    ''' to the database as DBNull through DBValue.
    ''' </summary>
    Private mDob As SmartDate
    Private mSsn As String = String.Empty
    Private mDriverLicense As String = String.Empty
    Private mDateHired As SmartDate
    Private mDateLeft As SmartDate
    Private mEmergencyContact As String = String.Empty
    Private mEmergencyTelephone As String = String.Empty
    Private mNotes As String = String.Empty

    ''' <summary>
    ''' Chooses the case conversion that the setters of FirstName, MiddleName, LastName, Address1,
    ''' Address2, City and EmergencyContact apply, compared against the CasingType members; no other
    ''' property reads it.
    ''' </summary>
    Private mCasing As Integer


#End Region

#Region " Properties "
    <System.ComponentModel.DataObjectField(True, True)> _
    Public ReadOnly Property EmployeeID() As Integer
        Get
            ' With the second argument True, CanReadProperty throws a SecurityException when
            ' reading is denied instead of returning False; every property uses this same guard.
            CanReadProperty("EmployeeID", True)
            Return mEmployeeID
        End Get
    End Property

    ''' <summary>
    ''' The type and status IDs are stored as given, with no range check and no validation rule.
    ''' </summary>
    Public Property EmployeeTypeID() As Integer
        Get
            CanReadProperty("EmployeeTypeID", True)
            Return mEmployeeTypeID
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("EmployeeTypeID", True)
            ' The Equals test keeps PropertyHasChanged, and with it IsDirty and the rule checks,
            ' from firing when the same value is assigned again.
            If Not mEmployeeTypeID.Equals(value) Then
                mEmployeeTypeID = value
                PropertyHasChanged("EmployeeTypeID")
            End If
        End Set
    End Property

    Public Property EmployeeStatusID() As Integer
        Get
            CanReadProperty("EmployeeStatusID", True)
            Return mEmployeeStatusID
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("EmployeeStatusID", True)
            If Not mEmployeeStatusID.Equals(value) Then
                mEmployeeStatusID = value
                PropertyHasChanged("EmployeeStatusID")
            End If
        End Set
    End Property

    Public Property FirstName() As String
        Get
            CanReadProperty("FirstName", True)
            Return mFirstName
        End Get
        Set(ByVal value As String)
            CanWriteProperty("FirstName", True)
            ' Nothing is replaced by an empty string, so no setter ever stores Nothing, and the
            ' Equals call on the field and the case conversions below have a string to work on.
            If value Is Nothing Then value = String.Empty
            If Not mFirstName.Equals(value) Then
                ' The conversion follows mCasing at the moment of assignment; for example "mary
                ' ANN" is stored as "Mary Ann" under ProperCase, "MARY ANN" under UpperCase and
                ' "mary ann" under LowerCase.
                Select Case mCasing
                    Case CasingType.None
                        mFirstName = value
                    Case CasingType.LowerCase
                        mFirstName = value.ToLower
                    Case CasingType.UpperCase
                        mFirstName = value.ToUpper
                    Case CasingType.ProperCase
                        ' StrConv with ProperCase capitalizes the first letter of each word and
                        ' lowercases the rest, so "McDonald" becomes "Mcdonald".
                        mFirstName = StrConv(value, VbStrConv.ProperCase)
                End Select
                PropertyHasChanged("FirstName")
            End If
        End Set
    End Property

    Public Property MiddleName() As String
        Get
            CanReadProperty("MiddleName", True)
            Return mMiddleName
        End Get
        Set(ByVal value As String)
            CanWriteProperty("MiddleName", True)
            If value Is Nothing Then value = String.Empty
            If Not mMiddleName.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        mMiddleName = value
                    Case CasingType.LowerCase
                        mMiddleName = value.ToLower
                    Case CasingType.UpperCase
                        mMiddleName = value.ToUpper
                    Case CasingType.ProperCase
                        mMiddleName = StrConv(value, VbStrConv.ProperCase)
                End Select
                PropertyHasChanged("MiddleName")
            End If
        End Set
    End Property

    Public Property LastName() As String
        Get
            CanReadProperty("LastName", True)
            Return mLastName
        End Get
        Set(ByVal value As String)
            CanWriteProperty("LastName", True)
            If value Is Nothing Then value = String.Empty
            If Not mLastName.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        mLastName = value
                    Case CasingType.LowerCase
                        mLastName = value.ToLower
                    Case CasingType.UpperCase
                        mLastName = value.ToUpper
                    Case CasingType.ProperCase
                        mLastName = StrConv(value, VbStrConv.ProperCase)
                End Select
                PropertyHasChanged("LastName")
            End If
        End Set
    End Property

    Public Property Address1() As String
        Get
            CanReadProperty("Address1", True)
            Return mAddress1
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Address1", True)
            If value Is Nothing Then value = String.Empty
            If Not mAddress1.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        mAddress1 = value
                    Case CasingType.LowerCase
                        mAddress1 = value.ToLower
                    Case CasingType.UpperCase
                        mAddress1 = value.ToUpper
                    Case CasingType.ProperCase
                        mAddress1 = StrConv(value, VbStrConv.ProperCase)
                End Select
                PropertyHasChanged("Address1")
            End If
        End Set
    End Property

    Public Property Address2() As String
        Get
            CanReadProperty("Address2", True)
            Return mAddress2
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Address2", True)
            If value Is Nothing Then value = String.Empty
            If Not mAddress2.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        mAddress2 = value
                    Case CasingType.LowerCase
                        mAddress2 = value.ToLower
                    Case CasingType.UpperCase
                        mAddress2 = value.ToUpper
                    Case CasingType.ProperCase
                        mAddress2 = StrConv(value, VbStrConv.ProperCase)
                End Select
                PropertyHasChanged("Address2")
            End If
        End Set
    End Property

    Public Property City() As String
        Get
            CanReadProperty("City", True)
            Return mCity
        End Get
        Set(ByVal value As String)
            CanWriteProperty("City", True)
            If value Is Nothing Then value = String.Empty
            If Not mCity.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        mCity = value
                    Case CasingType.LowerCase
                        mCity = value.ToLower
                    Case CasingType.UpperCase
                        mCity = value.ToUpper
                    Case CasingType.ProperCase
                        mCity = StrConv(value, VbStrConv.ProperCase)
                End Select
                PropertyHasChanged("City")
            End If
        End Set
    End Property

    Public Property State() As String
        Get
            CanReadProperty("State", True)
            Return mState
        End Get
        Set(ByVal value As String)
            CanWriteProperty("State", True)
            If value Is Nothing Then value = String.Empty
            If Not mState.Equals(value) Then
                ' State is always upper-cased, whatever Casing says, so "wy" is stored as "WY";
                ' under US and Canadian cultures the two-character rule then limits it to a short
                ' code.
                mState = value.ToUpper
                PropertyHasChanged("State")
            End If
        End Set
    End Property

    Public Property Zipcode() As String
        Get
            CanReadProperty("Zipcode", True)
            Return mZipcode
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Zipcode", True)
            If value Is Nothing Then value = String.Empty
            If Not mZipcode.Equals(value) Then
                ' Zipcode, the phone numbers, Email, Ssn, EmergencyTelephone and Notes are stored
                ' exactly as typed, with no case or format change; only the length rules constrain
                ' them.
                mZipcode = value
                PropertyHasChanged("Zipcode")
            End If
        End Set
    End Property

    Public Property HomePhone() As String
        Get
            CanReadProperty("HomePhone", True)
            Return mHomePhone
        End Get
        Set(ByVal value As String)
            CanWriteProperty("HomePhone", True)
            If value Is Nothing Then value = String.Empty
            If Not mHomePhone.Equals(value) Then
                mHomePhone = value
                PropertyHasChanged("HomePhone")
            End If
        End Set
    End Property

    Public Property CellPhone() As String
        Get
            CanReadProperty("CellPhone", True)
            Return mCellPhone
        End Get
        Set(ByVal value As String)
            CanWriteProperty("CellPhone", True)
            If value Is Nothing Then value = String.Empty
            If Not mCellPhone.Equals(value) Then
                mCellPhone = value
                PropertyHasChanged("CellPhone")
            End If
        End Set
    End Property

    Public Property OtherPhone() As String
        Get
            CanReadProperty("OtherPhone", True)
            Return mOtherPhone
        End Get
        Set(ByVal value As String)
            CanWriteProperty("OtherPhone", True)
            If value Is Nothing Then value = String.Empty
            If Not mOtherPhone.Equals(value) Then
                mOtherPhone = value
                PropertyHasChanged("OtherPhone")
            End If
        End Set
    End Property

    Public Property Email() As String
        Get
            CanReadProperty("Email", True)
            Return mEmail
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Email", True)
            If value Is Nothing Then value = String.Empty
            If Not mEmail.Equals(value) Then
                mEmail = value
                PropertyHasChanged("Email")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Dob edits the date view of mDob while DobString edits its text view; binding either one
    ''' changes both, but PropertyHasChanged reports only the name that was used.
    ''' </summary>
    Public Property Dob() As DateTime
        Get
            CanReadProperty("Dob", True)
            Return mDob.Date
        End Get
        Set(ByVal value As DateTime)
            CanWriteProperty("Dob", True)
            If Not mDob.Equals(value) Then
                mDob.Date = value
                PropertyHasChanged("Dob")
            End If
        End Set
    End Property

    Public Property DobString() As String
        Get
            CanReadProperty("DobString", True)
            Return mDob.Text
        End Get
        Set(ByVal value As String)
            CanWriteProperty("DobString", True)
            If value Is Nothing Then value = String.Empty
            If Not mDob.Equals(value) Then
                ' Assigning Text makes SmartDate parse the string, and an empty string leaves the
                ' date empty, which later goes to the DOB column as NULL.
                mDob.Text = value
                PropertyHasChanged("DobString")
            End If
        End Set
    End Property

    Public Property Ssn() As String
        Get
            CanReadProperty("Ssn", True)
            Return mSsn
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Ssn", True)
            If value Is Nothing Then value = String.Empty
            If Not mSsn.Equals(value) Then
                mSsn = value
                PropertyHasChanged("Ssn")
            End If
        End Set
    End Property

    Public Property DriverLicense() As String
        Get
            CanReadProperty("DriverLicense", True)
            Return mDriverLicense
        End Get
        Set(ByVal value As String)
            CanWriteProperty("DriverLicense", True)
            If value Is Nothing Then value = String.Empty
            If Not mDriverLicense.Equals(value) Then
                ' Driver license text is always upper-cased, independent of Casing.
                mDriverLicense = value.ToUpper
                PropertyHasChanged("DriverLicense")
            End If
        End Set
    End Property

    ''' <summary>
    ''' DateHired and DateHiredString share mDateHired in the same way as Dob and DobString share
    ''' mDob; DateLeft and DateLeftString do the same with mDateLeft.
    ''' </summary>
    Public Property DateHired() As DateTime
        Get
            CanReadProperty("DateHired", True)
            Return mDateHired.Date
        End Get
        Set(ByVal value As DateTime)
            CanWriteProperty("DateHired", True)
            If Not mDateHired.Equals(value) Then
                mDateHired.Date = value
                PropertyHasChanged("DateHired")
            End If
        End Set
    End Property

    Public Property DateHiredString() As String
        Get
            CanReadProperty("DateHiredString", True)
            Return mDateHired.Text
        End Get
        Set(ByVal value As String)
            CanWriteProperty("DateHiredString", True)
            If value Is Nothing Then value = String.Empty
            If Not mDateHired.Equals(value) Then
                mDateHired.Text = value
                PropertyHasChanged("DateHiredString")
            End If
        End Set
    End Property

    Public Property DateLeft() As DateTime
        Get
            CanReadProperty("DateLeft", True)
            Return mDateLeft.Date
        End Get
        Set(ByVal value As DateTime)
            CanWriteProperty("DateLeft", True)
            If Not mDateLeft.Equals(value) Then
                mDateLeft.Date = value
                PropertyHasChanged("DateLeft")
            End If
        End Set
    End Property

    Public Property DateLeftString() As String
        Get
            CanReadProperty("DateLeftString", True)
            Return mDateLeft.Text
        End Get
        Set(ByVal value As String)
            CanWriteProperty("DateLeftString", True)
            If value Is Nothing Then value = String.Empty
            If Not mDateLeft.Equals(value) Then
                mDateLeft.Text = value
                PropertyHasChanged("DateLeftString")
            End If
        End Set
    End Property

    ''' <summary>
    ''' EmergencyContact follows Casing like the name fields, while EmergencyTelephone below is
    ''' stored as typed.
    ''' </summary>
    Public Property EmergencyContact() As String
        Get
            CanReadProperty("EmergencyContact", True)
            Return mEmergencyContact
        End Get
        Set(ByVal value As String)
            CanWriteProperty("EmergencyContact", True)
            If value Is Nothing Then value = String.Empty
            If Not mEmergencyContact.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        mEmergencyContact = value
                    Case CasingType.LowerCase
                        mEmergencyContact = value.ToLower
                    Case CasingType.UpperCase
                        mEmergencyContact = value.ToUpper
                    Case CasingType.ProperCase
                        mEmergencyContact = StrConv(value, VbStrConv.ProperCase)
                End Select
                PropertyHasChanged("EmergencyContact")
            End If
        End Set
    End Property

    Public Property EmergencyTelephone() As String
        Get
            CanReadProperty("EmergencyTelephone", True)
            Return mEmergencyTelephone
        End Get
        Set(ByVal value As String)
            CanWriteProperty("EmergencyTelephone", True)
            If value Is Nothing Then value = String.Empty
            If Not mEmergencyTelephone.Equals(value) Then
                mEmergencyTelephone = value
                PropertyHasChanged("EmergencyTelephone")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Builds a display address on demand from the stored fields; nothing is cached, so it reflects
    ''' the latest values each time it is read.
    ''' </summary>
    Public ReadOnly Property FullAddress() As String
        Get
            Dim retVal As String = Nothing

            ' Each CanReadProperty call throws on denial because of its True argument, so the
            ' address is built only when all five properties are readable.
            If CanReadProperty("Address1", True) AndAlso _
               CanReadProperty("Address2", True) AndAlso _
               CanReadProperty("City", True) AndAlso _
               CanReadProperty("State", True) AndAlso _
               CanReadProperty("Zipcode", True) Then
                ' A new, unsaved object returns Nothing rather than an empty string, even if
                ' address fields have already been filled in.
                If IsNew Then Return retVal

                retVal = retVal & mAddress1
                ' In VB, comparing a String with Nothing treats Nothing as an empty string, so the
                ' second address line is added only when Address2 is non-empty.
                If mAddress2 <> Nothing Then retVal = retVal & vbCrLf & mAddress2
                ' Example: Address1 "12 Oak St", Address2 "", City "Casper", State "WY", Zipcode
                ' "82601" gives "12 Oak St", a line break, then "Casper, WY 82601"; with Address2
                ' "Apt 4" that line appears between the two.
                retVal = retVal & vbCrLf & mCity & ", " & mState & " " & mZipcode

                Return retVal
            Else
                Throw New System.Security.SecurityException("Property read not allowed")
            End If
        End Get
    End Property

    ''' <summary>
    ''' Notes has no length rule, unlike most other text properties.
    ''' </summary>
    Public Property Notes() As String
        Get
            CanReadProperty("Notes", True)
            Return mNotes
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Notes", True)
            If value Is Nothing Then value = String.Empty
            If Not mNotes.Equals(value) Then
                mNotes = value
                PropertyHasChanged("Notes")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Casing has no permission check and does not call PropertyHasChanged, so changing it neither
    ''' marks the object dirty nor re-cases values already stored; it affects only later assignments
    ''' and is not part of any SQL statement here.
    ''' </summary>
    Public Property Casing() As Integer
        Get
            Return mCasing
        End Get
        Set(ByVal value As Integer)
            mCasing = value
        End Set
    End Property


#End Region

#Region " Business Methods "

    ''' <summary>
    ''' CSLA uses this value when comparing business objects, so two unsaved objects, both with ID
    ''' zero, give the same value.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return mEmployeeID
    End Function

    Private Sub AddCustomRules()
    End Sub

    Private Sub AddSharedCustomRules()
    End Sub

    ''' <summary>
    ''' Per-instance rules: the empty AddCustomRules runs first, then the base class adds its own.
    ''' </summary>
    Protected Overrides Sub AddInstanceBusinessRules()
        Me.AddCustomRules()
        MyBase.AddInstanceBusinessRules()
    End Sub

    ''' <summary>
    ''' Registers maximum-length rules; a longer value marks the object invalid, and CSLA's Save
    ''' refuses to save an invalid object. MiddleName, Notes and the date properties get no rule.
    ''' </summary>
    Private Sub AddSharedCommonRules()

        'Set Max Length Value
        ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("FirstName", 30))
        ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("LastName", 30))
        ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("Address1", 30))
        ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("Address2", 30))
        ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("City", 30))
        ' EnglishName is the culture's display name in English, so only the exact strings tested
        ' below match; a culture such as English (Australia) or French (France) falls through to
        ' the Else branch.
        Dim cultureName As String = System.Globalization.CultureInfo.CurrentCulture.EnglishName
        ' Example: under en-US, HomePhone "3075551234" (10 characters) passes while "(307)
        ' 555-1234" (14 characters) breaks the rule; under any other culture the same 14-character
        ' value passes the 20-character limit, and State may be up to 30 characters instead of 2.
        If cultureName = "English (United States)" OrElse _
          cultureName = "English (Canada)" Then
            ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("State", 2))
            ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("HomePhone", 10))
            ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("CellPhone", 10))
            ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("OtherPhone", 10))
            ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("EmergencyTelephone", 10))
        ElseIf cultureName = "English (United Kingdom)" Then
            ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("State", 30))
            ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("HomePhone", 20))
            ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("CellPhone", 20))
            ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("OtherPhone", 20))
            ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("EmergencyTelephone", 20))
        Else
            ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("State", 30))
            ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("HomePhone", 20))
            ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("CellPhone", 20))
            ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("OtherPhone", 20))
            ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("EmergencyTelephone", 20))
        End If
        ' These limits apply under every culture; for example a nine-digit Ssn written with two
        ' dashes has 11 characters and breaks its 9-character rule.
        ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("Zipcode", 10))
        ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("Email", 100))
        ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("Ssn", 9))
        ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("DriverLicense", 20))
        ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("EmergencyContact", 50))
    End Sub

    ''' <summary>
    ''' CSLA calls AddBusinessRules to register the type-level rules: the common length rules first,
    ''' then the empty custom hook, then the base rules.
    ''' </summary>
    Protected Overrides Sub AddBusinessRules()
        Me.AddSharedCommonRules()
        Me.AddSharedCustomRules()
        MyBase.AddBusinessRules()
    End Sub

    ''' <summary>
    ''' No authorization rules are added, so every CanReadProperty and CanWriteProperty check in
    ''' this class passes.
    ''' </summary>
    Protected Overrides Sub AddAuthorizationRules()
    End Sub

    ''' <summary>
    ''' Used by UI developer to check if the user is 
    ''' authorized retrieve an existing object instance. 
    ''' </summary>
    Public Shared Function CanGetObject() As Boolean
        ' All four Can methods return True for every caller, so the permission checks in the
        ' factory methods and in Save always pass.
        Return True
    End Function

    ''' <summary>
    ''' Used by UI developer to check if the user is 
    ''' authorized to create instances of the object.
    ''' This does not guarantee that an instance can be saved.
    ''' </summary>
    Public Shared Function CanAddObject() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Used by UI developer to determine 
    ''' if a current instance can be updated
    ''' </summary>
    Public Shared Function CanEditObject() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Used by UI developer to check if the user is 
    ''' authorized to delete an existing object instance.
    ''' This does not guarantee that an instance can be deleted.
    ''' </summary>
    Public Shared Function CanDeleteObject() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' DataPortal.Create runs DataPortal_Create locally because of RunLocal and returns an object
    ''' that CSLA marks as new, so its first Save inserts it.
    ''' </summary>
    Public Shared Function NewEmployee() As Employee
        If Not CanAddObject() Then Throw New System.Security.SecurityException("User not authorized to add a Employee")
        Return DataPortal.Create(Of Employee)()
    End Function

    ''' <summary>
    ''' DataPortal.Fetch picks DataPortal_Fetch by the Criteria type; an ID with no matching row
    ''' makes FetchObject throw, and that failure comes back through the DataPortal as an exception.
    ''' </summary>
    Public Shared Function GetEmployee(ByVal employeeID As Integer) As Employee
        If Not CanGetObject() Then Throw New System.Security.SecurityException("User not authorized to view a Employee")
        Return DataPortal.Fetch(Of Employee)(New Criteria(employeeID))
    End Function

    ''' <summary>
    ''' Deletes by ID straight away, without loading the object; an ID with no row deletes nothing,
    ''' and the affected row count is not checked.
    ''' </summary>
    Public Shared Sub DeleteEmployee(ByVal employeeID As Integer)
        If Not CanDeleteObject() Then Throw New System.Security.SecurityException("User not authorized to remove a Employee")
        DataPortal.Delete(New Criteria(employeeID))
    End Sub

    ''' <summary>
    ''' Each permission branch throws a SecurityException before any database work begins.
    ''' </summary>
    Public Overrides Function Save() As Employee
        If Me.IsDeleted AndAlso Not CanDeleteObject() Then
            Throw New System.Security.SecurityException("User not authorized to remove a Employee")
        ElseIf Me.IsNew AndAlso Not CanAddObject() Then
            Throw New System.Security.SecurityException("User not authorized to add a Employee")
        ElseIf Not CanEditObject() Then
            Throw New System.Security.SecurityException("User not authorized to update a Employee")
        End If
        ' The base Save dispatches to DataPortal_Insert, DataPortal_Update or
        ' DataPortal_DeleteSelf according to IsNew and IsDeleted; the result can be a different
        ' instance, so callers should keep the returned reference.
        Dim result As Employee = MyBase.Save()
        ' Reached only when the base Save returns without throwing, so a failed save leaves this
        ' call out.
        Employees.InvalidateCache()
        Return result
    End Function

#End Region

#Region " Data Access "

    <RunLocal()> _
    Protected Overrides Sub DataPortal_Create()
        ' Checks every rule on the fresh object; a blank new object breaks none of the length
        ' rules, since empty strings fit every limit.
        ValidationRules.CheckRules()
    End Sub

#Region " Fetch "

    ''' <summary>
    ''' Serializable so it can pass through the DataPortal; the portal selects DataPortal_Fetch or
    ''' DataPortal_Delete by this parameter type.
    ''' </summary>
    <Serializable()> _
    Private Class Criteria
        Public EmployeeID As Integer
        Public Sub New(ByVal employeeID As Integer)
            Me.EmployeeID = employeeID
        End Sub
    End Class

    ''' <summary>
    ''' The Using block closes the connection even if ExecuteFetch throws.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ExecuteFetch(cn, criteria)
        End Using
    End Sub

    Private Sub ExecuteFetch(ByVal cn As SqlCeConnection, ByVal criteria As Criteria)
        Using cm As SqlCeCommand = cn.CreateCommand()
            cm.CommandType = CommandType.Text
            cm.CommandText = "Select EmployeeID, EmployeeTypeID, EmployeeStatusID, FirstName, MiddleName, LastName, Address1, Address2, City, State, Zipcode, HomePhone, CellPhone, OtherPhone, Email, DOB, SSN, DriverLicense, DateHired, DateLeft, EmergencyContact, EmergencyTelephone, Notes From Employees Where EmployeeID=@EmployeeID"
            ' The ID goes in as a parameter rather than being spliced into the SQL text.
            cm.Parameters.AddWithValue("@EmployeeID", criteria.EmployeeID)
            ' SafeDataReader turns NULL columns into empty strings, zeros or empty SmartDates, so
            ' the fields never receive DBNull.
            Using dr As New SafeDataReader(cm.ExecuteReader)
                FetchObject(dr)
                ' Rules run after loading, so a stored value longer than its current limit shows
                ' as a broken rule as soon as the object is fetched.
                ValidationRules.CheckRules()
            End Using
        End Using
    End Sub

    Private Sub FetchObject(ByVal dr As SafeDataReader)
        ' use .Item(columnNumber) or .Item("columnName") to access data from dr
        If Not dr.Read() Then
            ' Only the first row is read; no row at all raises a DataException, so GetEmployee
            ' never returns an empty object.
            Throw New DataException("Employee not found")
        End If
        ' The fields are assigned directly rather than through the setters, so stored text keeps
        ' its case and no PropertyHasChanged fires, which leaves the fetched object clean.
        mEmployeeID = dr.GetInt32("EmployeeID")
        mEmployeeTypeID = dr.GetInt32("EmployeeTypeID")
        mEmployeeStatusID = dr.GetInt32("EmployeeStatusID")
        mFirstName = dr.GetString("FirstName")
        mMiddleName = dr.GetString("MiddleName")
        mLastName = dr.GetString("LastName")
        mAddress1 = dr.GetString("Address1")
        mAddress2 = dr.GetString("Address2")
        mCity = dr.GetString("City")
        mState = dr.GetString("State")
        mZipcode = dr.GetString("Zipcode")
        mHomePhone = dr.GetString("HomePhone")
        mCellPhone = dr.GetString("CellPhone")
        mOtherPhone = dr.GetString("OtherPhone")
        mEmail = dr.GetString("Email")
        ' Passing each field's own EmptyIsMin flag keeps the field's empty-date convention when a
        ' NULL date column is read.
        mDob = dr.GetSmartDate("DOB", mDob.EmptyIsMin)
        mSsn = dr.GetString("SSN")
        mDriverLicense = dr.GetString("DriverLicense")
        mDateHired = dr.GetSmartDate("DateHired", mDateHired.EmptyIsMin)
        mDateLeft = dr.GetSmartDate("DateLeft", mDateLeft.EmptyIsMin)
        mEmergencyContact = dr.GetString("EmergencyContact")
        mEmergencyTelephone = dr.GetString("EmergencyTelephone")
        mNotes = dr.GetString("Notes")
    End Sub

#End Region

#Region " Insert "

    ''' <summary>
    ''' Runs when the base Save finds IsNew true; the connection lives only for this insert.
    ''' </summary>
    Protected Overrides Sub DataPortal_Insert()
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ExecuteInsert(cn)
        End Using
    End Sub

    Private Sub ExecuteInsert(ByVal cn As SqlCeConnection)
        Using cm As SqlCeCommand = cn.CreateCommand()
            cm.CommandType = CommandType.Text
            cm.CommandText = "INSERT INTO [Employees] (EmployeeTypeID, EmployeeStatusID, FirstName, MiddleName, LastName, Address1, Address2, City, State, Zipcode, HomePhone, CellPhone, OtherPhone, Email, DOB, SSN, DriverLicense, DateHired, DateLeft, EmergencyContact, EmergencyTelephone, Notes, EntryDate) VALUES(@EmployeeTypeID,@EmployeeStatusID,@FirstName,@MiddleName,@LastName,@Address1,@Address2,@City,@State,@Zipcode,@HomePhone,@CellPhone,@OtherPhone,@Email,@DOB,@SSN,@DriverLicense,@DateHired,@DateLeft,@EmergencyContact,@EmergencyTelephone,@Notes, @EntryDate)"
            AddInsertParameters(cm)
            ' The statement omits EmployeeID, so the table supplies the key, and it is read back
            ' just below.
            cm.ExecuteNonQuery()
            Using cm2 As New SqlCeCommand
                cm2.Connection = cn
                cm2.CommandType = CommandType.Text
                ' @@IDENTITY returns the last identity value generated on this connection, so it
                ' must run on the same open connection right after the insert.
                cm2.CommandText = "Select @@IDENTITY"
                Dim result As Object = cm2.ExecuteScalar
                ' From here on, GetIdValue and later updates or deletes use the generated key.
                mEmployeeID = CType(result, Integer)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Parameter names match the placeholders in ExecuteInsert's SQL. AddWithValue infers each type
    ''' from its value, and the string fields are never Nothing, because of their initial values,
    ''' the setters and SafeDataReader.
    ''' </summary>
    Private Sub AddInsertParameters(ByVal cm As SqlCeCommand)
        ' NOTE: parameter values may require transformation for proper insert to db
        cm.Parameters.AddWithValue("@EmployeeTypeID", mEmployeeTypeID)
        cm.Parameters.AddWithValue("@EmployeeStatusID", mEmployeeStatusID)
        cm.Parameters.AddWithValue("@FirstName", mFirstName)
        cm.Parameters.AddWithValue("@MiddleName", mMiddleName)
        cm.Parameters.AddWithValue("@LastName", mLastName)
        cm.Parameters.AddWithValue("@Address1", mAddress1)
        cm.Parameters.AddWithValue("@Address2", mAddress2)
        cm.Parameters.AddWithValue("@City", mCity)
        cm.Parameters.AddWithValue("@State", mState)
        cm.Parameters.AddWithValue("@Zipcode", mZipcode)
        cm.Parameters.AddWithValue("@HomePhone", mHomePhone)
        cm.Parameters.AddWithValue("@CellPhone", mCellPhone)
        cm.Parameters.AddWithValue("@OtherPhone", mOtherPhone)
        cm.Parameters.AddWithValue("@Email", mEmail)
        ' DBValue gives DBNull for an empty SmartDate, so a blank date is stored as NULL rather
        ' than as a minimum or maximum date.
        cm.Parameters.AddWithValue("@DOB", mDob.DBValue)
        cm.Parameters.AddWithValue("@SSN", mSsn)
        cm.Parameters.AddWithValue("@DriverLicense", mDriverLicense)
        cm.Parameters.AddWithValue("@DateHired", mDateHired.DBValue)
        cm.Parameters.AddWithValue("@DateLeft", mDateLeft.DBValue)
        cm.Parameters.AddWithValue("@EmergencyContact", mEmergencyContact)
        cm.Parameters.AddWithValue("@EmergencyTelephone", mEmergencyTelephone)
        cm.Parameters.AddWithValue("@Notes", mNotes)
        ' EntryDate is stamped with the local time of the insert; no field holds it, and
        ' FetchObject never reads it back.
        cm.Parameters.AddWithValue("@EntryDate", DateTime.Now)
    End Sub

#End Region

#Region " Update "

    Protected Overrides Sub DataPortal_Update()
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ' An unchanged object runs no SQL, so saving it only opens and closes the connection.
            If MyBase.IsDirty Then ExecuteUpdate(cn)
        End Using
    End Sub

    Private Sub ExecuteUpdate(ByVal cn As SqlCeConnection)
        Using cm As SqlCeCommand = cn.CreateCommand()
            cm.CommandType = CommandType.Text
            cm.CommandText = "Update [Employees] set EmployeeTypeID=@EmployeeTypeID,EmployeeStatusID=@EmployeeStatusID,FirstName=@FirstName,MiddleName=@MiddleName,LastName=@LastName,Address1=@Address1,Address2=@Address2,City=@City,State=@State,Zipcode=@Zipcode,HomePhone=@HomePhone,CellPhone=@CellPhone,OtherPhone=@OtherPhone,Email=@Email,DOB=@DOB,SSN=@SSN,DriverLicense=@DriverLicense,DateHired=@DateHired,DateLeft=@DateLeft,EmergencyContact=@EmergencyContact,EmergencyTelephone=@EmergencyTelephone,Notes=@Notes, ChangeDate=@ChangeDate Where EmployeeID=@EmployeeID"
            AddUpdateParameters(cm)
            cm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Same values as the insert set, except that ChangeDate replaces EntryDate, which leaves the
    ''' original insert stamp untouched, and EmployeeID is added for the WHERE clause.
    ''' </summary>
    Private Sub AddUpdateParameters(ByVal cm As SqlCeCommand)
        ' NOTE: parameter values may require transformation for proper update to db
        cm.Parameters.AddWithValue("@EmployeeTypeID", mEmployeeTypeID)
        cm.Parameters.AddWithValue("@EmployeeStatusID", mEmployeeStatusID)
        cm.Parameters.AddWithValue("@FirstName", mFirstName)
        cm.Parameters.AddWithValue("@MiddleName", mMiddleName)
        cm.Parameters.AddWithValue("@LastName", mLastName)
        cm.Parameters.AddWithValue("@Address1", mAddress1)
        cm.Parameters.AddWithValue("@Address2", mAddress2)
        cm.Parameters.AddWithValue("@City", mCity)
        cm.Parameters.AddWithValue("@State", mState)
        cm.Parameters.AddWithValue("@Zipcode", mZipcode)
        cm.Parameters.AddWithValue("@HomePhone", mHomePhone)
        cm.Parameters.AddWithValue("@CellPhone", mCellPhone)
        cm.Parameters.AddWithValue("@OtherPhone", mOtherPhone)
        cm.Parameters.AddWithValue("@Email", mEmail)
        cm.Parameters.AddWithValue("@DOB", mDob.DBValue)
        cm.Parameters.AddWithValue("@SSN", mSsn)
        cm.Parameters.AddWithValue("@DriverLicense", mDriverLicense)
        cm.Parameters.AddWithValue("@DateHired", mDateHired.DBValue)
        cm.Parameters.AddWithValue("@DateLeft", mDateLeft.DBValue)
        cm.Parameters.AddWithValue("@EmergencyContact", mEmergencyContact)
        cm.Parameters.AddWithValue("@EmergencyTelephone", mEmergencyTelephone)
        cm.Parameters.AddWithValue("@Notes", mNotes)
        cm.Parameters.AddWithValue("@ChangeDate", DateTime.Now)
        ' If no row has this ID, the update affects zero rows and raises no error.
        cm.Parameters.AddWithValue("@EmployeeID", mEmployeeID)
    End Sub

#End Region

#Region " DeleteSelf "

    ''' <summary>
    ''' The base Save calls this for an object marked deleted that is not new; it reuses the
    ''' delete-by-criteria path with the object's own ID.
    ''' </summary>
    Protected Overrides Sub DataPortal_DeleteSelf()
        DataPortal_Delete(New Criteria(mEmployeeID))
    End Sub

#End Region

#Region " Delete "

    ''' <summary>
    ''' Shared by DeleteEmployee through the DataPortal and by DataPortal_DeleteSelf; the connection
    ''' is disposed even if the delete throws.
    ''' </summary>
    Private Sub DataPortal_Delete(ByVal criteria As Criteria)
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()

            'DELETE THIS OBJECT
            ExecuteDelete(cn, criteria)
        End Using
    End Sub

    Private Sub ExecuteDelete(ByVal cn As SqlCeConnection, ByVal criteria As Criteria)
        Using cm As SqlCeCommand = cn.CreateCommand()
            cm.CommandType = CommandType.Text
            cm.CommandText = "Delete From Employees Where EmployeeID=@EmployeeID"
            cm.Parameters.AddWithValue("@EmployeeID", criteria.EmployeeID)
            cm.ExecuteNonQuery()
        End Using
    End Sub

#End Region

#End Region

#Region " Exists "
    ''' <summary>
    ''' Reads Exists from the command that DataPortal.Execute returns rather than from the one
    ''' passed in, because the portal may hand back a different instance carrying the result.
    ''' </summary>
    Public Shared Function Exists(ByVal id As Integer) As Boolean
        Dim result As ExistsCommand = DataPortal.Execute(Of ExistsCommand)(New ExistsCommand(id))
        Return result.Exists
    End Function

    ''' <summary>
    ''' Carries the ID to the data portal and the answer back; Serializable so both can travel with
    ''' it.
    ''' </summary>
    <Serializable()> _
    Private Class ExistsCommand
        Inherits CommandBase

        Private mId As Integer
        Private mExists As Boolean
        Public ReadOnly Property Exists() As Boolean
            Get
                Return mExists
            End Get
        End Property

        Public Sub New(ByVal id As Integer)
            Me.mId = id
        End Sub

        Protected Overrides Sub DataPortal_Execute()
            Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
                cn.Open()
                Using cm As SqlCeCommand = cn.CreateCommand()
                    cm.CommandType = CommandType.Text
                    cm.CommandText = "SELECT EmployeeID FROM Employees WHERE EmployeeID=@EmployeeID"
                    cm.Parameters.AddWithValue("@EmployeeID", mId)
                    ' ExecuteScalar returns Nothing when no row matches, and CType(Nothing,
                    ' Integer) yields 0. Example: if row 42 exists, Exists(42) gets 42 and returns
                    ' True; if it doesn't, it gets 0 and returns False.
                    Dim tmp As Integer = CType(cm.ExecuteScalar, Integer)
                    ' The test is tmp > 0, so a key of zero or below is reported as absent.
                    mExists = tmp > 0
                End Using
            End Using
        End Sub
    End Class
#End Region

End Class
