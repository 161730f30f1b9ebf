' Holds one DMV appointment for a student as an editable CSLA business object and stores it in a
' SQL Server Compact database. Callers use the shared factory methods, which pass a criteria
' object to Csla.DataPortal. The portal then calls the matching DataPortal_Create,
' DataPortal_Fetch, DataPortal_Insert, DataPortal_Update or DataPortal_Delete routine, and each
' data routine opens its own connection and hands it to an Execute helper. Fetch joins the
' appointment row to its student so the name, address and phone fields come along, while insert
' and update write only appointment columns. Property setters apply the Casing choice and report
' changes, so CSLA tracks dirtiness before Save chooses insert or update.
Imports System.Data.SqlServerCe

''' <summary>
''' Serializable is required so the data portal and CSLA's undo and clone support can copy the
''' object's whole field state.
''' </summary>
<Serializable()> _
Public Class DmvAppointment
    Inherits Csla.BusinessBase(Of DmvAppointment)

#Region " Business Methods "

    ''' <summary>
    ''' Identity of the row in [Dmv Appointments]. It stays 0 on a new object until ExecuteInsert
    ''' reads the generated value back, and GetIdValue, ExecuteUpdate and DataPortal_DeleteSelf all
    ''' key on it.
    ''' </summary>
    Private mDMVAppointmentID As Integer
    Private mStudentID As Integer
    ''' <summary>
    ''' The student name fields have no setters and are filled only while loading, by FetchObject or
    ''' by the student-based create, and FullName reads them.
    ''' </summary>
    Private mFirstName As String = String.Empty
    Private mMiddleName As String = String.Empty
    Private mLastName As String = String.Empty
    ''' <summary>
    ''' Home address and phone fields come from the student. ExecuteInsert and ExecuteUpdate never
    ''' write them, so changes made through their setters are not stored by this class.
    ''' </summary>
    Private mAddress1 As String = String.Empty
    Private mAddress2 As String = String.Empty
    Private mCity As String = String.Empty
    Private mState As String = String.Empty
    Private mZipcode As String = String.Empty
    Private mXstreet As String = String.Empty
    Private mHomePhone As String = String.Empty
    Private mWorkPhone As String = String.Empty
    Private mCellPhone As String = String.Empty
    ''' <summary>
    ''' Pickup fields belong to the appointment row itself and are written by both insert and
    ''' update.
    ''' </summary>
    Private mPickupAddress1 As String = String.Empty
    Private mPickupAddress2 As String = String.Empty
    Private mPickupCity As String = String.Empty
    Private mPickupState As String = String.Empty
    Private mPickupZipcode As String = String.Empty
    Private mPickupXstreet As String = String.Empty
    Private mInstructorID As Integer
    Private mAppointmentStatusID As Integer
    Private mReceptionistID As Integer
    Private mDMVLocationID As Integer
    ''' <summary>
    ''' SmartDate lets an empty date go to the database as DBNull through DBValue and come back
    ''' through GetSmartDate, while the properties expose only a plain Date.
    ''' </summary>
    Private mAppointmentDate As Csla.SmartDate
    Private mAppointmentTime As Csla.SmartDate
    Private mArrivingTime As Csla.SmartDate
    Private mPaymentTypeID As Integer
    ''' <summary>
    ''' Due and Paid are stored independently, and no code in this class compares one with the
    ''' other.
    ''' </summary>
    Private mDue As Decimal
    Private mPaid As Decimal
    Private mComment As String = String.Empty
    ''' <summary>
    ''' Selects how the address, city and cross-street setters transform input by matching it
    ''' against the CasingType members. It is not persisted and affects only assignments made after
    ''' it is set.
    ''' </summary>
    Private mCasing As Int32
    ''' <summary>
    ''' Student loaded by the student-based create, kept after its details have been copied into
    ''' this object's own fields.
    ''' </summary>
    Private xStudent As Student

    ''' <summary>
    ''' DataObjectField(True, False) tells data-binding designers that this is the primary key but
    ''' not an identity column.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, False)> _
    Public ReadOnly Property DMVAppointmentID() As Integer
        Get
            ' CanReadProperty with True throws a SecurityException when the current user may not
            ' read the property, so the value is returned only when reading is allowed.
            Me.CanReadProperty("DMVAppointmentID", True)
            Return Me.mDMVAppointmentID
        End Get
    End Property

    ''' <summary>
    ''' Changing StudentID does not reload the name, address or phones, which are set only by
    ''' creation or fetch.
    ''' </summary>
    Public Property StudentID() As Integer
        Get
            Me.CanReadProperty("StudentID", True)
            Return Me.mStudentID
        End Get
        Set(ByVal value As Integer)
            ' CanWriteProperty with True throws when writing is denied. The Equals test stops an
            ' unchanged value from reaching PropertyHasChanged, which would mark the object dirty,
            ' rerun this property's rules and raise PropertyChanged.
            Me.CanWriteProperty("StudentID", True)
            If Not Me.mStudentID.Equals(value) Then
                Me.mStudentID = value
                Me.PropertyHasChanged("StudentID")
            End If
        End Set
    End Property


    Public Property Address1() As String
        Get
            Me.CanReadProperty("Address1", True)
            Return Me.mAddress1
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("Address1", True)
            ' Nothing becomes an empty string, so the Equals call and the casing conversions below
            ' never run on a null reference.
            If value Is Nothing Then value = String.Empty
            If Not Me.mAddress1.Equals(value) Then
                ' The comparison above uses the raw input, and the casing is applied only on
                ' assignment. With ProperCase, "mAIN sTREET" is stored as "Main Street", and with
                ' UpperCase it is stored as "MAIN STREET".
                Select Case mCasing
                    Case CasingType.None
                        Me.mAddress1 = value
                    Case CasingType.LowerCase
                        Me.mAddress1 = value.ToLower
                    Case CasingType.UpperCase
                        Me.mAddress1 = value.ToUpper
                    Case CasingType.ProperCase
                        Me.mAddress1 = StrConv(value, VbStrConv.ProperCase)
                End Select

                ' Marks the object dirty and notifies bindings, which is what later lets
                ' DataPortal_Update reach ExecuteUpdate.
                Me.PropertyHasChanged("Address1")
            End If
        End Set
    End Property

    Public Property Address2() As String
        Get
            Me.CanReadProperty("Address2", True)
            Return Me.mAddress2
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("Address2", True)
            ' Uses the same null handling and Casing rule as Address1, and an empty value is left
            ' out of FullAddress.
            If value Is Nothing Then value = String.Empty
            If Not Me.mAddress2.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        Me.mAddress2 = value
                    Case CasingType.LowerCase
                        Me.mAddress2 = value.ToLower
                    Case CasingType.UpperCase
                        Me.mAddress2 = value.ToUpper
                    Case CasingType.ProperCase
                        Me.mAddress2 = StrConv(value, VbStrConv.ProperCase)
                End Select
                Me.PropertyHasChanged("Address2")
            End If
        End Set
    End Property

    Public Property City() As String
        Get
            Me.CanReadProperty("City", True)
            Return Me.mCity
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("City", True)
            ' City follows the Casing rule like the address lines.
            If value Is Nothing Then value = String.Empty
            If Not Me.mCity.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        Me.mCity = value
                    Case CasingType.LowerCase
                        Me.mCity = value.ToLower
                    Case CasingType.UpperCase
                        Me.mCity = value.ToUpper
                    Case CasingType.ProperCase
                        Me.mCity = StrConv(value, VbStrConv.ProperCase)
                End Select

                Me.PropertyHasChanged("City")
            End If
        End Set
    End Property

    Public Property State() As String
        Get
            Me.CanReadProperty("State", True)
            Return Me.mState
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("State", True)
            If value Is Nothing Then value = String.Empty
            If Not Me.mState.Equals(value) Then
                ' State ignores Casing and is always upper-cased, so "ca" is stored as "CA".
                Me.mState = value.ToUpper
                Me.PropertyHasChanged("State")
            End If
        End Set
    End Property

    Public Property Zipcode() As String
        Get
            Me.CanReadProperty("Zipcode", True)
            Return Me.mZipcode
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("Zipcode", True)
            If value Is Nothing Then value = String.Empty
            If Not Me.mZipcode.Equals(value) Then
                ' Zip codes are stored exactly as given, with no casing or formatting.
                Me.mZipcode = value
                Me.PropertyHasChanged("Zipcode")
            End If
        End Set
    End Property

    Public Property XStreet() As String
        Get
            Me.CanReadProperty("XStreet", True)
            Return Me.mXstreet
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("XStreet", True)
            If value Is Nothing Then value = String.Empty
            ' The cross street follows Casing like the address lines but does not appear in
            ' FullAddress.
            If Not Me.mXstreet.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        Me.mXstreet = value
                    Case CasingType.LowerCase
                        Me.mXstreet = value.ToLower
                    Case CasingType.UpperCase
                        Me.mXstreet = value.ToUpper
                    Case CasingType.ProperCase
                        Me.mXstreet = StrConv(value, VbStrConv.ProperCase)
                End Select
                Me.PropertyHasChanged("XStreet")
            End If
        End Set
    End Property

    Public ReadOnly Property FullName() As String
        Get
            ' Builds "first middle last" only after read rights for all three names have been
            ' checked. In VB a string compared with Nothing counts as equal when it is empty, so
            ' an empty middle name adds no space: First "F", Middle "", Last "L" gives "F L".
            Dim x As String = String.Empty

            If Me.CanReadProperty("FirstName", True) AndAlso Me.CanReadProperty("MiddleName", True) AndAlso Me.CanReadProperty("LastName", True) Then
                x &= Me.mFirstName
                If Me.mMiddleName <> Nothing Then x &= " " & Me.mMiddleName
                If Me.mLastName <> Nothing Then x &= " " & Me.mLastName
                Return x
            Else
                Throw New System.Security.SecurityException("Property read not allowed")
            End If
        End Get
    End Property

    Public ReadOnly Property FullAddress() As String
        Get
            ' x starts as Nothing, and &= on it still yields a string because VB concatenation
            ' treats Nothing as empty.
            Dim x As String = Nothing

            If Me.CanReadProperty("Address1", True) AndAlso Me.CanReadProperty("Address2", True) AndAlso Me.CanReadProperty("City", True) _
                AndAlso Me.CanReadProperty("State", True) AndAlso Me.CanReadProperty("Zipcode", True) Then
                ' Worked example: Address1 "A", Address2 "", City "C", State "S", Zipcode "Z"
                ' gives "A", a line break, then "C, S Z". A non-empty Address2 becomes its own
                ' middle line.
                x &= Me.mAddress1
                If Me.mAddress2 <> Nothing Then
                    x &= vbNewLine & Me.mAddress2
                End If

                x = x & vbNewLine & Me.mCity & ", " & Me.mState & " " & Me.mZipcode
                Return x
            Else
                Throw New System.Security.SecurityException("Property read not allowed")
            End If
        End Get
    End Property

    ''' <summary>
    ''' Phone numbers are stored exactly as given, with no casing or formatting applied.
    ''' </summary>
    Public Property HomePhone() As String
        Get
            Me.CanReadProperty("HomePhone", True)
            Return Me.mHomePhone
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("HomePhone", True)
            If value Is Nothing Then value = String.Empty
            If Not Me.mHomePhone.Equals(value) Then
                Me.mHomePhone = value
                Me.PropertyHasChanged("HomePhone")
            End If
        End Set
    End Property

    Public Property WorkPhone() As String
        Get
            Me.CanReadProperty("WorkPhone", True)
            Return Me.mWorkPhone
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("WorkPhone", True)
            If value Is Nothing Then value = String.Empty
            If Not Me.mWorkPhone.Equals(value) Then
                Me.mWorkPhone = value
                Me.PropertyHasChanged("WorkPhone")
            End If
        End Set
    End Property

    Public Property CellPhone() As String
        Get
            Me.CanReadProperty("CellPhone", True)
            Return Me.mCellPhone
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("CellPhone", True)
            If value Is Nothing Then value = String.Empty
            If Not Me.mCellPhone.Equals(value) Then
                Me.mCellPhone = value
                Me.PropertyHasChanged("CellPhone")
            End If
        End Set
    End Property


    Public Property PickupAddress1() As String
        Get
            Me.CanReadProperty("PickupAddress1", True)
            Return Me.mPickupAddress1
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("PickupAddress1", True)
            ' Null input becomes an empty string so the pickup column receives text rather than a
            ' null reference.
            If value Is Nothing Then value = String.Empty

            If Not Me.mPickupAddress1.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        Me.mPickupAddress1 = value
                    Case CasingType.LowerCase
                        Me.mPickupAddress1 = value.ToLower
                    Case CasingType.UpperCase
                        Me.mPickupAddress1 = value.ToUpper
                    Case CasingType.ProperCase
                        Me.mPickupAddress1 = StrConv(value, VbStrConv.ProperCase)
                End Select

                ' Unlike the home address, this change is written out by ExecuteInsert or
                ' ExecuteUpdate on the next Save.
                Me.PropertyHasChanged("PickupAddress1")
            End If
        End Set
    End Property

    Public Property PickupAddress2() As String
        Get
            Me.CanReadProperty("PickupAddress2", True)
            Return Me.mPickupAddress2
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("PickupAddress2", True)
            If value Is Nothing Then value = String.Empty

            If Not Me.mPickupAddress2.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        Me.mPickupAddress2 = value
                    Case CasingType.LowerCase
                        Me.mPickupAddress2 = value.ToLower
                    Case CasingType.UpperCase
                        Me.mPickupAddress2 = value.ToUpper
                    Case CasingType.ProperCase
                        Me.mPickupAddress2 = StrConv(value, VbStrConv.ProperCase)
                End Select
                Me.PropertyHasChanged("PickupAddress2")
            End If
        End Set
    End Property

    Public Property PickupCity() As String
        Get
            Me.CanReadProperty("PickupCity", True)
            Return Me.mPickupCity
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("PickupCity", True)
            If value Is Nothing Then value = String.Empty
            ' PickupCity follows the same Casing rule as the pickup address lines.
            If Not Me.mPickupCity.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        Me.mPickupCity = value
                    Case CasingType.LowerCase
                        Me.mPickupCity = value.ToLower
                    Case CasingType.UpperCase
                        Me.mPickupCity = value.ToUpper
                    Case CasingType.ProperCase
                        Me.mPickupCity = StrConv(value, VbStrConv.ProperCase)
                End Select

                Me.PropertyHasChanged("PickupCity")
            End If
        End Set
    End Property

    Public Property PickupState() As String
        Get
            Me.CanReadProperty("PickupState", True)
            Return Me.mPickupState
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("PickupState", True)
            If value Is Nothing Then value = String.Empty
            If Not Me.mPickupState.Equals(value) Then
                ' PickupState is upper-cased whatever Casing holds, matching State.
                Me.mPickupState = value.ToUpper
                Me.PropertyHasChanged("PickupState")
            End If
        End Set
    End Property

    Public Property PickupZipcode() As String
        Get
            Me.CanReadProperty("PickupZipcode", True)
            Return Me.mPickupZipcode
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("PickupZipcode", True)
            If value Is Nothing Then value = String.Empty
            ' The pickup zip code is stored exactly as given.
            If Not Me.mPickupZipcode.Equals(value) Then
                Me.mPickupZipcode = value
                Me.PropertyHasChanged("PickupZipcode")
            End If
        End Set
    End Property

    Public Property PickupXStreet() As String
        Get
            Me.CanReadProperty("PickupXStreet", True)
            Return Me.mPickupXstreet
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("PickupXStreet", True)
            If value Is Nothing Then value = String.Empty
            ' The pickup cross street follows Casing but is not part of FullPickupAddress.
            If Not Me.mPickupXstreet.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        Me.mPickupXstreet = value
                    Case CasingType.LowerCase
                        Me.mPickupXstreet = value.ToLower
                    Case CasingType.UpperCase
                        Me.mPickupXstreet = value.ToUpper
                    Case CasingType.ProperCase
                        Me.mPickupXstreet = StrConv(value, VbStrConv.ProperCase)
                End Select
                Me.PropertyHasChanged("PickupXStreet")
            End If
        End Set
    End Property

    Public ReadOnly Property FullPickupAddress() As String
        Get
            Dim x As String = Nothing

            If Me.CanReadProperty("PickupAddress1", True) AndAlso Me.CanReadProperty("PickupAddress2", True) AndAlso Me.CanReadProperty("PickupCity", True) _
                AndAlso Me.CanReadProperty("PickupState", True) AndAlso Me.CanReadProperty("PickupZipcode", True) Then
                ' A new object returns Nothing even if pickup fields were set. The permission
                ' checks above still run first, so a denied read throws even for a new object.
                If Me.IsNew Then
                    Return x
                End If
                x &= Me.mPickupAddress1
                If Me.mPickupAddress2 <> Nothing Then
                    x &= vbNewLine & Me.mPickupAddress2
                End If

                ' Uses the same layout as FullAddress: line one, an optional line two, then "city,
                ' state zip".
                x = x & vbNewLine & Me.mPickupCity & ", " & Me.mPickupState & " " & Me.mPickupZipcode
                Return x
            Else
                Throw New System.Security.SecurityException("Property read not allowed")
            End If
        End Get
    End Property

    ''' <summary>
    ''' The lookup IDs are plain integers with 0 as the unset default, and this class does not check
    ''' them against other tables.
    ''' </summary>
    Public Property AppointmentStatusID() As Integer
        Get
            Me.CanReadProperty("AppointmentStatusID", True)
            Return Me.mAppointmentStatusID
        End Get
        Set(ByVal value As Integer)
            Me.CanWriteProperty("AppointmentStatusID", True)
            If Not Me.mAppointmentStatusID.Equals(value) Then
                Me.mAppointmentStatusID = value
                Me.PropertyHasChanged("AppointmentStatusID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' InstructorID is written to the appointment row on insert and update.
    ''' </summary>
    Public Property InstructorID() As Integer
        Get
            Me.CanReadProperty("InstructorID", True)
            Return Me.mInstructorID
        End Get
        Set(ByVal value As Integer)
            Me.CanWriteProperty("InstructorID", True)
            If Not Me.mInstructorID.Equals(value) Then
                Me.mInstructorID = value
                Me.PropertyHasChanged("InstructorID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ReceptionistID is written to the appointment row on insert and update.
    ''' </summary>
    Public Property ReceptionistID() As Integer
        Get
            Me.CanReadProperty("ReceptionistID", True)
            Return Me.mReceptionistID
        End Get
        Set(ByVal value As Integer)
            Me.CanWriteProperty("ReceptionistID", True)
            If Not Me.mReceptionistID.Equals(value) Then
                Me.mReceptionistID = value
                Me.PropertyHasChanged("ReceptionistID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' DmvLocationID is written to the appointment row on insert and update.
    ''' </summary>
    Public Property DmvLocationID() As Integer
        Get
            Me.CanReadProperty("DmvLocationID", True)
            Return Me.mDMVLocationID
        End Get
        Set(ByVal value As Integer)
            Me.CanWriteProperty("DmvLocationID", True)
            If Not Me.mDMVLocationID.Equals(value) Then
                Me.mDMVLocationID = value
                Me.PropertyHasChanged("DmvLocationID")
            End If
        End Set
    End Property

    Public Property AppointmentDate() As Date
        Get
            Me.CanReadProperty("AppointmentDate", True)
            ' SmartDate.Date returns the held date. An empty SmartDate yields DateTime.MinValue or
            ' MaxValue, depending on its EmptyIsMin setting.
            Return Me.mAppointmentDate.Date
        End Get
        Set(ByVal value As Date)
            Me.CanWriteProperty("AppointmentDate", True)
            ' The Date is boxed with CObj so SmartDate's Equals(Object) overload compares it with
            ' the held date, and an equal value skips PropertyHasChanged.
            If Not Me.mAppointmentDate.Equals(CObj(value)) Then
                Me.mAppointmentDate.Date = value
                Me.PropertyHasChanged("AppointmentDate")
            End If
        End Set
    End Property

    Public Property AppointmentTime() As Date
        Get
            Me.CanReadProperty("AppointmentTime", True)
            ' AppointmentTime is a full Date, so its time of day travels as part of the DateTime
            ' stored in the AppointmentTime column.
            Return Me.mAppointmentTime.Date
        End Get
        Set(ByVal value As Date)
            Me.CanWriteProperty("AppointmentTime", True)
            If Not Me.mAppointmentTime.Equals(CObj(value)) Then
                Me.mAppointmentTime.Date = value
                Me.PropertyHasChanged("AppointmentTime")
            End If
        End Set
    End Property

    Public Property ArrivingTime() As Date
        Get
            Me.CanReadProperty("ArrivingTime", True)
            ' ArrivingTime is handled like AppointmentTime, and DBValue sends an empty value as
            ' DBNull.
            Return Me.mArrivingTime.Date
        End Get
        Set(ByVal value As Date)
            Me.CanWriteProperty("ArrivingTime", True)
            If Not Me.mArrivingTime.Equals(CObj(value)) Then
                Me.mArrivingTime.Date = value
                Me.PropertyHasChanged("ArrivingTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' PaymentTypeID is written to the appointment row on insert and update.
    ''' </summary>
    Public Property PaymentTypeID() As Integer
        Get
            Me.CanReadProperty("PaymentTypeID", True)
            Return Me.mPaymentTypeID
        End Get
        Set(ByVal value As Integer)
            Me.CanWriteProperty("PaymentTypeID", True)
            If Not Me.mPaymentTypeID.Equals(value) Then
                Me.mPaymentTypeID = value
                Me.PropertyHasChanged("PaymentTypeID")
            End If
        End Set
    End Property

    Public Property Due() As Decimal
        Get
            Me.CanReadProperty("Due", True)
            Return Me.mDue
        End Get
        Set(ByVal value As Decimal)
            Me.CanWriteProperty("Due", True)
            ' Decimal.Equals compares by value, so setting 10.0 where 10 is stored does not mark
            ' the object dirty.
            If Not Me.mDue.Equals(value) Then
                Me.mDue = value
                Me.PropertyHasChanged("Due")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Paid follows the same change rule as Due.
    ''' </summary>
    Public Property Paid() As Decimal
        Get
            Me.CanReadProperty("Paid", True)
            Return Me.mPaid
        End Get
        Set(ByVal value As Decimal)
            Me.CanWriteProperty("Paid", True)
            If Not Me.mPaid.Equals(value) Then
                Me.mPaid = value
                Me.PropertyHasChanged("Paid")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Comment is saved in the Memo column by insert and update and read back from Memo by
    ''' FetchObject.
    ''' </summary>
    Public Property Comment() As String
        Get
            Me.CanReadProperty("Comment", True)
            Return Me.mComment
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("Comment", True)
            If value Is Nothing Then value = String.Empty
            If Not Me.mComment.Equals(value) Then
                Me.mComment = value
                Me.PropertyHasChanged("Comment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Casing has no permission check and no PropertyHasChanged. Changing it neither marks the
    ''' object dirty nor rewrites text already stored, so set it before assigning the values it
    ''' should affect.
    ''' </summary>
    Public Property Casing() As Int32
        Get
            Return mCasing
        End Get
        Set(ByVal value As Int32)
            mCasing = value
        End Set
    End Property
    ''' <summary>
    ''' CSLA uses this value to compare business objects, so two unsaved instances both report 0
    ''' until they are inserted.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object

        Return Me.mDMVAppointmentID

    End Function

#End Region

#Region " Validation Rules "

    Private Sub AddCustomRules()

    End Sub

#End Region

#Region " Shared Validation Rules "

    Private Sub AddSharedCustomRules()

    End Sub

#End Region

#Region " Populate ValidationRules "

    ''' <summary>
    ''' Runs the per-instance custom rules before calling into the base class rule setup.
    ''' </summary>
    Protected Overrides Sub AddInstanceBusinessRules()
        ' add other validation rules
        AddCustomRules()

        MyBase.AddBusinessRules()

    End Sub

    Private Sub AddSharedCommonRules()

    End Sub

    Protected Overrides Sub AddBusinessRules()
        ' add common rules first
        AddSharedCommonRules()

        ' add shared rules
        AddSharedCustomRules()

        MyBase.AddBusinessRules()
    End Sub

#End Region

#Region " Authorization Rules "
    Protected Overrides Sub AddAuthorizationRules()
    End Sub
#End Region

#Region " Factory Methods "

    ''' <summary>
    ''' All four permission checks return True, so as written the SecurityException branches in the
    ''' factory methods and Save are never taken.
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
    ''' DataPortal.Create with no criteria reaches the parameterless DataPortal_Create, which only
    ''' runs validation, so every field keeps its declared default.
    ''' </summary>
    Public Shared Function NewDmvAppointment() As DmvAppointment

        If Not CanAddObject() Then
            Throw New System.Security.SecurityException("User not authorized to add a DmvAppointment")
        End If
        Return Csla.DataPortal.Create(Of DmvAppointment)()
    End Function

    ''' <summary>
    ''' Passing StudentCriteria makes the data portal call the DataPortal_Create overload that takes
    ''' that type, which copies the student's details into the new appointment.
    ''' </summary>
    Public Shared Function NewDmvAppointment(ByVal StudentID As Integer) As DmvAppointment
        If Not CanAddObject() Then
            Throw New System.Security.SecurityException("User not authorized to add a DMV appointment")
        End If
        Return Csla.DataPortal.Create(Of DmvAppointment)(New StudentCriteria(StudentID))
    End Function


    ''' <summary>
    ''' Fetch with Criteria reaches DataPortal_Fetch. An unknown ID surfaces as the DataException
    ''' from FetchObject, which the data portal may wrap before it reaches the caller.
    ''' </summary>
    Public Shared Function GetDmvAppointment(ByVal DMVAppointmentID As Integer) As DmvAppointment

        If Not CanGetObject() Then
            Throw New System.Security.SecurityException("User not authorized to view a DmvAppointment")
        End If
        Return Csla.DataPortal.Fetch(Of DmvAppointment)(New Criteria(DMVAppointmentID))

    End Function

    ''' <summary>
    ''' Deletes by ID without loading the object, because the portal routes the Criteria straight to
    ''' DataPortal_Delete.
    ''' </summary>
    Public Shared Sub DeleteDmvAppointment(ByVal dMVAppointmentID As Integer)

        If Not CanDeleteObject() Then
            Throw New System.Security.SecurityException("User not authorized to remove a DmvAppointment")
        End If
        Csla.DataPortal.Delete(New Criteria(dMVAppointmentID))

    End Sub

    ''' <summary>
    ''' Checks run in order: a deleted object needs delete rights and a new one needs add rights.
    ''' Any object that passes those two tests then needs edit rights, because the last ElseIf is
    ''' reached for new objects too. MyBase.Save then dispatches on IsNew and IsDeleted, and callers
    ''' should use the object it returns.
    ''' </summary>
    Public Overloads Overrides Function Save() As DmvAppointment

        If Me.IsDeleted AndAlso Not CanDeleteObject() Then
            Throw New System.Security.SecurityException("User not authorized to remove a DmvAppointment")
        ElseIf Me.IsNew AndAlso Not CanAddObject() Then
            Throw New System.Security.SecurityException("User not authorized to add a DmvAppointment")
        ElseIf Not CanEditObject() Then
            Throw New System.Security.SecurityException("User not authorized to update a DmvAppointment")
        End If
        Return MyBase.Save()

    End Function

#End Region

#Region " Data Access Portal "

    ''' <summary>
    ''' Serializable because the data portal may carry criteria across a process boundary, and the
    ''' criteria's type alone selects the student-based create overload.
    ''' </summary>
    <Serializable()> Private Class StudentCriteria

        Public StudentID As Integer


        Public Sub New(ByVal StudentID As Integer)
            Me.StudentID = StudentID
        End Sub
    End Class

    ''' <summary>
    ''' Carries a single appointment ID and is shared by the fetch path and both delete paths.
    ''' </summary>
    <Serializable()> Private Class Criteria

        Public DMVAppointmentID As Integer

        Public Sub New(ByVal dMVAppointmentID As Integer)
            Me.DMVAppointmentID = dMVAppointmentID
        End Sub
    End Class


    ''' <summary>
    ''' RunLocal keeps this create on the client instead of sending it through a remote data portal.
    ''' </summary>
    <Csla.RunLocalAttribute()> _
    Protected Overrides Sub DataPortal_Create()
        ValidationRules.CheckRules()

    End Sub


    <Csla.RunLocalAttribute()> _
    Private Overloads Sub DataPortal_Create(ByVal crit As StudentCriteria)
        ' Loads the student and then copies its values into this object's fields, so later edits
        ' to the student do not change this appointment.
        Me.xStudent = Student.GetStudent(crit.StudentID)

        With Me.xStudent
            ' Only the student's own details are copied. Pickup fields, the lookup IDs, dates and
            ' amounts keep their defaults until they are set.
            Me.mStudentID = .StudentID
            Me.mFirstName = .FirstName
            Me.mLastName = .LastName
            Me.mAddress1 = .Address1
            Me.mAddress2 = .Address2
            Me.mCity = .City
            Me.mState = .State
            Me.mZipcode = .Zipcode
            Me.mXstreet = .XStreet
            Me.mHomePhone = .HomePhone
            Me.mWorkPhone = .WorkPhone
            Me.mCellPhone = .CellPhone


        End With

        ' Rules are checked after the copy so the broken-rule state reflects the loaded values.
        Me.ValidationRules.CheckRules()

    End Sub


    ''' <summary>
    ''' Each data routine opens a connection only for its own duration, and Using closes it even
    ''' when the Execute helper throws.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ExecuteFetch(cn, criteria)
        End Using

    End Sub

    ''' <summary>
    ''' Runs one parameterized SELECT and lets FetchObject map the single resulting row onto the
    ''' fields.
    ''' </summary>
    Private Sub ExecuteFetch(ByVal cn As SqlCeConnection, ByVal criteria As Criteria)

        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            ' The LEFT OUTER JOIN keeps the appointment even when no Students row matches, in
            ' which case the student columns come back as DBNull.
            cm.CommandText = "SELECT     [Dmv Appointments].DmvAppointmentID, [Dmv Appointments].AppointmentStatusID, [Dmv Appointments].StudentID, " & _
                        "[Dmv Appointments].InstructorID, [Dmv Appointments].ReceptionistID, [Dmv Appointments].DmvLocationID, " & _
                        "[Dmv Appointments].PickupAddress1, [Dmv Appointments].PickupAddress2, [Dmv Appointments].PickupCity, " & _
                        "[Dmv Appointments].PickupState, [Dmv Appointments].PickupZipcode, [Dmv Appointments].PickupXstreet, [Dmv Appointments].AppointmentDate, " & _
                        "AppointmentTime, [Dmv Appointments].ArrivingTime, [Dmv Appointments].PaymentTypeID, " & _
                        "[Dmv Appointments].Due, [Dmv Appointments].Paid, Memo, Students.FirstName, Students.MiddleName, Students.LastName, " & _
                        "Students.Address1, Students.Address2, Students.City, Students.State, Students.Zipcode, Students.xStreet, Students.HomePhone, Students.WorkPhone, " & _
                        "Students.CellPhone " & _
                        "FROM [Dmv Appointments] LEFT OUTER JOIN Students ON [Dmv Appointments].StudentID = Students.StudentID " & _
                        "WHERE ([Dmv Appointments].DmvAppointmentID = @DmvAppointmentID)"

            cm.Parameters.AddWithValue("@DMVAppointmentID", criteria.DMVAppointmentID)
            ' SafeDataReader returns empty strings and zeros for DBNull columns, which is why the
            ' student fields after the outer join need no null checks.
            Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader)
                FetchObject(dr)
                ' Rules are rechecked only once every field has been loaded.
                Me.ValidationRules.CheckRules()
            End Using
        End Using

    End Sub


    ''' <summary>
    ''' Assigns fields directly rather than through the setters, so Casing is not applied and the
    ''' load does not mark the object dirty.
    ''' </summary>
    Private Sub FetchObject(ByVal dr As Csla.Data.SafeDataReader)
        ' Only the first row is read, and no row at all raises a DataException, leaving the object
        ' unloaded.
        If Not dr.Read() Then
            Throw New DataException("DMV appointment not found")
        End If
        mStudentID = dr.GetInt32("StudentID")
        mFirstName = dr.GetString("FirstName")
        mMiddleName = dr.GetString("MiddleName")
        mLastName = dr.GetString("LastName")
        mHomePhone = dr.GetString("HomePhone")
        mWorkPhone = dr.GetString("WorkPhone")
        mCellPhone = dr.GetString("CellPhone")
        mAddress1 = dr.GetString("Address1")
        mAddress2 = dr.GetString("Address2")
        mCity = dr.GetString("City")
        mState = dr.GetString("State")
        mZipcode = dr.GetString("Zipcode")
        mXstreet = dr.GetString("xStreet")



        Me.mDMVAppointmentID = dr.GetInt32("DMVAppointmentID")
        Me.mInstructorID = dr.GetInt32("InstructorID")
        Me.mAppointmentStatusID = dr.GetInt32("AppointmentStatusID")
        Me.mReceptionistID = dr.GetInt32("ReceptionistID")
        Me.mDMVLocationID = dr.GetInt32("DmvLocationID")
        ' GetSmartDate turns DBNull into an empty SmartDate and keeps each field's current
        ' EmptyIsMin setting.
        Me.mAppointmentDate = dr.GetSmartDate("AppointmentDate", Me.mAppointmentDate.EmptyIsMin)
        Me.mAppointmentTime = dr.GetSmartDate("AppointmentTime", Me.mAppointmentTime.EmptyIsMin)
        Me.mArrivingTime = dr.GetSmartDate("ArrivingTime", Me.mArrivingTime.EmptyIsMin)
        Me.mPaymentTypeID = dr.GetInt32("PaymentTypeID")
        Me.mDue = dr.GetDecimal("Due")
        Me.mPaid = dr.GetDecimal("Paid")
        Me.mPickupAddress1 = dr.GetString("PickupAddress1")
        Me.mPickupAddress2 = dr.GetString("PickupAddress2")
        Me.mPickupCity = dr.GetString("PickupCity")
        Me.mPickupState = dr.GetString("PickupState")
        Me.mPickupZipcode = dr.GetString("PickupZipcode")
        Me.mPickupXstreet = dr.GetString("PickupXStreet")
        Me.mComment = dr.GetString("Memo")

    End Sub


    ''' <summary>
    ''' Called by Save for a new object, and uses its own connection, which is also used afterwards
    ''' to read back the new ID.
    ''' </summary>
    Protected Overrides Sub DataPortal_Insert()

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ExecuteInsert(cn)
        End Using

    End Sub

    Private Sub ExecuteInsert(ByVal cn As SqlCeConnection)

        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            ' Only appointment columns are inserted, without the student's name, address or phone
            ' fields, and EntryDate is stamped with the current local time.
            cm.CommandText = "INSERT INTO [Dmv Appointments] (AppointmentStatusID, StudentID, InstructorID, ReceptionistID, DmvLocationID, " & _
                            "PickupAddress1, PickupAddress2, PickupCity, PickupState, PickupZipcode, PickupXStreet, AppointmentDate, AppointmentTime, " & _
                            "ArrivingTime, PaymentTypeID, Due, Paid, Memo, EntryDate) VALUES(@AppointmentStatusID,@StudentID,@InstructorID,@ReceptionistID,@DmvLocationID," & _
                            "@PickupAddress1,@PickupAddress2,@PickupCity,@PickupState,@PickupZipcode,@PickupXStreet,@AppointmentDate,@AppointmentTime," & _
                            "@ArrivingTime,@PaymentTypeID,@Due,@Paid,@Memo,@EntryDate)"

            cm.Parameters.AddWithValue("@AppointmentStatusID", mAppointmentStatusID)
            cm.Parameters.AddWithValue("@StudentID", mStudentID)
            cm.Parameters.AddWithValue("@InstructorID", mInstructorID)
            cm.Parameters.AddWithValue("@ReceptionistID", mReceptionistID)
            cm.Parameters.AddWithValue("@DMVLocationID", mDMVLocationID)
            cm.Parameters.AddWithValue("@PickupAddress1", mPickupAddress1)
            cm.Parameters.AddWithValue("@PickupAddress2", mPickupAddress2)
            cm.Parameters.AddWithValue("@PickupCity", mPickupCity)
            cm.Parameters.AddWithValue("@PickupState", mPickupState)
            cm.Parameters.AddWithValue("@PickupZipcode", mPickupZipcode)
            cm.Parameters.AddWithValue("@PickupXStreet", mPickupXstreet)
            ' DBValue sends DBNull for an empty SmartDate instead of a placeholder date.
            cm.Parameters.AddWithValue("@AppointmentDate", mAppointmentDate.DBValue)
            cm.Parameters.AddWithValue("@AppointmentTime", mAppointmentTime.DBValue)
            cm.Parameters.AddWithValue("@ArrivingTime", mArrivingTime.DBValue)
            cm.Parameters.AddWithValue("@PaymentTypeID", mPaymentTypeID)
            cm.Parameters.AddWithValue("@Due", mDue)
            cm.Parameters.AddWithValue("@Paid", mPaid)
            cm.Parameters.AddWithValue("@Memo", mComment)
            cm.Parameters.AddWithValue("@EntryDate", Date.Now)
            cm.ExecuteNonQuery()

            ' @@IDENTITY is read on the same open connection right after the insert, so it returns
            ' the identity value that this insert generated.
            Using cmdQuery As New SqlCeCommand
                cmdQuery.Connection = cn
                cmdQuery.CommandType = CommandType.Text
                cmdQuery.CommandText = "Select @@IDENTITY"
                Dim x As Object = cmdQuery.ExecuteScalar
                ' Storing the new ID lets GetIdValue, later updates and deletes address the row
                ' that was just written.
                mDMVAppointmentID = CInt(x)
            End Using


        End Using

    End Sub

    ''' <summary>
    ''' Called by Save for an existing object. The IsDirty test skips the UPDATE when nothing has
    ''' changed, though the connection is still opened.
    ''' </summary>
    Protected Overrides Sub DataPortal_Update()


        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            If MyBase.IsDirty Then ExecuteUpdate(cn)
        End Using

    End Sub

    Private Sub ExecuteUpdate(ByVal cn As SqlCeConnection)

        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            ' Writes every appointment column whichever one changed, stamps ChangeDate and matches
            ' the row by DMVAppointmentID. As with insert, the student fields are not written.
            cm.CommandText = "Update [Dmv Appointments] set AppointmentStatusID=@AppointmentStatusID,StudentID=@StudentID,InstructorID=@InstructorID,ReceptionistID=@ReceptionistID,DmvLocationID=@DmvLocationID,PickupAddress1=@PickupAddress1,PickupAddress2=@PickupAddress2,PickupCity=@PickupCity,PickupState=@PickupState,PickupZipcode=@PickupZipcode,PickupXStreet=@PickupXStreet,AppointmentDate=@AppointmentDate,AppointmentTime=@AppointmentTime,ArrivingTime=@ArrivingTime,PaymentTypeID=@PaymentTypeID,Due=@Due,Paid=@Paid,Memo=@Memo,ChangeDate=@ChangeDate Where DMVAppointmentID=@DMVAppointmentID"


            cm.Parameters.AddWithValue("@DmvAppointmentID", mDMVAppointmentID)
            cm.Parameters.AddWithValue("@AppointmentStatusID", mAppointmentStatusID)
            cm.Parameters.AddWithValue("@StudentID", mStudentID)
            cm.Parameters.AddWithValue("@InstructorID", mInstructorID)
            cm.Parameters.AddWithValue("@ReceptionistID", mReceptionistID)
            cm.Parameters.AddWithValue("@DmvLocationID", mDMVLocationID)
            cm.Parameters.AddWithValue("@PickupAddress1", mPickupAddress1)
            cm.Parameters.AddWithValue("@PickupAddress2", mPickupAddress2)
            cm.Parameters.AddWithValue("@PickupCity", mPickupCity)
            cm.Parameters.AddWithValue("@PickupState", mPickupState)
            cm.Parameters.AddWithValue("@PickupZipcode", mPickupZipcode)
            cm.Parameters.AddWithValue("@PickupXStreet", mPickupXstreet)
            cm.Parameters.AddWithValue("@AppointmentDate", mAppointmentDate.DBValue)
            cm.Parameters.AddWithValue("@AppointmentTime", mAppointmentTime.DBValue)
            cm.Parameters.AddWithValue("@ArrivingTime", mArrivingTime.DBValue)
            cm.Parameters.AddWithValue("@PaymentTypeID", mPaymentTypeID)
            cm.Parameters.AddWithValue("@Due", mDue)
            cm.Parameters.AddWithValue("@Paid", mPaid)
            cm.Parameters.AddWithValue("@Memo", mComment)
            cm.Parameters.AddWithValue("@ChangeDate", Date.Now)
            cm.ExecuteNonQuery()
        End Using

    End Sub


    Protected Overrides Sub DataPortal_DeleteSelf()

        ' Reuses the criteria-based delete with this object's own ID, so deleting a loaded object
        ' runs the same SQL as DeleteDmvAppointment.
        DataPortal_Delete(New Criteria(mDMVAppointmentID))

    End Sub

    Private Sub DataPortal_Delete(ByVal criteria As Criteria)


        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()

            ExecuteDelete(cn, criteria)
        End Using

    End Sub

    ''' <summary>
    ''' Runs a single parameterized DELETE on the connection opened by DataPortal_Delete.
    ''' </summary>
    Private Sub ExecuteDelete(ByVal cn As SqlCeConnection, ByVal criteria As Criteria)

        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            cm.CommandText = "Delete From [DMV Appointments] Where DMVAppointmentID=@DMVAppointmentID"

            cm.Parameters.AddWithValue("@DMVAppointmentID", criteria.DMVAppointmentID)
            ' The affected-row count is ignored, so an ID with no matching row completes without
            ' an error.
            cm.ExecuteNonQuery()
        End Using

    End Sub

#End Region


End Class
