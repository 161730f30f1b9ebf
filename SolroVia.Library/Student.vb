' Represents one student record as a CSLA editable business object stored in a SQL Server Compact
' Students table. Property setters re-case text according to the Casing setting. The zip code,
' last name, first name, first address line and home phone setters also rewrite fixed slots of a
' 24-character match code buffer and publish it through Matchcode. Rules registered at setup check
' required fields, lengths that depend on the current culture, and, for new objects, whether the
' match code is already in the table. Factory methods pass Criteria objects to the data portal,
' which calls back into the DataPortal_ methods to create, fetch, insert, update or delete, while
' the nested commands answer existence and course queries.
Imports Csla
Imports Csla.Data

''' <summary>
''' Serializable so the CSLA data portal can move the object between client and server; the nested
''' Criteria and command classes carry the same attribute for the same reason.
''' </summary>
<Serializable()> _
Public Class Student
    Inherits BusinessBase(Of Student)

#Region ""

    Private mStudentID As Integer
    ''' <summary>
    ''' Published match code, assigned through the Matchcode setter each time a contributing
    ''' property changes. It is the value saved to the Matchcode column and the value ExistsCommand
    ''' looks for there.
    ''' </summary>
    Private mMatchcode As String = String.Empty
    Private mFirstName As String = String.Empty
    Private mMiddleName As String = String.Empty
    Private mLastName As String = String.Empty
    Private mHomePhone As String = String.Empty
    Private mWorkPhone As String = String.Empty
    Private mCellPhone As String = String.Empty
    Private mAddress1 As String = String.Empty
    Private mAddress2 As String = String.Empty
    Private mCity As String = String.Empty
    Private mState As String = String.Empty
    Private mZipcode As String = String.Empty
    Private mXStreet As String = String.Empty
    Private mPermit As String = String.Empty
    ''' <summary>
    ''' SmartDate fields: their Text is read and written by the string properties, and their DBValue
    ''' is what goes into the insert and update parameters.
    ''' </summary>
    Private mExpireDate As SmartDate
    Private mDOB As SmartDate
    Private mStudentTypeID As Integer
    Private mEyeGlasses As Boolean
    Private mStudentSource As String = String.Empty
    Private mEmail As String = String.Empty
    Private mNotes As String = String.Empty
    ''' <summary>
    ''' Left as Nothing for fetched objects and set to an empty string by DataPortal_Create;
    ''' FullAddress uses it, together with IsNew, only to decide whether to return Nothing.
    ''' </summary>
    Private mFullAddress As String

    ''' <summary>
    ''' Working copy of the 24-character match code. Slots are 0-4 zip code, 5-9 last name, 10 first
    ''' initial, 11-17 first address line and 18-23 home phone. DataPortal_Create fills it with X
    ''' characters and FetchObject inserts the stored code. The setters read fixed substrings from
    ''' it, so it must hold at least 24 characters before any of them runs, or Substring throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private sMatchcode As New Text.StringBuilder

#End Region

