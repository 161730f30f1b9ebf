' Holds one traffic-school enrollment record as a CSLA editable business object and moves it to
' and from the TrafficSchool table of a SQL Server Compact database. Callers get instances only
' through the shared factory methods, which go through the data portal to DataPortal_Create or
' DataPortal_Fetch. Edits then flow through property setters that apply casing, mark the object
' dirty and rerun validation rules. Save dispatches to the insert, update or delete routine
' according to IsNew and IsDeleted. The private m-prefixed fields are the single state shared by
' properties, rules and data access, and dates live in SmartDate fields exposed both as Date and
' as text. Casing is applied only when a value is assigned, so it must be set before names and
' addresses are entered.
Imports System.Data.SqlServerCe
Imports Tags
Imports Csla
Imports Csla.Data
Imports Csla.Validation

''' <summary>
''' Serializable so the data portal can copy the whole object between client and server.
''' BusinessBase(Of TrafficSchool) supplies dirty tracking, broken-rule tracking, the IsNew and
''' IsDeleted flags, and the Save pipeline that the data access routines below plug into.
''' </summary>
<Serializable()> Public Class TrafficSchool
    Inherits BusinessBase(Of TrafficSchool)


#Region "Business Procedures"

    'Declaration Procedures
    Private mTrafficSchoolID As Integer
    ''' <summary>
    ''' Integer ids exposed as Instructor and Receptionist. They stay 0 until assigned, and an
    ''' insert or update writes whatever they hold, including 0, straight into the InstructorID and
    ''' ReceptionistID columns.
    ''' </summary>
    Private mInstructorID As Integer
    Private mReceptionistID As Integer
    ''' <summary>
    ''' String fields start as String.Empty, and every setter maps Nothing to empty, so the Equals
    ''' calls made on these fields in the setters never run on a null reference. The StringRequired
    ''' rules also always see text rather than Nothing.
    ''' </summary>
    Private mFirstName As String = String.Empty
    Private mMiddleName As String = String.Empty
    Private mLastName As String = String.Empty
    Private mHomePhone As String = String.Empty
    Private mWorkPhone As String = String.Empty
    Private mCellPhone As String = String.Empty
    Private mEmail As String = String.Empty
    Private mAddress1 As String = String.Empty
    Private mAddress2 As String = String.Empty
    Private mCity As String = String.Empty
    Private mState As String = String.Empty
    Private mZipcode As String = String.Empty
    Private mXStreet As String = String.Empty
    Private mPermitNumber As String = String.Empty
    ''' <summary>
    ''' SmartDate fields can hold a blank date. Their DBValue writes DBNull for a blank date instead
    ''' of a DateTime value, and the text and Date properties below are two views over the same
    ''' field.
    ''' </summary>
    Private mExpirationDate As SmartDate
    Private mFirstClassDate As Csla.SmartDate
    Private mSecondClassDate As Csla.SmartDate
    Private mBeginTime As Csla.SmartDate
    Private mEndTime As Csla.SmartDate
    Private mDriverLicense As String = String.Empty
    Private mCertificateNumber As String = String.Empty 'TraffciSchool Certificate number '
    Private mCaseNumber As String = String.Empty
    Private mDateIssued As Csla.SmartDate
    Private mDOB As Csla.SmartDate
    ''' <summary>
    ''' Money is kept at full precision here; only the FeeAmount and PaidAmount getters round it to
    ''' two decimals, and inserts and updates write these unrounded fields.
    ''' </summary>
    Private mFeeAmount As Decimal
    Private mPaidAmount As Decimal
    Private mDocketCaseNumber As String = String.Empty
    Private mCourt As String = String.Empty
    Private mTestScore As String = String.Empty
    Private mHoursCompleted As String = String.Empty
    Private mComment As String = String.Empty


#End Region


#Region "Tagging"

    '************************************************
    'Tags for New and Current Objects
    '************************************************
    Public ReadOnly Property TrafficSchoolID() As Integer
        Get
            ' The nameless overload of CanReadProperty takes the property name from the call stack
            ' and throws on denial. No setter exists, so the id changes only when a fetch loads it
            ' or an insert reads back the generated identity.
            CanReadProperty(True)
            Return mTrafficSchoolID
        End Get
    End Property

    Public Property Instructor() As Integer
        Get
            ' Passing True makes a denied read raise a SecurityException instead of returning
            ' False. Every getter here relies on that and ignores the Boolean result.
            CanReadProperty("Instructor", True)
            Return mInstructorID
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("Instructor", True)
            ' Comparing first means assigning the id already held does not mark the object dirty
            ' or rerun rules.
            If Not mInstructorID.Equals(value) Then
                mInstructorID = value
                ' PropertyHasChanged marks the object dirty, checks the rules registered under
                ' this exact name and raises PropertyChanged. The string must therefore match the
                ' property name, not the field name.
                PropertyHasChanged("Instructor")
            End If
        End Set
    End Property

    Public Property Receptionist() As Integer
        Get
            CanReadProperty("Receptionist", True)
            Return (mReceptionistID)
        End Get
        Set(ByVal value As Integer)

            CanWriteProperty("Receptionist", True)
            If Not mReceptionistID.Equals(value) Then
                mReceptionistID = value
                PropertyHasChanged("Receptionist")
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
            ' Turning Nothing into empty keeps the field itself from ever becoming Nothing, which
            ' the Equals call on the next line would otherwise fail on the following time.
            If value Is Nothing Then value = String.Empty
            ' The comparison uses the raw input before casing. With Upper casing, assigning
            ' "smith" over a stored "SMITH" still counts as a change and marks the object dirty.
            If Not mLastName.Equals(value) Then
                ' mCasing decides the stored form. ProperCase through StrConv capitalizes the
                ' first letter of each word and lowers the rest, so "JOHN o'neil" is stored as
                ' "John O'neil".
                Select Case mCasing
                    Case ValueCasingTypes.None
                        mLastName = value
                    Case ValueCasingTypes.Lower
                        mLastName = value.ToLower
                    Case ValueCasingTypes.Upper
                        mLastName = value.ToUpper
                    Case ValueCasingTypes.Proper
                        mLastName = StrConv(value, VbStrConv.ProperCase)
                End Select

                ' The notification is raised only inside the If, so an unchanged assignment leaves
                ' IsDirty and the broken-rule list as they were.
                PropertyHasChanged("LastName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Follows the same pattern as LastName: Nothing becomes empty, Casing is applied, and a change
    ''' is reported only when the raw value differs.
    ''' </summary>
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
                    Case ValueCasingTypes.None
                        mMiddleName = value
                    Case ValueCasingTypes.Lower
                        mMiddleName = value.ToLower
                    Case ValueCasingTypes.Upper
                        mMiddleName = value.ToUpper
                    Case ValueCasingTypes.Proper
                        mMiddleName = StrConv(value, VbStrConv.ProperCase)
                End Select
                PropertyHasChanged("MiddleName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' FirstName is a required field. The StringRequired rule keyed to "FirstName" is rechecked
    ''' each time this setter reports a change.
    ''' </summary>
    Public Property FirstName() As String
        Get
            CanReadProperty("FirstName", True)
            Return mFirstName
        End Get

        Set(ByVal value As String)
            CanWriteProperty("FirstName", True)
            If value Is Nothing Then value = String.Empty
            If Not mFirstName.Equals(value) Then
                Select Case mCasing
                    Case ValueCasingTypes.None
                        mFirstName = value
                    Case ValueCasingTypes.Lower
                        mFirstName = value.ToLower
                    Case ValueCasingTypes.Upper
                        mFirstName = value.ToUpper
                    Case ValueCasingTypes.Proper
                        mFirstName = StrConv(value, VbStrConv.ProperCase)
                End Select
                PropertyHasChanged("FirstName")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Uses the non-throwing CanReadProperty overloads and raises its own SecurityException when
    ''' either name is unreadable. The result is "Last, First": LastName "Ray" and FirstName "Ann"
    ''' give "Ray, Ann". The middle name is left out, and two empty names give ", ".
    ''' </summary>
    Public ReadOnly Property FullName() As String
        Get
            If CanReadProperty("FirstName") AndAlso _
               CanReadProperty("LastName") Then

                Return mLastName & ", " & mFirstName
            Else
                Throw New System.Security.SecurityException( _
                  "Property read not allowed")
            End If
        End Get
    End Property
    ''' <summary>
    ''' The phone, email, zipcode and case-number setters store text exactly as given, with no
    ''' casing and no format check. Only Nothing is mapped to empty.
    ''' </summary>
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

    Public Property WorkPhone() As String
        Get
            CanReadProperty("WorkPhone", True)
            Return mWorkPhone
        End Get

        Set(ByVal value As String)
            CanWriteProperty("WorkPhone", True)
            If value Is Nothing Then value = String.Empty
            If Not mWorkPhone.Equals(value) Then
                mWorkPhone = value
                PropertyHasChanged("WorkPhone")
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
    ''' Street lines follow the Casing setting like the name fields. Address1 is required, while
    ''' Address2 may stay empty.
    ''' </summary>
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
                    Case ValueCasingTypes.None
                        mAddress1 = value
                    Case ValueCasingTypes.Lower
                        mAddress1 = value.ToLower
                    Case ValueCasingTypes.Upper
                        mAddress1 = value.ToUpper
                    Case ValueCasingTypes.Proper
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
                    Case ValueCasingTypes.None
                        mAddress2 = value
                    Case ValueCasingTypes.Lower
                        mAddress2 = value.ToLower
                    Case ValueCasingTypes.Upper
                        mAddress2 = value.ToUpper
                    Case ValueCasingTypes.Proper
                        mAddress2 = StrConv(value, VbStrConv.ProperCase)
                End Select
                PropertyHasChanged("Address2")
            End If
        End Set
    End Property


    ''' <summary>
    ''' City honours Casing and is required by the common rules.
    ''' </summary>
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
                    Case ValueCasingTypes.None
                        mCity = value
                    Case ValueCasingTypes.Lower
                        mCity = value.ToLower
                    Case ValueCasingTypes.Upper
                        mCity = value.ToUpper
                    Case ValueCasingTypes.Proper
                        mCity = StrConv(value, VbStrConv.ProperCase)
                End Select
                PropertyHasChanged("City")
            End If
        End Set
    End Property

    ''' <summary>
    ''' State is always upper-cased whatever Casing says, so "ny" is stored as "NY". The comparison
    ''' is still against the raw input.
    ''' </summary>
    Public Property State() As String
        Get
            CanReadProperty("State", True)
            Return mState
        End Get

        Set(ByVal value As String)
            CanWriteProperty("State", True)
            If value Is Nothing Then value = String.Empty
            If Not mState.Equals(value) Then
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
                mZipcode = value
                PropertyHasChanged("Zipcode")
            End If
        End Set
    End Property

    'Class and Test Dates
    Public Property FirstClassDate() As Date
        Get
            ' The read goes through the text form and CDate. An empty SmartDate has empty Text,
            ' which CDate cannot convert, so read FirstClassDateString when the date may be blank.
            CanReadProperty("FirstClassDate", True)
            Return CDate(mFirstClassDate.Text)
        End Get
        Set(ByVal value As Date)
            CanWriteProperty("FirstClassDate", True)
            ' SmartDate.Equals accepts a Date, so reassigning the stored date is not reported as a
            ' change.
            If Not mFirstClassDate.Equals(value) Then
                ' Setting Date on the field updates the structure held in mFirstClassDate
                ' directly. FirstClassDateString reflects the new value at once.
                mFirstClassDate.Date = value
                PropertyHasChanged("FirstClassDate")
            End If
        End Set
    End Property

    Public Property SecondClassDate() As Date
        Get
            CanReadProperty("SecondClassDate", True)
            Return CDate(mSecondClassDate.Text)
        End Get
        Set(ByVal value As Date)
            CanWriteProperty("SecondClassDate", True)
            If Not mSecondClassDate.Equals(value) Then
                mSecondClassDate.Date = value
                PropertyHasChanged("SecondClassDate")
            End If
        End Set
    End Property


    ''' <summary>
    ''' This is the text view of the same field as FirstClassDate, so binding either one edits
    ''' mFirstClassDate. Changes are reported under FirstClassDateString, and the dependant-property
    ''' rule maps them back to FirstClassDate's validation.
    ''' </summary>
    Public Property FirstClassDateString() As String
        Get
            CanReadProperty("FirstClassDateString", True)
            Return mFirstClassDate.Text
        End Get

        Set(ByVal value As String)
            CanWriteProperty("FirstClassDateString", True)
            If value Is Nothing Then value = String.Empty
            If Not mFirstClassDate.Equals(value) Then
                ' Assigning text parses it into the SmartDate, and assigning empty text makes the
                ' date blank.
                mFirstClassDate.Text = value
                PropertyHasChanged("FirstClassDateString")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text view of mSecondClassDate. No validation rule is registered for SecondClassDate, so it
    ''' may stay blank.
    ''' </summary>
    Public Property SecondClassDateString() As String
        Get
            CanReadProperty("SecondClassDateString", True)
            Return mSecondClassDate.Text
        End Get

        Set(ByVal value As String)
            CanWriteProperty("SecondClassDateString", True)
            If value Is Nothing Then value = String.Empty
            If Not mSecondClassDate.Equals(value) Then
                mSecondClassDate.Text = value
                PropertyHasChanged("SecondClassDateString")
            End If
        End Set
    End Property

    Public Property BeginTime() As Date
        Get
            CanReadProperty("BeginTime", True)
            ' Returns the SmartDate's Date directly rather than going through text. A blank time
            ' therefore does not fail here; it yields whatever Date an empty SmartDate reports.
            Return mBeginTime.Date
        End Get

        Set(ByVal value As Date)
            CanWriteProperty("BeginTime", True)
            If Not mBeginTime.Equals(value) Then
                mBeginTime.Date = value
                PropertyHasChanged("BeginTime")
            End If
        End Set
    End Property

    Public Property BeginTimeString() As String
        Get
            CanReadProperty("BeginTimeString", True)
            ' Converts the stored text back to a date and formats only the time part in the
            ' current culture's short-time pattern. A stored value of 2:30 PM on some day reads
            ' back as just the time.
            Return FormatDateTime(mBeginTime.Text, DateFormat.ShortTime)
        End Get

        Set(ByVal value As String)
            CanWriteProperty("BeginTimeString", True)
            If value Is Nothing Then value = String.Empty
            ' The incoming text is compared against the SmartDate before assigning, so reentering
            ' the same time text does not dirty the object.
            If Not mBeginTime.Equals(value) Then
                mBeginTime.Text = value
                PropertyHasChanged("BeginTimeString")
            End If
        End Set
    End Property


    Public Property EndTime() As Date
        Get
            CanReadProperty("EndTime", True)
            ' Like BeginTime, this reads Date directly, so a blank end time does not throw here.
            Return mEndTime.Date
        End Get

        Set(ByVal value As Date)
            CanWriteProperty("EndTime", True)
            If Not mEndTime.Equals(value) Then
                mEndTime.Date = value
                PropertyHasChanged("EndTime")
            End If
        End Set
    End Property


    Public Property EndTimeString() As String
        Get
            CanReadProperty("EndTimeString", True)
            ' Shows only the short-time part of the end time, in the same way as BeginTimeString.
            Return FormatDateTime(mEndTime.Text, DateFormat.ShortTime)
        End Get

        Set(ByVal value As String)
            CanWriteProperty("EndTimeString", True)
            If value Is Nothing Then value = String.Empty
            If Not mEndTime.Equals(value) Then
                mEndTime.Text = value
                PropertyHasChanged("EndTimeString")
            End If
        End Set
    End Property

    Public Property DateIssued() As Date
        Get
            CanReadProperty("DateIssued", True)
            ' Like FirstClassDate, this goes through CDate of the text and needs a date to be set.
            ' DateIssuedString is the blank-tolerant view.
            Return CDate(mDateIssued.Text)
        End Get
        Set(ByVal value As Date)
            CanWriteProperty("DateIssued", True)
            If Not mDateIssued.Equals(value) Then
                mDateIssued.Date = value
                PropertyHasChanged("DateIssued")
            End If
        End Set
    End Property

    Public Property DateIssuedString() As String
        Get
            CanReadProperty("DateIssuedString", True)
            Return mDateIssued.Text
        End Get

        Set(ByVal value As String)
            CanWriteProperty("DateIssuedString", True)
            If value Is Nothing Then value = String.Empty
            If Not mDateIssued.Equals(value) Then
                mDateIssued.Text = value
                PropertyHasChanged("DateIssuedString")
            End If
        End Set
    End Property

    'DOB
    Public Property DOB() As Date
        Get
            CanReadProperty("DOB", True)
            ' The DOB read needs a non-blank date. New records cannot pass validation with a blank
            ' DOB, but a blank DOB loaded from the database is not rejected by the rules.
            Return CDate(mDOB.Text)
        End Get
        Set(ByVal value As Date)
            CanWriteProperty("DOB", True)
            If Not mDOB.Equals(value) Then
                mDOB.Date = value
                PropertyHasChanged("DOB")
            End If
        End Set
    End Property

    Public Property DOBString() As String
        Get
            CanReadProperty("DOBString", True)
            ' Returns the SmartDate text, which is empty when no birth date is set. ValidDate
            ' tests exactly this string for new records.
            Return mDOB.Text
        End Get

        Set(ByVal value As String)
            CanWriteProperty("DOBString", True)
            If value Is Nothing Then value = String.Empty
            If Not mDOB.Equals(value) Then
                mDOB.Text = value
                PropertyHasChanged("DOBString")
            End If
        End Set
    End Property


    'Tickets
    Public Property DriverLicense() As String
        Get
            CanReadProperty("DriverLicense", True)
            Return mDriverLicense
        End Get

        Set(ByVal value As String)
            CanWriteProperty("DriverLicense", True)
            If value Is Nothing Then value = String.Empty
            If Not mDriverLicense.Equals(value) Then
                ' Driver licence text is always stored upper-cased, independent of Casing.
                mDriverLicense = value.ToUpper
                PropertyHasChanged("DriverLicense")
            End If
        End Set
    End Property


    'Completion
    Public Property CertificateNumber() As String
        Get
            CanReadProperty("CertificateNumber", True)
            Return mCertificateNumber
        End Get

        Set(ByVal value As String)
            CanWriteProperty("CertificateNumber", True)
            If value Is Nothing Then value = String.Empty
            If Not mCertificateNumber.Equals(value) Then
                ' Certificate numbers are stored upper-cased, and the field is required.
                mCertificateNumber = value.ToUpper
                PropertyHasChanged("CertificateNumber")
            End If
        End Set
    End Property

    Public Property PermitNumber() As String
        Get
            CanReadProperty("PermitNumber", True)
            Return mPermitNumber
        End Get

        Set(ByVal value As String)
            CanWriteProperty("PermitNumber", True)
            If value Is Nothing Then value = String.Empty
            If Not mPermitNumber.Equals(value) Then
                ' Permit numbers are stored upper-cased. They are required, and the
                ' StringMaxLength rule limits them to 20 characters.
                mPermitNumber = value.ToUpper
                PropertyHasChanged("PermitNumber")
            End If
        End Set
    End Property


    Public Property CaseNumber() As String
        Get
            CanReadProperty("CaseNumber", True)
            Return mCaseNumber
        End Get

        Set(ByVal value As String)
            CanWriteProperty("CaseNumber", True)
            If value Is Nothing Then value = String.Empty
            If Not mCaseNumber.Equals(value) Then
                mCaseNumber = value
                PropertyHasChanged("CaseNumber")
            End If
        End Set
    End Property


    Public Property FeeAmount() As Decimal
        Get
            CanReadProperty("FeeAmount", True)

            ' Formats the amount as currency with two decimals and converts the text back. An
            ' amount of 12.3456 is read as 12.35, while the field keeps 12.3456.
            Return CDec(FormatCurrency(mFeeAmount, 2))
        End Get
        Set(ByVal value As Decimal)
            CanWriteProperty("FeeAmount", True)
            If Not mFeeAmount.Equals(value) Then
                ' The setter stores the value unrounded, so a later read may show a rounded number
                ' different from what was assigned.
                mFeeAmount = value
                PropertyHasChanged("FeeAmount")
            End If
        End Set
    End Property

    Public Property PaidAmount() As Decimal
        Get
            CanReadProperty("PaidAmount", True)

            ' Rounds to two decimals the same way as FeeAmount. Neither amount is compared with
            ' the other anywhere in this code.
            Return CDec(FormatCurrency(mPaidAmount, 2))
        End Get

        Set(ByVal value As Decimal)
            CanWriteProperty("PaidAmount", True)
            If Not mPaidAmount.Equals(value) Then
                mPaidAmount = value
                PropertyHasChanged("PaidAmount")
            End If
        End Set
    End Property

    Public Property DocketCaseNumber() As String
        Get
            CanReadProperty("DocketCaseNumber", True)
            Return mDocketCaseNumber
        End Get

        Set(ByVal value As String)
            CanWriteProperty("DocketCaseNumber", True)
            If value Is Nothing Then value = String.Empty
            If Not mDocketCaseNumber.Equals(value) Then
                mDocketCaseNumber = value
                PropertyHasChanged("DocketCaseNumber")
            End If
        End Set
    End Property

    Public Property Court() As String
        Get
            CanReadProperty("Court", True)
            Return mCourt
        End Get

        Set(ByVal value As String)
            CanWriteProperty("Court", True)
            If value Is Nothing Then value = String.Empty
            If Not mCourt.Equals(value) Then
                ' Court names follow the Casing setting like the name and address fields, and
                ' Court is required.
                Select Case mCasing
                    Case ValueCasingTypes.None
                        mCourt = value
                    Case ValueCasingTypes.Lower
                        mCourt = value.ToLower
                    Case ValueCasingTypes.Upper
                        mCourt = value.ToUpper
                    Case ValueCasingTypes.Proper
                        mCourt = StrConv(value, VbStrConv.ProperCase)
                End Select
                PropertyHasChanged("Court")
            End If
        End Set
    End Property

    Public Property TestScore() As String
        Get
            CanReadProperty("TestScore", True)
            Return mTestScore
        End Get

        Set(ByVal value As String)
            CanWriteProperty("TestScore", True)
            If value Is Nothing Then value = String.Empty
            If Not mTestScore.Equals(value) Then
                ' TestScore and HoursCompleted are held as text. The rules only require them to be
                ' non-empty, so any string is accepted.
                mTestScore = value
                PropertyHasChanged("TestScore")
            End If
        End Set
    End Property


    Public Property HoursCompleted() As String
        Get
            CanReadProperty("HoursCompleted", True)
            Return mHoursCompleted
        End Get

        Set(ByVal value As String)
            CanWriteProperty("HoursCompleted", True)
            If value Is Nothing Then value = String.Empty
            If Not mHoursCompleted.Equals(value) Then
                mHoursCompleted = value
                PropertyHasChanged("HoursCompleted")
            End If
        End Set
    End Property

    Public Property Comment() As String
        Get
            CanReadProperty("Comment", True)
            Return mComment
        End Get

        Set(ByVal value As String)
            CanWriteProperty("Comment", True)
            If value Is Nothing Then value = String.Empty
            If Not mComment.Equals(value) Then
                ' Comment is free text with no casing and no rule, so it may be empty.
                mComment = value
                PropertyHasChanged("Comment")
            End If
        End Set
    End Property

    Public ReadOnly Property FullAddress() As String
        <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)> _
        Get
            ' rAddress starts as Nothing. VB's & operator treats Nothing as empty text, so the
            ' first append works without setting it to an empty string first.
            Dim rAddress As String = Nothing
            If CanReadProperty("Address1", True) AndAlso
               CanReadProperty("Address2", True) AndAlso
               CanReadProperty("City", True) AndAlso
               CanReadProperty("State", True) AndAlso
               CanReadProperty("Zipcode", True) Then

                ' In CSLA a new object is also marked dirty, so every object not yet inserted
                ' returns Nothing here. Callers must handle Nothing while a record is being
                ' entered.
                If IsNew And IsDirty Then
                    Return rAddress
                End If

                rAddress &= mAddress1
                ' In VB, comparing a string with = Nothing treats Nothing as empty. An empty
                ' Address2 is therefore skipped, and no blank line is produced.
                If Not mAddress2 = Nothing Then
                    rAddress &= vbCrLf & mAddress2
                End If
                ' "1 A St", empty Address2, "Town", "ST" and "00000" give "1 A St", a line break,
                ' then "Town, ST 00000".
                rAddress &= vbCrLf & mCity & ", " & mState & " " & mZipcode
                Return rAddress
            Else
                Throw New System.Security.SecurityException( _
                  "Property read not allowed")
            End If
        End Get
    End Property


#End Region


#Region "Business Methods"
    'Business and Validation Rules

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

    Protected Overrides Function GetIdValue() As Object
        ' The base class uses this value for Equals, GetHashCode and ToString. It is 0 until an
        ' insert assigns the database identity.
        Return mTrafficSchoolID
    End Function


#End Region


#Region "Validations"
    ''' <summary>
    ''' Holds a ValueCasingTypes value as a plain Integer. The name, address, city and court setters
    ''' read it at the moment a value is assigned.
    ''' </summary>
    Private mCasing As Integer
#End Region


#Region "Properties And Methods"
    ' Properties and Methods
    Public Property Casing() As Integer
        Get
            Return mCasing
        End Get
        Set(ByVal value As Integer)
            ' Setting Casing has no authorization check and raises no change. It does not recase
            ' values already stored, only later assignments.
            mCasing = value
        End Set
    End Property
#End Region


#Region "Validation Rules"

    ''' <summary>
    ''' Empty hook called from AddInstanceBusinessRules. Rules added here would be registered for
    ''' each instance.
    ''' </summary>
    Private Sub AddCustomRules()

    End Sub

    ''' <summary>
    ''' Empty hook called from AddBusinessRules after the common rules. Rules added here join the
    ''' type-level set.
    ''' </summary>
    Private Sub AddSharedCustomRules()

    End Sub

    ''' <summary>
    ''' The framework calls this for each instance, after which the custom hook and the base
    ''' registration run.
    ''' </summary>
    Protected Overrides Sub AddInstanceBusinessRules()
        AddCustomRules()
        MyBase.AddBusinessRules()
    End Sub

    Private Sub AddSharedCommonRules()
        ' Each StringRequired rule breaks while the named property reads as empty text. IsValid
        ' stays False, and Save refuses the object, until all thirteen required fields below are
        ' filled.
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "FirstName")
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "LastName")

        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "Address1")
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "City")
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "State")
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "Zipcode")

        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "HomePhone")
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "PermitNumber")
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "CertificateNumber")
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "DocketCaseNumber")
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "Court")
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "TestScore")
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringRequired, "HoursCompleted")

        ' PermitNumber may hold at most 20 characters, so a 21-character permit breaks this rule.
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, _
       New Csla.Validation.CommonRules.MaxLengthRuleArgs("PermitNumber", 20))

        ' ValidDate checks these two dates only while the object is new. Both rules are keyed to
        ' the Date property names, not the string ones.
        ValidationRules.AddRule(Of TrafficSchool)(AddressOf ValidDate, "DOB")
        ValidationRules.AddRule(Of TrafficSchool)(AddressOf ValidDate, "FirstClassDate")
        ' The string setters report "DOBString" and "FirstClassDateString". These links rerun the
        ' Date-keyed ValidDate rules when the text changes, and False keeps the link one-way.
        ValidationRules.AddDependantProperty("DOBString", "DOB", False)
        ValidationRules.AddDependantProperty("FirstClassDateString", "FirstClassDate", False)

    End Sub


    Protected Overrides Sub AddBusinessRules()
        ' Common rules are registered before the custom hook, then the base registration runs.
        ' This is the method the framework calls to set up the type's rules.
        AddSharedCommonRules()
        AddSharedCustomRules()
        MyBase.AddBusinessRules()
    End Sub