#Region "Properties"

    ''' <summary>
    ''' Marks StudentID as the primary key and an identity column for data-binding designers; there
    ''' is no setter because the value comes from the database.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True)> _
    Public ReadOnly Property StudentID() As Integer
        Get
            ' CanReadProperty with True throws a SecurityException when reading is not allowed, so
            ' each getter in this class either returns its field or throws; setters use
            ' CanWriteProperty the same way.
            CanReadProperty("StudentID", True)
            Return mStudentID
        End Get
    End Property

    Public Property FirstName() As String
        Get
            CanReadProperty("FirstName", True)
            Return mFirstName
        End Get
        Set(ByVal Value As String)
            ' Nothing becomes an empty string so that Equals and the casing calls never see a
            ' null. The comparison is against the stored, already re-cased value, so with
            ' upper-case casing, assigning "ann" over a stored "ANN" still counts as a change and
            ' marks the object dirty.
            CanWriteProperty("FirstName", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mFirstName.Equals(Value) Then
                ' mCasing is an Integer compared with CasingType members. Changing Casing later
                ' does not re-case values already stored; it only affects the next assignment to
                ' each property.
                Select Case mCasing
                    Case CasingType.LowerCase
                        mFirstName = Value.ToLower
                    Case CasingType.ProperCase
                        mFirstName = StrConv(Value, VbStrConv.ProperCase)
                    Case CasingType.UpperCase
                        mFirstName = Value.ToUpper
                    Case CasingType.None
                        mFirstName = Value
                End Select
                ' Only position 10 holds the first name, as one upper-case letter, so the chosen
                ' casing never reaches the match code. An empty FirstName gives X here.
                Dim mFirstNameMatchcode As String = sMatchcode.ToString.Substring(10, 1).ToUpper
                sMatchcode.Replace(mFirstNameMatchcode, mFirstName.PadRight(1, "X"c).Substring(0, 1).ToUpper, 10, 1)
                ' Assigning through the Matchcode property rather than the field raises
                ' PropertyHasChanged for Matchcode, which makes CSLA recheck its rules. For a new
                ' object, ExistOnDatabase therefore queries the database on every change to a
                ' contributing property.
                Matchcode = sMatchcode.ToString
                PropertyHasChanged("FirstName")
            End If
        End Set
    End Property

    Public Property MiddleName() As String
        Get
            CanReadProperty("MiddleName", True)
            Return mMiddleName
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("MiddleName", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mMiddleName.Equals(Value) Then
                Select Case mCasing
                    Case CasingType.LowerCase
                        mMiddleName = Value.ToLower
                    Case CasingType.ProperCase
                        mMiddleName = StrConv(Value, VbStrConv.ProperCase)
                    Case CasingType.UpperCase
                        mMiddleName = Value.ToUpper
                    Case CasingType.None
                        mMiddleName = Value
                End Select
                ' MiddleName is re-cased but has no slot in the match code; its rule caps it at
                ' one character.
                PropertyHasChanged("MiddleName")
            End If
        End Set
    End Property

    Public Property LastName() As String
        Get
            CanReadProperty("LastName", True)
            Return mLastName
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("LastName", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mLastName.Equals(Value) Then
                Select Case mCasing
                    Case CasingType.LowerCase
                        mLastName = Value.ToLower
                    Case CasingType.ProperCase
                        mLastName = StrConv(Value, VbStrConv.ProperCase)
                    Case CasingType.UpperCase
                        mLastName = Value.ToUpper
                    Case CasingType.None
                        mLastName = Value
                End Select
                ' Last name slot: the stored name is upper-cased, then padded with X to five
                ' characters or cut to its first five, and spaces become X. Examples: "Li" gives
                ' "LIXXX"; "Van Buren" gives "VAN B", then "VANXB".
                Dim mLastNameMatchcode As String = sMatchcode.ToString.Substring(5, 5)
                Dim mLastNameCode As String
                mLastNameCode = mLastName.ToUpper
                If mLastName.Length < 5 Then
                    Dim mPlaceholderX As String = New String("X"c, 5 - mLastName.Length)
                    mLastNameCode += mPlaceholderX
                Else
                    mLastNameCode = mLastNameCode.Substring(0, 5).ToUpper
                End If
                mLastNameCode = mLastNameCode.Replace(CChar(" "), CChar("X"))
                ' StringBuilder.Replace with a start index and count replaces the old text only
                ' inside that range. The old text is exactly the current slot and the new text has
                ' the same length, so every other slot keeps its position.
                sMatchcode.Replace(mLastNameMatchcode, mLastNameCode, 5, 5)
                Matchcode = sMatchcode.ToString
                PropertyHasChanged("LastName")
            End If
        End Set
    End Property

    Public Property HomePhone() As String
        Get
            CanReadProperty("HomePhone", True)
            Return mHomePhone
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("HomePhone", True)
            If Value Is Nothing Then Value = String.Empty
            If Not mHomePhone.Equals(Value) Then
                mHomePhone = Value
                ' HomePhone is stored as typed, and its first six characters fill positions 18-23.
                ' A value shorter than six characters is padded with X. Example: "5550001234"
                ' gives "555000".
                Dim mHomePhoneMatchcode As String = sMatchcode.ToString.Substring(18, 6)
                Dim mPhoneMatchcode As String
                mPhoneMatchcode = mHomePhone.PadRight(6, "X"c).Substring(0, 6)
                sMatchcode.Replace(mHomePhoneMatchcode, mPhoneMatchcode, 18, 6)
                Matchcode = sMatchcode.ToString
                PropertyHasChanged("HomePhone")
            End If
        End Set
    End Property

    Public Property WorkPhone() As String
        Get
            CanReadProperty("WorkPhone", True)
            Return mWorkPhone
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("WorkPhone", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mWorkPhone.Equals(Value) Then
                ' Work and cell phone are stored as typed, with no casing and no match code slot;
                ' only the length rules from AddSharedCommonRules apply to them.
                mWorkPhone = Value
                PropertyHasChanged("WorkPhone")
            End If
        End Set
    End Property

    Public Property CellPhone() As String
        Get
            CanReadProperty("CellPhone", True)
            Return mCellPhone
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("CellPhone", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mCellPhone.Equals(Value) Then
                mCellPhone = Value
                PropertyHasChanged("CellPhone")
            End If
        End Set
    End Property

    Public Property Address1() As String
        Get
            CanReadProperty("Address1", True)
            Return mAddress1
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("Address1", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mAddress1.Equals(Value) Then
                Select Case mCasing
                    Case CasingType.LowerCase
                        mAddress1 = Value.ToLower
                    Case CasingType.ProperCase
                        mAddress1 = StrConv(Value, VbStrConv.ProperCase)
                    Case CasingType.UpperCase
                        mAddress1 = Value.ToUpper
                    Case CasingType.None
                        mAddress1 = Value
                End Select
                ' First address slot: same scheme as the last name but seven characters wide.
                ' Example: "12 Oak" has six characters, so it is upper-cased and padded to "12
                ' OAKX", and the space then becomes X, giving "12XOAKX".
                Dim mAddress1Match As String = sMatchcode.ToString.Substring(11, 7)
                Dim mAddress1Matchcode As String
                mAddress1Matchcode = mAddress1.ToUpper
                If mAddress1.Length < 7 Then
                    Dim mPlaceholderX As String = New String("X"c, 7 - mAddress1.Length)
                    mAddress1Matchcode += mPlaceholderX
                Else
                    mAddress1Matchcode = mAddress1Matchcode.Substring(0, 7).ToUpper
                End If
                mAddress1Matchcode = mAddress1Matchcode.Replace(CChar(" "), CChar("X"))
                sMatchcode.Replace(mAddress1Match, mAddress1Matchcode, 11, 7)
                Matchcode = sMatchcode.ToString
                PropertyHasChanged("Address1")
            End If
        End Set
    End Property

    Public Property Address2() As String
        Get
            CanReadProperty("Address2", True)
            Return mAddress2
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("Address2", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mAddress2.Equals(Value) Then
                Select Case mCasing
                    Case CasingType.LowerCase
                        mAddress2 = Value.ToLower
                    Case CasingType.ProperCase
                        mAddress2 = StrConv(Value, VbStrConv.ProperCase)
                    Case CasingType.UpperCase
                        mAddress2 = Value.ToUpper
                    Case CasingType.None
                        mAddress2 = Value
                End Select
                ' Address2 and City are re-cased but are not part of the match code; FullAddress
                ' reads them.
                PropertyHasChanged("Address2")
            End If
        End Set
    End Property

    Public Property City() As String
        Get
            CanReadProperty("City", True)
            Return mCity
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("City", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mCity.Equals(Value) Then
                Select Case mCasing
                    Case CasingType.LowerCase
                        mCity = Value.ToLower
                    Case CasingType.ProperCase
                        mCity = StrConv(Value, VbStrConv.ProperCase)
                    Case CasingType.UpperCase
                        mCity = Value.ToUpper
                    Case CasingType.None
                        mCity = Value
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
        Set(ByVal Value As String)
            CanWriteProperty("State", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mState.Equals(Value) Then
                ' State ignores Casing and is always stored upper-case. The Equals check compares
                ' against the raw value, so assigning "ca" over a stored "CA" still raises
                ' PropertyHasChanged.
                mState = Value.ToUpper
                PropertyHasChanged("State")
            End If
        End Set
    End Property

    Public Property Zipcode() As String
        Get
            CanReadProperty("Zipcode", True)
            Return mZipcode
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("Zipcode", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mZipcode.Equals(Value) Then
                mZipcode = Value
                ' Positions 0-4 take the first five characters of the zip code as typed, so
                ' anything after the fifth character does not reach the match code. A zip code
                ' shorter than five characters is padded with X.
                Dim mZipcodeMatchcode As String = sMatchcode.ToString.Substring(0, 5)
                Dim mZipcodeCode As String
                mZipcodeCode = mZipcode.PadRight(5, "X"c).Substring(0, 5)
                sMatchcode.Replace(mZipcodeMatchcode, mZipcodeCode, 0, 5)
                Matchcode = sMatchcode.ToString
                PropertyHasChanged("Zipcode")
            End If
        End Set
    End Property

    Public Property XStreet() As String
        Get
            CanReadProperty("XStreet", True)
            Return mXStreet
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("XStreet", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mXStreet.Equals(Value) Then
                Select Case mCasing
                    Case CasingType.LowerCase
                        mXStreet = Value.ToLower
                    Case CasingType.ProperCase
                        mXStreet = StrConv(Value, VbStrConv.ProperCase)
                    Case CasingType.UpperCase
                        mXStreet = Value.ToUpper
                    Case CasingType.None
                        mXStreet = Value
                End Select
                PropertyHasChanged("XStreet")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Public setter so the other setters can route through it. A value written here directly is
    ''' replaced the next time any contributing property changes, because those setters rebuild it
    ''' from sMatchcode rather than from this field.
    ''' </summary>
    Public Property Matchcode() As String
        Get
            CanReadProperty("Matchcode", True)
            Return mMatchcode
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("Matchcode", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mMatchcode.Equals(Value) Then
                mMatchcode = Value
                PropertyHasChanged("Matchcode")
            End If
        End Set
    End Property

    Public Property Permit() As String
        Get
            CanReadProperty("Permit", True)
            Return mPermit
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("Permit", True)
            If (Value Is Nothing) Then Value = String.Empty
            ' Permit is re-cased like the names; its only rule is a 20-character limit.
            If Not mPermit.Equals(Value) Then
                Select Case mCasing
                    Case CasingType.LowerCase
                        mPermit = Value.ToLower
                    Case CasingType.ProperCase
                        mPermit = StrConv(Value, VbStrConv.ProperCase)
                    Case CasingType.UpperCase
                        mPermit = Value.ToUpper
                    Case CasingType.None
                        mPermit = Value
                End Select
                PropertyHasChanged("Permit")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ExpireDate and ExpireDateString both read and write mExpireDate.Text. They differ only in
    ''' the names given to the permission checks and PropertyHasChanged, and in ExpireDateString
    ''' turning Nothing into an empty string first. Parsing the text is left to SmartDate.
    ''' </summary>
    Public Property ExpireDate() As String
        Get
            CanReadProperty("ExpireDate", True)
            Return mExpireDate.Text
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("ExpireDate", True)
            If Not mExpireDate.Equals(Value) Then
                mExpireDate.Text = Value
                PropertyHasChanged("ExpireDate")
            End If
        End Set
    End Property

    Public Property ExpireDateString() As String
        Get
            CanReadProperty("ExpireDateString", True)
            Return mExpireDate.Text
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("ExpireDateString", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mExpireDate.Equals(Value) Then
                mExpireDate.Text = Value
                PropertyHasChanged("ExpireDateString")
            End If
        End Set
    End Property

    Public Property StudentTypeID() As Integer
        Get
            CanReadProperty("StudentTypeID", True)
            Return mStudentTypeID
        End Get
        Set(ByVal Value As Integer)
            CanWriteProperty("StudentTypeID", True)
            If Not mStudentTypeID = Value Then
                mStudentTypeID = Value
                PropertyHasChanged("StudentTypeID")
            End If
        End Set
    End Property

    Public Property EyeGlasses() As Boolean
        Get
            CanReadProperty("EyeGlasses", True)
            Return mEyeGlasses
        End Get
        Set(ByVal Value As Boolean)
            CanWriteProperty("EyeGlasses", True)
            If Not mEyeGlasses = Value Then
                mEyeGlasses = Value
                PropertyHasChanged("EyeGlasses")
            End If
        End Set
    End Property

    ''' <summary>
    ''' DOB exposes the SmartDate as a DateTime, while DOBString exposes the same field as text.
    ''' Setting either one changes mDOB, but each raises PropertyHasChanged only under its own name.
    ''' </summary>
    Public Property DOB() As DateTime
        Get
            CanReadProperty("DOB", True)
            Return mDOB.Date
        End Get
        Set(ByVal Value As DateTime)
            CanWriteProperty("DOB", True)
            If Not mDOB.Equals(Value) Then
                mDOB.Date = Value
                PropertyHasChanged("DOB")
            End If
        End Set
    End Property

    Public Property DOBString() As String
        Get
            CanReadProperty("DOBString", True)
            Return mDOB.Text
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("DOBString", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mDOB.Equals(Value) Then
                mDOB.Text = Value
                PropertyHasChanged("DOBString")
            End If
        End Set
    End Property

    Public Property StudentSource() As String
        Get
            CanReadProperty("StudentSource", True)
            Return mStudentSource
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("StudentSource", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mStudentSource.Equals(Value) Then
                Select Case mCasing
                    Case CasingType.LowerCase
                        mStudentSource = Value.ToLower
                    Case CasingType.ProperCase
                        mStudentSource = StrConv(Value, VbStrConv.ProperCase)
                    Case CasingType.UpperCase
                        mStudentSource = Value.ToUpper
                    Case CasingType.None
                        mStudentSource = Value
                End Select
                PropertyHasChanged("StudentSource")
            End If
        End Set
    End Property

    Public Property Email() As String
        Get
            CanReadProperty("Email", True)
            Return mEmail
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("Email", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mEmail.Equals(Value) Then
                mEmail = Value
                PropertyHasChanged("Email")
            End If
        End Set
    End Property

    Public Property Notes() As String
        Get
            CanReadProperty("Notes", True)
            Return mNotes
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("Notes", True)
            If (Value Is Nothing) Then Value = String.Empty
            If Not mNotes.Equals(Value) Then
                mNotes = Value
                PropertyHasChanged("Notes")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Builds a multi-line address from the stored fields. For a new object whose mFullAddress is
    ''' empty, as DataPortal_Create leaves it, it returns Nothing, because VB's = treats an empty
    ''' string as equal to Nothing. Otherwise the result is Address1, then Address2 on its own line
    ''' when not empty, then "City, State Zip". Example: "1 Elm St", "", "Townville", "TX", "75001"
    ''' gives "1 Elm St", a line break, then "Townville, TX 75001".
    ''' </summary>
    Public ReadOnly Property FullAddress() As String
        Get
            Dim sFullAddress As String = Nothing
            If CanReadProperty("Address1", True) AndAlso _
                CanReadProperty("Address2", True) AndAlso _
                CanReadProperty("City", True) AndAlso _
                CanReadProperty("State", True) AndAlso _
                CanReadProperty("Zipcode", True) Then
                If IsNew And mFullAddress = Nothing Then
                    Return sFullAddress
                Else
                    sFullAddress += mAddress1
                End If
                If Not mAddress2 = Nothing Then
                    sFullAddress += vbCrLf + mAddress2
                End If
                sFullAddress += vbCrLf + mCity + ", " + mState + " " + mZipcode
                Return sFullAddress
            Else
                Throw New System.Security.SecurityException("Property read not allowed")
            End If
        End Get
    End Property

    ''' <summary>
    ''' Joins first, middle and last name with single spaces, skipping an empty middle or last name.
    ''' The first name is always included, so an empty first name with last name "Lee" gives " Lee".
    ''' Example: "Ann", "M", "Lee" gives "Ann M Lee".
    ''' </summary>
    Public ReadOnly Property FullName() As String
        Get
            Dim sPersonName As String = String.Empty
            If CanReadProperty("FirstName", True) AndAlso _
                CanReadProperty("MiddleName", True) AndAlso _
                CanReadProperty("LastName", True) Then
                sPersonName += mFirstName
                If Not mMiddleName = Nothing Then
                    sPersonName += " " + mMiddleName
                End If
                If Not mLastName = Nothing Then
                    sPersonName += " " + mLastName
                End If
                Return sPersonName
            Else
                Throw New System.Security.SecurityException("Property read not allowed")
            End If
        End Get
    End Property
#End Region

#Region ""
    ''' <summary>
    ''' Holds a CasingType value as an Integer. It has no permission checks and raises no change
    ''' notification, and neither DataPortal_Create nor FetchObject sets it, so it keeps its default
    ''' until a caller assigns it.
    ''' </summary>
    Private mCasing As Integer
    Public Property Casing() As Integer
        Get
            Return mCasing
        End Get
        Set(ByVal Value As Integer)
            mCasing = Value
        End Set
    End Property

    ''' <summary>
    ''' Both overrides return the BusinessBase result unchanged.
    ''' </summary>
    Public Overrides ReadOnly Property IsValid() As Boolean
        Get
            Return MyBase.IsValid
        End Get
    End Property

    Public Overrides ReadOnly Property IsDirty() As Boolean
        Get
            Return MyBase.IsDirty
        End Get
    End Property
#End Region

#Region "Validation Rules"

    ''' <summary>
    ''' CSLA uses this value as the object's identity in Equals and GetHashCode, so every unsaved
    ''' student reports zero here until it is inserted.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return mStudentID
    End Function

    Private Sub AddCustomRules()
    End Sub

#End Region

#Region ""

    ''' <summary>
    ''' Empty body; AddBusinessRules calls it after the common rules have been registered.
    ''' </summary>
    Private Sub AddSharedCustomRules()
    End Sub

#End Region

#Region "Validation Rules"
    ''' <summary>
    ''' Per-instance rule hook: AddCustomRules runs before the base implementation, but its body is
    ''' empty, so no instance rules are added here.
    ''' </summary>
    Protected Overrides Sub AddInstanceBusinessRules()
        AddCustomRules()
        MyBase.AddInstanceBusinessRules()
    End Sub

#End Region

#Region "Shared Common Business Rules"

    ' Shared methods provide the ability to customize validation rules based 
    ' on application specific needs that are not available at the framework level.
    ' These shared methods can be moved into the framework if generally desireable.

    Private Sub AddSharedCommonRules()

        ' Required-field rules cover Zipcode, LastName, FirstName, Address1 and HomePhone, the
        ' same five properties that build the match code; while any of them is empty the object
        ' reports IsValid as False.
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "Zipcode")
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "LastName")
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "FirstName")
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "Address1")
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "HomePhone")

        ' Length caps use CSLA's StringMaxLength, with the property name and the maximum carried
        ' in the args object.
        Dim firstNameRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("FirstName", 30)
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, firstNameRule)
    
        ' MiddleName is limited to a single character, so it can hold only an initial.
        Dim middleNameRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("MiddleName", 1)
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, middleNameRule)

        Dim lastNameRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("LastName", 30)
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, lastNameRule)

        Dim mPermitRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("Permit", 20)
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, mPermitRule)

        Dim sAddress1Rule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("Address1", 30)
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, sAddress1Rule)

        Dim sAddress2Rule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("Address2", 30)
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, sAddress2Rule)

        Dim cityRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("City", 30)
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, cityRule)

        ' Phone, state and zip limits depend on the English name of the culture that is current
        ' when this method runs. US and Canada get 10-character phones and a 2-character state.
        ' The United Kingdom and every other culture get 20 and 30, and only the fallback branch
        ' adds a 10-character Zipcode limit. The names are matched as fixed strings, so any other
        ' English culture takes the fallback.
        Select Case System.Globalization.CultureInfo.CurrentCulture.EnglishName
            Case "English (United States)", "English (Canada)"
                Dim mPhoneRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("HomePhone", 10)
                ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, mPhoneRule)

                Dim mWorkRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("WorkPhone", 10)
                ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, mWorkRule)

                Dim mCellRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("CellPhone", 10)
                ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, mCellRule)

                Dim mStateRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("State", 2)
                ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, mStateRule)

            Case "English (United Kingdom)"
                Dim mPhoneRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("HomePhone", 20)
                ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, mPhoneRule)

                Dim mWorkRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("WorkPhone", 20)
                ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, mWorkRule)

                Dim mCellRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("CellPhone", 20)
                ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, mCellRule)

                Dim mStateRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("State", 30)
                ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, mStateRule)
            Case Else
                Dim mPhoneRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("HomePhone", 20)
                ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, mPhoneRule)

                Dim mWorkRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("WorkPhone", 20)
                ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, mWorkRule)

                Dim mCellRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("CellPhone", 20)
                ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, mCellRule)

                Dim mStateRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("State", 30)
                ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, mStateRule)

                Dim mZipRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("Zipcode", 10)
                ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, mZipRule)

        End Select

        ' XStreet allows up to 50 characters in every culture.
        Dim xStreetRule As New Csla.Validation.CommonRules.MaxLengthRuleArgs("XStreet", 50)
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, xStreetRule)

        ' Registers the duplicate check on Matchcode. Each setter that builds the match code
        ' writes through the Matchcode property, so this rule runs again whenever any of them
        ' changes.
        ValidationRules.AddRule(Of Student)(AddressOf ExistOnDatabase(Of Student), "Matchcode")
    End Sub

    ''' <summary>
    ''' CSLA calls this to register type-level rules: the common rules go in first, then the custom
    ''' ones from an empty method, then the base rules.
    ''' </summary>
    Protected Overrides Sub AddBusinessRules()
        AddSharedCommonRules()
        AddSharedCustomRules()
        MyBase.AddBusinessRules()
    End Sub

#End Region

#Region "Authorization Rules"

    ''' <summary>
    ''' No per-property role rules are added, so the read and write checks fall back to CSLA's
    ''' defaults.
    ''' </summary>
    Protected Overrides Sub AddAuthorizationRules()
    End Sub

#End Region

#Region "Factory Methods"

    ''' <summary>
    ''' All four permission checks return True, so the factory methods and Save do not throw their
    ''' SecurityExceptions as written; these functions are the only places those callers consult.
    ''' </summary>
    Public Shared Function CanGetObject() As Boolean
        Return True
    End Function

    Public Shared Function CanAddObject() As Boolean
        Return True
    End Function

    Public Shared Function CanEditObject() As Boolean
        Return True
    End Function
    Public Shared Function CanDeleteObject() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' DataPortal.Create ends in DataPortal_Create below, which runs locally and prepares the match
    ''' code buffer.
    ''' </summary>
    Public Shared Function NewStudent() As Student
        If Not CanAddObject() Then
            Throw New System.Security.SecurityException( _
              "User not authorized to add a Student")
        End If
        Return DataPortal.Create(Of Student)()
    End Function

    ''' <summary>
    ''' Passes a Criteria holding the ID; DataPortal_Fetch opens the connection, and FetchObject
    ''' throws a DataException when no row matches.
    ''' </summary>
    Public Shared Function GetStudent(ByVal studentID As Integer) As Student
        If Not CanGetObject() Then
            Throw New System.Security.SecurityException( _
              "User not authorized to view a Student")
        End If
        Return DataPortal.Fetch(Of Student)(New Criteria(studentID))
    End Function

    ''' <summary>
    ''' Deletes by ID without loading the object first; the data portal routes the Criteria to
    ''' DataPortal_Delete.
    ''' </summary>
    Public Shared Sub DeleteStudent(ByVal studentID As Integer)
        If Not CanDeleteObject() Then
            Throw New System.Security.SecurityException( _
              "User not authorized to remove a Student")
        End If
        DataPortal.Delete(New Criteria(studentID))
    End Sub

    ''' <summary>
    ''' Each condition throws only when its own permission is missing, so an object that passes one
    ''' check falls through to the next. Saving a deleted object therefore also requires edit
    ''' permission, and saving a new one requires both add and edit permission.
    ''' </summary>
    Public Overrides Function Save() As Student
        If Me.IsDeleted AndAlso Not CanDeleteObject() Then
            Throw New System.Security.SecurityException( _
              "User not authorized to remove a Student")
        ElseIf Me.IsNew AndAlso Not CanAddObject() Then
            Throw New System.Security.SecurityException( _
              "User not authorized to add a Student")
        ElseIf Not CanEditObject() Then
            Throw New System.Security.SecurityException( _
              "User not authorized to update a Student")
        End If
        Return MyBase.Save()
    End Function

#End Region

#Region "Constructor"

    ''' <summary>
    ''' RunLocal makes the data portal run this on the client without a server trip. The buffer gets
    ''' 24 X characters so that every setter finds its slot. mFullAddress is set empty so that
    ''' FullAddress returns Nothing. CheckRules then evaluates all rules, so the required fields
    ''' start broken and the duplicate query runs with the still-empty Matchcode.
    ''' </summary>
    <RunLocal()> _
    Protected Overrides Sub DataPortal_Create()
        mFullAddress = ""
        sMatchcode.Append("X"c, 24)
        ValidationRules.CheckRules()
    End Sub

#End Region

#Region "Data Access"

#Region "Fetch"

    ''' <summary>
    ''' Opens its own connection for the fetch and closes it when the Using block ends; ExecuteFetch
    ''' and FetchObject do the work on that open connection.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)

        Using cn As New SqlServerCe.SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ExecuteFetch(cn, criteria)
        End Using
    End Sub

    ''' <summary>
    ''' Reads one row by StudentID with a parameterised query, then rechecks every rule so the
    ''' broken-rule state matches the loaded values.
    ''' </summary>
    Private Sub ExecuteFetch(ByVal cn As SqlServerCe.SqlCeConnection, ByVal criteria As Criteria)
        Using cm As SqlServerCe.SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            cm.CommandText = "Select StudentID, StudentTypeID, Matchcode, FirstName, MiddleName, LastName, DOB, Eyeglasses, HomePhone, " & _
                "WorkPhone, CellPhone, Permit, ExpireDate, Address1, Address2, City, State, Zipcode, xStreet, StudentSource, Email, Notes " & _
                "From Students Where StudentID=@StudentID"
            cm.Parameters.AddWithValue("@StudentID", criteria.ID)
            ' SafeDataReader returns defaults such as an empty string for database nulls, so the
            ' string fields never become Nothing after a fetch.
            Using dr As New SafeDataReader(cm.ExecuteReader)
                FetchObject(dr)
                ValidationRules.CheckRules()
            End Using
        End Using
    End Sub

    Private Sub FetchObject(ByVal dr As SafeDataReader)
        ' Read returning False means no row has that ID, which is reported as a DataException.
        If Not dr.Read() Then
            Throw New DataException("Student not found")
        End If
        mStudentID = dr.GetInt32("StudentID")
        mMatchcode = dr.GetString("Matchcode")
        ' sMatchcode is empty for a fetched object because DataPortal_Create does not run, so
        ' inserting at position 0 makes the buffer equal to the stored match code. Later setters
        ' overwrite its slots in place.
        sMatchcode.Insert(0, mMatchcode)
        mFirstName = dr.GetString("FirstName")
        mMiddleName = dr.GetString("MiddleName")
        mLastName = dr.GetString("LastName")
        mStudentTypeID = dr.GetInt32("StudentTypeID")
        mEyeGlasses = dr.GetBoolean("EyeGlasses")
        ' The EmptyIsMin setting of the existing SmartDate field is passed on, so the loaded date
        ' keeps the same empty-value convention.
        mDOB = dr.GetSmartDate("DOB", mDOB.EmptyIsMin)
        mHomePhone = dr.GetString("HomePhone")
        mWorkPhone = dr.GetString("WorkPhone")
        mCellPhone = dr.GetString("CellPhone")
        mPermit = dr.GetString("Permit")
        mExpireDate = dr.GetSmartDate("ExpireDate", mExpireDate.EmptyIsMin)
        mAddress1 = dr.GetString("Address1")
        mAddress2 = dr.GetString("Address2")
        mCity = dr.GetString("City")
        mState = dr.GetString("State")
        mZipcode = dr.GetString("Zipcode")
        mXStreet = dr.GetString("xStreet")
        mStudentSource = dr.GetString("StudentSource")
        mEmail = dr.GetString("Email")
        mNotes = dr.GetString("Notes")
        ' MarkOld clears the new and dirty flags, so FullAddress builds an address and
        ' ExistOnDatabase skips the duplicate query for this object.
        MarkOld()
    End Sub

#End Region

#Region "Insert"


    ''' <summary>
    ''' TransactionScope makes the data portal wrap the insert in a System.Transactions transaction.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Insert()

        Using cn As New SqlServerCe.SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()

            Using cm As SqlServerCe.SqlCeCommand = cn.CreateCommand
                Dim mInsertStudent As String = String.Empty
                cm.CommandType = CommandType.Text

                ' The column list and the VALUES list pair by position. The parameters below are
                ' added in a different order but are matched to the placeholders by name.
                ' StudentID is left out because the table generates it, and EntryDate is stamped
                ' with the local time of the insert.
                mInsertStudent = "INSERT INTO [Students] (" + _
                                "StudentTypeID, " + _
                                "Matchcode, " + _
                                "FirstName, " + _
                                "MiddleName, " + _
                                "LastName, " + _
                                "DOB, " + _
                                "EyeGlasses, " + _
                                "HomePhone, " + _
                                "WorkPhone, " + _
                                "CellPhone, " + _
                                "Permit, " + _
                                "ExpireDate, " + _
                                "Address1, " + _
                                "Address2, " + _
                                "City, " + _
                                "State, " + _
                                "Zipcode, " + _
                                "xStreet, " + _
                                "StudentSource, " + _
                                "Email, " + _
                                "Notes, " + _
                                "EntryDate" + _
                                ")" + _
                                "VALUES(" + _
                                "@StudentTypeID," + _
                                "@Matchcode," + _
                                "@FirstName," + _
                                "@MiddleName," + _
                                "@LastName," + _
                                "@DOB," + _
                                "@EyeGlasses," + _
                                "@HomePhone," + _
                                "@WorkPhone," + _
                                "@CellPhone," + _
                                "@Permit," + _
                                "@ExpireDate," + _
                                "@Address1," + _
                                "@Address2," + _
                                "@City," + _
                                "@State," + _
                                "@Zipcode," + _
                                "@xStreet," + _
                                "@StudentSource," + _
                                "@Email," + _
                                "@Notes," + _
                                "@EntryDate" + _
                                ")"
                cm.CommandText = mInsertStudent
                ' mStudentID Is an Identity field in the TABLE

                cm.Parameters.AddWithValue("@LastName", mLastName)
                cm.Parameters.AddWithValue("@MiddleName", mMiddleName)
                cm.Parameters.AddWithValue("@FirstName", mFirstName)
                cm.Parameters.AddWithValue("@StudentTypeID", mStudentTypeID)
                cm.Parameters.AddWithValue("@EyeGlasses", mEyeGlasses)
                cm.Parameters.AddWithValue("@DOB", mDOB.DBValue)
                cm.Parameters.AddWithValue("@HomePhone", mHomePhone)
                cm.Parameters.AddWithValue("@WorkPhone", mWorkPhone)
                cm.Parameters.AddWithValue("@CellPhone", mCellPhone)
                cm.Parameters.AddWithValue("@Permit", mPermit)
                cm.Parameters.AddWithValue("@ExpireDate", mExpireDate.DBValue)
                cm.Parameters.AddWithValue("@Address1", mAddress1)
                cm.Parameters.AddWithValue("@Address2", mAddress2)
                cm.Parameters.AddWithValue("@City", mCity)
                cm.Parameters.AddWithValue("@State", mState)
                cm.Parameters.AddWithValue("@Zipcode", mZipcode)
                cm.Parameters.AddWithValue("@xStreet", mXStreet)
                cm.Parameters.AddWithValue("@Matchcode", mMatchcode)
                cm.Parameters.AddWithValue("@StudentSource", mStudentSource)
                cm.Parameters.AddWithValue("@Email", mEmail)
                cm.Parameters.AddWithValue("@Notes", mNotes)
                cm.Parameters.AddWithValue("@EntryDate", DateTime.Now)
                cm.ExecuteNonQuery()

                Using iCmd As New SqlServerCe.SqlCeCommand
                    iCmd.Connection = cn
                    iCmd.CommandType = System.Data.CommandType.Text
                    ' @@IDENTITY on the same open connection returns the identity value generated
                    ' by the insert just executed, which becomes mStudentID. It has to run before
                    ' the connection closes.
                    iCmd.CommandText = "Select @@IDENTITY"
                    Dim oIdentity As Object = iCmd.ExecuteScalar()
                    mStudentID = CInt(oIdentity)
                End Using
            End Using
        End Using
    End Sub

#End Region

#Region "Update"

    ''' <summary>
    ''' The UPDATE runs only when the base object is dirty, so saving an unchanged fetched student
    ''' opens the connection but writes nothing. Every column is rewritten and ChangeDate gets the
    ''' current local time. The row is chosen through the StudentID property, so the value passes
    ''' its read check.
    ''' </summary>
    Protected Overrides Sub DataPortal_Update()
        Using cn As New SqlServerCe.SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()

            If MyBase.IsDirty Then
                Using cm As SqlServerCe.SqlCeCommand = cn.CreateCommand
                    Dim mUpdateStudent As String = String.Empty

                    mUpdateStudent = "Update Students set " + _
                                     "StudentTypeID=@StudentTypeID," + _
                                     "Matchcode=@Matchcode," + _
                                     "FirstName=@FirstName," + _
                                     "MiddleName=@MiddleName," + _
                                     "LastName=@LastName," + _
                                     "DOB=@DOB," + _
                                     "EyeGlasses=@EyeGlasses," + _
                                     "HomePhone=@HomePhone," + _
                                     "WorkPhone=@WorkPhone," + _
                                     "CellPhone=@CellPhone," + _
                                     "Permit=@Permit," + _
                                     "ExpireDate=@ExpireDate," + _
                                     "Address1=@Address1," + _
                                     "Address2=@Address2," + _
                                     "City=@City," + _
                                     "State=@State," + _
                                     "Zipcode=@Zipcode," + _
                                     "xStreet=@xStreet," + _
                                     "StudentSource=@StudentSource," + _
                                     "Email=@Email," + _
                                     "Notes=@Notes," + _
                                     "ChangeDate=@ChangeDate " + _
                                     "Where StudentID=@StudentID"
                    cm.CommandType = CommandType.Text
                    cm.CommandText = mUpdateStudent

                    cm.Parameters.AddWithValue("@StudentTypeID", mStudentTypeID)
                    cm.Parameters.AddWithValue("@Matchcode", mMatchcode)
                    cm.Parameters.AddWithValue("@FirstName", mFirstName)
                    cm.Parameters.AddWithValue("@MiddleName", mMiddleName)
                    cm.Parameters.AddWithValue("@LastName", mLastName)
                    cm.Parameters.AddWithValue("@DOB", mDOB.DBValue)
                    cm.Parameters.AddWithValue("@EyeGlasses", mEyeGlasses)
                    cm.Parameters.AddWithValue("@HomePhone", mHomePhone)
                    cm.Parameters.AddWithValue("@WorkPhone", mWorkPhone)
                    cm.Parameters.AddWithValue("@CellPhone", mCellPhone)
                    cm.Parameters.AddWithValue("@Permit", mPermit)
                    cm.Parameters.AddWithValue("@ExpireDate", mExpireDate.DBValue)
                    cm.Parameters.AddWithValue("@Address1", mAddress1)
                    cm.Parameters.AddWithValue("@Address2", mAddress2)
                    cm.Parameters.AddWithValue("@City", mCity)
                    cm.Parameters.AddWithValue("@State", mState)
                    cm.Parameters.AddWithValue("@Zipcode", mZipcode)
                    cm.Parameters.AddWithValue("@xStreet", mXStreet)
                    cm.Parameters.AddWithValue("@StudentSource", mStudentSource)
                    cm.Parameters.AddWithValue("@Email", mEmail)
                    cm.Parameters.AddWithValue("@Notes", mNotes)
                    cm.Parameters.AddWithValue("@ChangeDate", DateTime.Now)
                    cm.Parameters.AddWithValue("@StudentID", StudentID)

                    cm.ExecuteNonQuery()
                End Using
            End If
        End Using
    End Sub

#End Region

#Region "Self Delete"

    ''' <summary>
    ''' Deleting the loaded object reuses the ID-based delete with the current mStudentID.
    ''' </summary>
    Protected Overrides Sub DataPortal_DeleteSelf()
        DataPortal_Delete(New Criteria(mStudentID))
    End Sub

#End Region

#Region "Delete"

    Private Sub DataPortal_Delete(ByVal criteria As Criteria)
        Using cn As New SqlServerCe.SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ExecuteDelete(cn, criteria)
        End Using
    End Sub

    ''' <summary>
    ''' Removes the Students row by ID; if no row matches, ExecuteNonQuery affects no rows and no
    ''' error is raised.
    ''' </summary>
    Private Sub ExecuteDelete(ByVal cn As SqlServerCe.SqlCeConnection, ByVal criteria As Criteria)
        Using cm As SqlServerCe.SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            cm.CommandText = "Delete from Students Where StudentID=@StudentID"
            cm.Parameters.AddWithValue("@StudentID", criteria.ID)
            cm.ExecuteNonQuery()
        End Using
    End Sub

#End Region

#End Region

#Region "Exists"

    ''' <summary>
    ''' Runs ExistsCommand through the data portal and returns its flag; the answer is read from the
    ''' command object that the portal hands back.
    ''' </summary>
    Public Shared Function Exists(ByVal mMatch As String) As Boolean
        Dim result As ExistsCommand = DataPortal.Execute(Of ExistsCommand)(New ExistsCommand(mMatch))
        Return result.Exists
    End Function

    ''' <summary>
    ''' Same pattern for courses: returns True when the Courses table has a row for this student ID.
    ''' </summary>
    Public Shared Function HasCourse(ByVal mStudentID As Integer) As Boolean
        Dim result As HasCourseCommand = DataPortal.Execute(Of HasCourseCommand)(New HasCourseCommand(mStudentID))
        Return result.HasCourse
    End Function

    ''' <summary>
    ''' Rule method for Matchcode. Only new objects are checked, so a fetched student always passes.
    ''' When a row with the same match code exists, the rule fails with the description "Duplicate
    ''' Record!" at error severity, and the object becomes invalid.
    ''' </summary>
    Private Shared Function ExistOnDatabase(Of T As Student)(ByVal target As T, ByVal e As Csla.Validation.RuleArgs) As Boolean
        Dim mStudent As Student = target
        If mStudent.IsNew Then
            Dim bExists As Boolean = Exists(mStudent.Matchcode)
            If bExists Then
                e.Description = "Duplicate Record!"
                e.Severity = Csla.Validation.RuleSeverity.Error
                Return False
            End If
            Return True
        End If
        Return True
    End Function

#End Region

#Region "Criteria"

    ''' <summary>
    ''' Carries only the student ID from the factory methods to the data portal methods.
    ''' </summary>
    <Serializable()> _
    Private Class Criteria
        Public ID As Integer

        Public Sub New(ByVal criteriaID As Integer)
            ID = criteriaID
        End Sub
    End Class

#End Region

#Region "Exists Command"

    ''' <summary>
    ''' Command object run by Student.Exists: it carries the match code to DataPortal_Execute and
    ''' returns the result in mExists.
    ''' </summary>
    <Serializable()> _
    Private Class ExistsCommand
        Inherits CommandBase
        Private mMatchcode As String = String.Empty
        Private mExists As Boolean

        Public ReadOnly Property Exists() As Boolean
            Get
                Return mExists
            End Get
        End Property

        Public Sub New(ByVal mMatch As String)
            mMatchcode = mMatch
        End Sub

        Protected Overrides Sub DataPortal_Execute()

            Using cn As New SqlServerCe.SqlCeConnection(Database.SolroViaDBConnection)
                cn.Open()

                Using cm As SqlServerCe.SqlCeCommand = cn.CreateCommand
                    cm.CommandType = CommandType.Text
                    cm.CommandText = "SELECT StudentID FROM Students WHERE MatchCode=@MatchCode"
                    cm.Parameters.AddWithValue("@MatchCode", mMatchcode)
                    ' ExecuteScalar returns the first column of the first row, or Nothing when no
                    ' row matches; CInt turns Nothing into 0, so a missing match code gives False.
                    Dim iStudentID As Integer = CInt(cm.ExecuteScalar)
                    mExists = iStudentID > 0
                End Using
            End Using
        End Sub

    End Class

#End Region

#Region "Has Course Command"

    ''' <summary>
    ''' Command object run by Student.HasCourse, following the same pattern as ExistsCommand but
    ''' against the Courses table.
    ''' </summary>
    <Serializable()> _
    Private Class HasCourseCommand
        Inherits CommandBase

        Private mStudentID As Integer = 0
        Private mHasCourse As Boolean

        Public ReadOnly Property HasCourse() As Boolean
            Get
                Return mHasCourse
            End Get
        End Property

        Public Sub New(ByVal StudentID As Integer)
            mStudentID = StudentID
        End Sub

        Protected Overrides Sub DataPortal_Execute()

            Using cn As New SqlServerCe.SqlCeConnection(Database.SolroViaDBConnection)
                cn.Open()

                Using cm As SqlServerCe.SqlCeCommand = cn.CreateCommand
                    cm.CommandType = CommandType.Text
                    cm.CommandText = "SELECT CourseID FROM Courses WHERE StudentID=@StudentID"
                    cm.Parameters.AddWithValue("@StudentID", mStudentID)
                    ' With no course row, ExecuteScalar returns Nothing, CInt gives 0 and
                    ' HasCourse is False; any positive CourseID gives True.
                    Dim iCourseID As Integer = CInt(cm.ExecuteScalar)
                    mHasCourse = iCourseID > 0
                End Using
            End Using
        End Sub

    End Class

#End Region

End Class