#End Region


#Region "Authorization Rules"

    ''' <summary>
    ''' No per-property roles are added, so the CanReadProperty and CanWriteProperty checks in the
    ''' properties fall back to the framework's default, which allows access to properties without
    ''' roles.
    ''' </summary>
    Protected Overrides Sub AddAuthorizationRules()

    End Sub

    Public Shared Function CanAddObject() As Boolean
        ' Returns True unconditionally, as do the other three shared checks. The SecurityException
        ' branches in the factory methods and Save are therefore not reached as the code stands.
        Return True
    End Function

    Public Shared Function CanGetObject() As Boolean
        Return True
    End Function

    Public Shared Function CanDeleteObject() As Boolean
        Return True
    End Function

    Public Shared Function CanEditObject() As Boolean
        Return True
    End Function

#End Region


#Region "Factory Methods"

    ''' <summary>
    ''' DataPortal.Create runs DataPortal_Create below, which gives back a new, dirty object whose
    ''' required-field rules are already broken.
    ''' </summary>
    Public Shared Function NewTrafficSchool() As TrafficSchool
        If Not CanAddObject() Then
            Throw New System.Security.SecurityException( _
             "User not authorized to add a Traffic School C.")
        End If
        Return DataPortal.Create(Of TrafficSchool)()
    End Function

    Public Shared Sub DeleteTrafficSchool(ByVal id As Integer)
        If Not CanDeleteObject() Then
            Throw New System.Security.SecurityException( _
             "User not authorized to remove a Traffic School C.")
        End If
        ' Deletes by id without loading the object, through DataPortal_Delete. A missing id
        ' removes nothing and raises no error.
        DataPortal.Delete(New Criteria(id))
    End Sub

    Public Shared Function GetTrafficSchool(ByVal id As Integer) As TrafficSchool
        If Not CanGetObject() Then
            Throw New System.Security.SecurityException( _
            "User not authorized to view a Traffic School")
        End If
        ' DataPortal.Fetch with a Criteria runs DataPortal_Fetch. The DataException raised when no
        ' row matches reaches the caller through the data portal's exception wrapping.
        Return CType(DataPortal.Fetch(New Criteria(id)), TrafficSchool)
    End Function

    Public Overloads Overrides Function Save() As TrafficSchool

        ' The permission checks run in a fixed order: delete for deleted objects, add for new
        ' ones, edit for all others.
        If Me.IsDeleted AndAlso Not CanDeleteObject() Then
            Throw New System.Security.SecurityException( _
             "User not authorized to remove a Traffic School")
        ElseIf Me.IsNew AndAlso Not CanAddObject() Then
            Throw New System.Security.SecurityException( _
             "User not authorized to add a Traffic School")
        Else
            If Not CanEditObject() Then
                Throw New System.Security.SecurityException( _
                 "User not authorized to update a Traffic School")
            End If
        End If

        ' The base Save refuses invalid objects and sends dirty ones through DataPortal.Update,
        ' which calls Insert, Update or DeleteSelf by IsNew and IsDeleted. It returns a new
        ' instance, so callers must keep the returned object.
        Return MyBase.Save()

    End Function

#End Region


#Region "Data Access"

    ''' <summary>
    ''' RunLocal keeps creation on the client because no database work is done. CheckRules evaluates
    ''' every rule at once, so the form shows the empty required fields as broken immediately.
    ''' </summary>
    <RunLocal()> Private Overloads Sub DataPortal_Create()

        ValidationRules.CheckRules()

    End Sub


    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)

        ' Opens a fresh connection from Database.SolroViaDBConnection for each fetch. The Using
        ' blocks close the connection and dispose the reader even when the not-found exception is
        ' thrown.
        Using connection As SqlCeConnection = New SqlCeConnection(Database.SolroViaDBConnection)
            connection.Open()
            Using command As SqlCeCommand = connection.CreateCommand

                With command
                    .CommandType = CommandType.Text
                    .CommandText = "Select TrafficSchoolID, InstructorID, ReceptionistID, FirstName, MiddleName, LastName, HomePhone, WorkPhone, CellPhone, Email, Address1, Address2, City, State, Zipcode, PermitNumber, DOB, FirstClassDate, SecondClassDate, BeginTime, EndTime, DriverLicense, CertificateNumber, CaseNumber, DateIssued, FeeAmount, PaidAmount, DocketCaseNumber, Court, TestScore, HoursCompleted, Comment From TrafficSchool Where TrafficSchoolID=@TrafficSchoolID"

                    .Parameters.AddWithValue("@TrafficSchoolID", criteria.TrafficSchoolID)

                    ' SafeDataReader turns database nulls into defaults: empty strings, 0, and
                    ' empty SmartDates. Nullable columns therefore never put Nothing into the
                    ' fields.
                    Using dr As New SafeDataReader(.ExecuteReader)
                        ' Reads only the first row. The key filter means at most one row should
                        ' match, and no row is an error.
                        If Not dr.Read() Then
                            Throw New DataException("Traffic school record not found")
                        End If

                        With dr
                            ' Fields are assigned directly, bypassing the setters. No casing is
                            ' applied to loaded text, and nothing is marked changed while loading.
                            mTrafficSchoolID = .GetInt32("TrafficSchoolID")
                            mInstructorID = .GetInt32("InstructorID")
                            mReceptionistID = .GetInt32("ReceptionistID")
                            mLastName = .GetString("LastName")
                            mMiddleName = .GetString("MiddleName")
                            mFirstName = .GetString("FirstName")
                            mHomePhone = .GetString("HomePhone")
                            mWorkPhone = .GetString("WorkPhone")
                            mCellPhone = .GetString("CellPhone")
                            mEmail = .GetString("Email")
                            mAddress1 = .GetString("Address1")
                            mAddress2 = .GetString("Address2")
                            mCity = .GetString("City")
                            mState = .GetString("State")
                            mZipcode = .GetString("Zipcode")
                            mFirstClassDate = .GetSmartDate("FirstClassDate")
                            mSecondClassDate = .GetSmartDate("SecondClassDate")
                            mPermitNumber = .GetString("PermitNumber")
                            mBeginTime = .GetSmartDate("BeginTime")
                            mEndTime = .GetSmartDate("EndTime")
                            mDriverLicense = .GetString("DriverLicense")
                            mCertificateNumber = .GetString("CertificateNumber")
                            mCaseNumber = .GetString("CaseNumber")
                            mDateIssued = .GetSmartDate("DateIssued")
                            mDOB = .GetSmartDate("DOB")
                            mFeeAmount = .GetDecimal("FeeAmount")
                            mPaidAmount = .GetDecimal("PaidAmount")
                            mDocketCaseNumber = .GetString("DocketCaseNumber")
                            mCourt = .GetString("Court")
                            mTestScore = .GetString("TestScore")
                            mHoursCompleted = .GetString("HoursCompleted")
                            mComment = .GetString("Comment")

                        End With
                    End Using
                End With
            End Using

        End Using

    End Sub

    ''' <summary>
    ''' TransactionScope wraps the insert and the identity read, so both succeed or fail together.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
      Protected Overrides Sub DataPortal_Insert()


        Using connection As SqlCeConnection = New SqlCeConnection(Database.SolroViaDBConnection)
            connection.Open()

            Using command As SqlCeCommand = connection.CreateCommand
                With command
                    .CommandType = CommandType.Text
                    ' EntryDate appears only in the insert, stamped with the local time of the
                    ' machine running the data portal. The update writes ChangeDate instead.
                    .CommandText = "INSERT INTO TrafficSchool " & _
                                    "(InstructorID, ReceptionistID, FirstName, " & _
                                    "MiddleName, LastName, HomePhone, WorkPhone, " & _
                                    "CellPhone, Email, Address1, Address2, City, State, " & _
                                    "Zipcode, PermitNumber, DOB, FirstClassDate,SecondClassDate," & _
                                    "BeginTime, EndTime, DriverLicense, " & _
                                    "CertificateNumber, CaseNumber, DateIssued, FeeAmount, " & _
                                    "PaidAmount, DocketCaseNumber, Court, TestScore, " & _
                                    "HoursCompleted, Comment, EntryDate) " & _
                                  "VALUES(@InstructorID,@ReceptionistID,@FirstName,@MiddleName," & _
                                            "@LastName,@HomePhone,@WorkPhone,@CellPhone,@Email, " & _
                                         "@Address1,@Address2,@City,@State,@Zipcode,@PermitNumber,@DOB,@FirstClassDate,@SecondClassDate," & _
                                          "@BeginTime,@EndTime,@DriverLicense," & _
                                            "@CertificateNumber,@CaseNumber,@DateIssued,@FeeAmount," & _
                                            "@PaidAmount,@DocketCaseNumber,@Court,@TestScore," & _
                                            "@HoursCompleted,@Comment,@EntryDate)"

                    ' AddWithValue infers each parameter's type from the field's value, so the
                    ' fields' types decide the types sent to the columns.
                    .Parameters.AddWithValue("@InstructorID", mInstructorID)
                    .Parameters.AddWithValue("@ReceptionistID", mReceptionistID)
                    .Parameters.AddWithValue("@FirstName", mFirstName)
                    .Parameters.AddWithValue("@MiddleName", mMiddleName)
                    .Parameters.AddWithValue("@LastName", mLastName)
                    .Parameters.AddWithValue("@HomePhone", mHomePhone)
                    .Parameters.AddWithValue("@WorkPhone", mWorkPhone)
                    .Parameters.AddWithValue("@CellPhone", mCellPhone)
                    .Parameters.AddWithValue("@Email", mEmail)
                    .Parameters.AddWithValue("@Address1", mAddress1)
                    .Parameters.AddWithValue("@Address2", mAddress2)
                    .Parameters.AddWithValue("@City", mCity)
                    .Parameters.AddWithValue("@State", mState)
                    .Parameters.AddWithValue("@Zipcode", mZipcode)
                    .Parameters.AddWithValue("@PermitNumber", mPermitNumber)
                    ' DBValue sends DBNull for a blank date, so empty dates are stored as NULL
                    ' rather than as a fixed DateTime.
                    .Parameters.AddWithValue("@DOB", mDOB.DBValue)
                    .Parameters.AddWithValue("@FirstClassDate", mFirstClassDate.DBValue)
                    .Parameters.AddWithValue("@SecondClassDate", mSecondClassDate.DBValue)
                    .Parameters.AddWithValue("@BeginTime", mBeginTime.DBValue)
                    .Parameters.AddWithValue("@EndTime", mEndTime.DBValue)
                    .Parameters.AddWithValue("@DriverLicense", mDriverLicense)
                    .Parameters.AddWithValue("@CertificateNumber", mCertificateNumber)
                    .Parameters.AddWithValue("@CaseNumber", mCaseNumber)
                    .Parameters.AddWithValue("@DateIssued", mDateIssued.DBValue)
                    .Parameters.AddWithValue("@FeeAmount", mFeeAmount)
                    .Parameters.AddWithValue("@PaidAmount", mPaidAmount)
                    .Parameters.AddWithValue("@DocketCaseNumber", mDocketCaseNumber)
                    .Parameters.AddWithValue("@Court", mCourt)
                    .Parameters.AddWithValue("@TestScore", mTestScore)
                    .Parameters.AddWithValue("@HoursCompleted", mHoursCompleted)
                    .Parameters.AddWithValue("@Comment", mComment)
                    'Default Parameter'
                    .Parameters.AddWithValue("@EntryDate", DateTime.Now)

                    .ExecuteNonQuery()

                    ' The identity query must run on the same open connection right after the
                    ' insert. @@IDENTITY returns the last identity generated on that connection.
                    Dim cmdId = New SqlCeCommand
                    cmdId.Connection = connection
                    cmdId.CommandType = CommandType.Text
                    cmdId.CommandText = "Select @@IDENTITY"
                    Dim Id = cmdId.ExecuteScalar
                    ' The scalar comes back as an Object and is converted implicitly to Integer.
                    ' If the insert generated 42, the object's id becomes 42 and GetIdValue
                    ' reports it.
                    mTrafficSchoolID = Id
                End With

            End Using

        End Using

    End Sub

    ''' <summary>
    ''' Updates every column, not only changed ones, and stamps ChangeDate with the current time.
    ''' The Where clause uses the id loaded at fetch or set by insert.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
     Protected Overrides Sub DataPortal_Update()
        Using connection As SqlCeConnection = New SqlCeConnection(Database.SolroViaDBConnection)
            connection.Open()

            ' The connection is opened first, but the command runs only when the base class
            ' reports unsaved changes. A clean object causes no write.
            If MyBase.IsDirty Then

                Using command As SqlCeCommand = connection.CreateCommand
                    With command
                        .CommandType = CommandType.Text
                        .CommandText = "Update TrafficSchool Set InstructorID=@InstructorID," & _
                                                                "ReceptionistID=@ReceptionistID," & _
                                                                "FirstName=@FirstName," & _
                                                                "MiddleName=@MiddleName," & _
                                                                "LastName=@LastName," & _
                                                                "HomePhone=@HomePhone," & _
                                                                "WorkPhone=@WorkPhone," & _
                                                                "CellPhone=@CellPhone," & _
                                                                "Email=@Email," & _
                                                                "Address1=@Address1," & _
                                                                "Address2=@Address2," & _
                                                                "City=@City," & _
                                                                "State=@State," & _
                                                                "Zipcode=@Zipcode," & _
                                                                "PermitNumber=@PermitNumber," & _
                                                                "DOB=@DOB," & _
                                                                "FirstClassDate=@FirstClassDate, " & _
                                                                "SecondClassDate=@SecondClassDate," & _
                                                                "BeginTime=@BeginTime," & _
                                                                "EndTime=@EndTime," & _
                                                                "DriverLicense=@DriverLicense," & _
                                                                "CertificateNumber=@CertificateNumber," & _
                                                                "CaseNumber=@CaseNumber," & _
                                                                "DateIssued=@DateIssued," & _
                                                                "FeeAmount=@FeeAmount," & _
                                                                "PaidAmount=@PaidAmount," & _
                                                                "DocketCaseNumber=@DocketCaseNumber," & _
                                                                "Court=@Court," & _
                                                                "TestScore=@TestScore," & _
                                                                "HoursCompleted=@HoursCompleted," & _
                                                                "Comment=@Comment," & _
                                                                "ChangeDate=@ChangeDate " & _
                                                                "Where TrafficSchoolID=@TrafficSchoolID"


                        .Parameters.AddWithValue("@TrafficSchoolID", mTrafficSchoolID)
                        .Parameters.AddWithValue("@InstructorID", mInstructorID)
                        .Parameters.AddWithValue("@ReceptionistID", mReceptionistID)
                        .Parameters.AddWithValue("@FirstName", mFirstName)
                        .Parameters.AddWithValue("@MiddleName", mMiddleName)
                        .Parameters.AddWithValue("@LastName", mLastName)
                        .Parameters.AddWithValue("@HomePhone", mHomePhone)
                        .Parameters.AddWithValue("@WorkPhone", mWorkPhone)
                        .Parameters.AddWithValue("@CellPhone", mCellPhone)
                        .Parameters.AddWithValue("@Email", mEmail)
                        .Parameters.AddWithValue("@Address1", mAddress1)
                        .Parameters.AddWithValue("@Address2", mAddress2)
                        .Parameters.AddWithValue("@City", mCity)
                        .Parameters.AddWithValue("@State", mState)
                        .Parameters.AddWithValue("@Zipcode", mZipcode)
                        .Parameters.AddWithValue("@PermitNumber", mPermitNumber)
                        .Parameters.AddWithValue("@FirstClassDate", mFirstClassDate.DBValue)
                        .Parameters.AddWithValue("@SecondClassDate", mSecondClassDate.DBValue)
                        .Parameters.AddWithValue("@BeginTime", mBeginTime.DBValue)
                        .Parameters.AddWithValue("@EndTime", mEndTime.DBValue)
                        .Parameters.AddWithValue("@DriverLicense", mDriverLicense)
                        .Parameters.AddWithValue("@CertificateNumber", mCertificateNumber)
                        .Parameters.AddWithValue("@CaseNumber", mCaseNumber)
                        .Parameters.AddWithValue("@DateIssued", mDateIssued.DBValue)
                        .Parameters.AddWithValue("@DOB", mDOB.DBValue)
                        .Parameters.AddWithValue("@FeeAmount", mFeeAmount)
                        .Parameters.AddWithValue("@PaidAmount", mPaidAmount)
                        .Parameters.AddWithValue("@DocketCaseNumber", mDocketCaseNumber)
                        .Parameters.AddWithValue("@Court", mCourt)
                        .Parameters.AddWithValue("@TestScore", mTestScore)
                        .Parameters.AddWithValue("@HoursCompleted", mHoursCompleted)
                        .Parameters.AddWithValue("@Comment", mComment)
                        'Default Parameters'
                        .Parameters.AddWithValue("@ChangeDate", DateTime.Now)

                        ' The affected-row count is not checked. An id no longer in the table
                        ' updates nothing and raises no error.
                        .ExecuteNonQuery()

                    End With

                End Using


            End If

        End Using


    End Sub


    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_DeleteSelf()
        ' Deleting a loaded object reuses the delete-by-criteria routine with its own id, so both
        ' deletion paths run the same SQL.
        DataPortal_Delete(New Criteria(mTrafficSchoolID))

    End Sub

    <Transactional(TransactionalTypes.TransactionScope)> _
    Private Sub DataPortal_Delete(ByVal criteria As Criteria)

        Using connection As SqlCeConnection = New SqlCeConnection(Database.SolroViaDBConnection)

            connection.Open()

            Using command As SqlCeCommand = connection.CreateCommand
                With command
                    .CommandType = CommandType.Text
                    .CommandText = "Delete From TrafficSchool Where TrafficSchoolID=@TrafficSchoolID"

                    .Parameters.AddWithValue("@TrafficSchoolID", criteria.TrafficSchoolID)
                    .ExecuteNonQuery()
                End With

            End Using

        End Using


    End Sub

    ''' <summary>
    ''' Returns True without checking anything once the object has been saved or fetched, so only
    ''' unsaved records must carry these dates. A new record with DOBString "" gets the error "Empty
    ''' DOB Date".
    ''' </summary>
    Private Shared Function ValidDate(Of T As TrafficSchool)( _
       ByVal target As T, ByVal e As Csla.Validation.RuleArgs) As Boolean
        'Get Target Object'
        Dim gTarget As TrafficSchool = target
        'If Validation Requirements Met, Return True, Otherwise'
        If gTarget.IsNew = True Then
            ' The property name is upper-cased so that the Case labels match regardless of how the
            ' rule was registered.
            Select Case e.PropertyName.ToUpper
                Case "DOB"
                    ' Tests the text form because an empty SmartDate has empty Text. This avoids
                    ' reading the Date property, which would fail on a blank date.
                    If gTarget.DOBString = "" Then
                        e.Description = "Empty DOB Date"
                        e.Severity = RuleSeverity.Error
                        Return False
                    End If
                    Return True

                Case "FIRSTCLASSDATE"
                    If gTarget.FirstClassDateString = "" Then
                        e.Description = "Empty First Class Date"
                        e.Severity = RuleSeverity.Error
                        Return False
                    End If
                    Return True

            End Select
        Else
            Return True
        End If


    End Function


#End Region

#Region "Shared Functions"

    ''' <summary>
    ''' Sends an ExistsCommand through the data portal and returns its flag. The id arrives as text
    ''' and is bound as the query parameter.
    ''' </summary>
    Public Shared Function Exists(ByVal id As String) As Boolean
        Dim cmd As ExistsCommand = _
        DataPortal.Execute(Of ExistsCommand)( _
          New ExistsCommand(id))
        Return cmd.Exists
    End Function

#End Region

#Region "Supporting Class"

    ''' <summary>
    ''' A private nested criteria class lets the data portal infer TrafficSchool as the object type
    ''' for Fetch and Delete. It is serializable so it can cross the portal.
    ''' </summary>
    <Serializable()> _
    Private Class Criteria

        Private mTrafficSchoolID As Integer
        Public ReadOnly Property TrafficSchoolID() As Integer
            Get
                Return mTrafficSchoolID
            End Get
        End Property
        ''' <summary>
        ''' The id is fixed at construction, and the class exposes no setter.
        ''' </summary>
        Public Sub New(ByVal id As Integer)
            mTrafficSchoolID = id
        End Sub

    End Class

    ''' <summary>
    ''' A CommandBase object that carries the id to the data portal, runs the lookup there and
    ''' brings the Exists flag back serialized.
    ''' </summary>
    <Serializable()> _
    Private Class ExistsCommand
        Inherits CommandBase

        Private mId As String
        Private mExists As Boolean
        Public ReadOnly Property Exists() As Boolean
            Get
                Return mExists
            End Get
        End Property

        Public Sub New(ByVal id As String)
            mId = id
        End Sub

        Protected Overrides Sub DataPortal_Execute()
            ' Opens its own connection, so the check does not depend on any loaded TrafficSchool
            ' object.
            Using connection = New SqlCeConnection(Database.SolroViaDBConnection)
                connection.Open()
                Using command = connection.CreateCommand
                    command.CommandType = CommandType.Text
                    command.CommandText = "SELECT TrafficSchoolID FROM TrafficSchool WHERE TrafficSchoolID=@TrafficSchoolID"
                    command.Parameters.AddWithValue("@TrafficSchoolID", mId)
                    ' ExecuteScalar returns Nothing when no row matches, and assigning Nothing to
                    ' an Integer gives 0. So a missing id yields False, while a found id such as 7
                    ' returns 7 and yields True.
                    Dim result As Integer = command.ExecuteScalar
                    mExists = (result > 0)
                End Using
            End Using
        End Sub
    End Class

#End Region

End Class
