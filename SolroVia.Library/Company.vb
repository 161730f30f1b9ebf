' Company is a CSLA editable business object for one company record, stored in the Company table
' of a SQL Server Compact database. Each text setter turns Nothing into an empty string and
' applies the casing rule chosen through Casing, then reports the change so CSLA tracks dirtiness
' and reruns validation. The factory methods and Save first check the shared Can* permissions and
' then go through DataPortal. DataPortal calls DataPortal_Create, DataPortal_Fetch,
' DataPortal_Insert, DataPortal_Update or the delete routines. Fetch has no key and loads the
' first row of the table, while the insert, update and delete routines key on CompanyID, which
' Criteria and ExistsCommand carry.
Imports System.Data.SqlServerCe
Imports Csla

''' <summary>
''' The Serializable attribute is needed because DataPortal may copy the object across a process
''' boundary. ExistsCommand and Criteria carry it for the same reason.
''' </summary>
<Serializable()> _
Public Class Company
    Inherits BusinessBase(Of Company)

#Region " Business Methods "

    Private mCompanyID As Integer
    ''' <summary>
    ''' The string fields start as String.Empty so that the Equals calls in the setters never run on
    ''' a null field before a fetch fills them.
    ''' </summary>
    Private mCompanyName As String = String.Empty
    Private mContactName As String = String.Empty
    Private mAddress1 As String = String.Empty
    Private mAddress2 As String = String.Empty
    Private mCity As String = String.Empty
    Private mState As String = String.Empty
    Private mZipcode As String = String.Empty
    Private mTelePhone1 As String = String.Empty
    Private mTelephone2 As String = String.Empty
    Private mFax As String = String.Empty
    Private mEmail As String = String.Empty
    Private mWebsite As String = String.Empty
    Private mDrivingSchoolLicense As String = ""
    ''' <summary>
    ''' The True argument makes an empty date count as the minimum date. FetchObject passes
    ''' EmptyIsMin back in, so fetched dates keep the same setting.
    ''' </summary>
    Private mDSExpireDate As New SmartDate(True)
    Private mTrafficSchoolLicense As String = ""
    Private mTSExpireDate As New SmartDate(True)
    Private mComments As String = ""
    ''' <summary>
    ''' This field is set only by DataPortal_Create and is read only as a flag inside FullAddress.
    ''' It never holds a built address.
    ''' </summary>
    Private mFullAddress As String

    ''' <summary>
    ''' This will be used by individual object properties (such as name, 
    ''' lastname and other text fields) to the casing rules (such as upper
    ''' or lower casing that has been set by the user
    ''' </summary>
    ''' <remarks></remarks>
    Private mCasing As Integer

    <System.ComponentModel.DataObjectField(True, True)> _
    Public ReadOnly Property CompanyID() As Integer
        Get
            ' With True as the second argument, CanReadProperty throws a SecurityException when
            ' reading is denied instead of returning False.
            Me.CanReadProperty("CompanyID", True)
            Return mCompanyID
        End Get
    End Property

    Public Property CompanyName() As String
        Get
            Me.CanReadProperty("CompanyName", True)
            Return mCompanyName
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("CompanyName", True)
            ' Nothing is turned into an empty string first, so the comparison and the casing calls
            ' below never run on a null reference.
            If value Is Nothing Then value = String.Empty
            ' The check compares the raw incoming value with the stored value, which has already
            ' been cased. For example, with UpperCase, storing "ACME" and then setting "acme"
            ' counts as a change: the field is assigned "ACME" again and a change is reported.
            If Not mCompanyName.Equals(value) Then
                ' mCasing is an Integer compared against CasingType members, so it has to hold one
                ' of those enum values. Only the four listed cases assign the field.
                Select Case mCasing
                    Case CasingType.None
                        'even though it's the same it's still necessary 
                        'to assign it to the private variable when casing is none.
                        mCompanyName = value
                    Case CasingType.LowerCase
                        mCompanyName = value.ToLower()
                    Case CasingType.UpperCase
                        mCompanyName = value.ToUpper()
                    Case CasingType.ProperCase
                        ' StrConv with ProperCase capitalizes the first letter of each word and
                        ' lowercases the rest, so "ACME driving school" becomes "Acme Driving
                        ' School".
                        mCompanyName = StrConv(value, VbStrConv.ProperCase)
                End Select
                ' PropertyHasChanged marks the object dirty, reruns the validation rules for this
                ' property and raises the change notification that data binding listens to.
                Me.PropertyHasChanged("CompanyName")
            End If
        End Set
    End Property


    Public Property ContactName() As String
        Get
            Me.CanReadProperty("ContactName", True)
            Return mContactName
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("ContactName", True)
            If value Is Nothing Then value = String.Empty
            If Not mContactName.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        'even though it's the same it's still necessary 
                        'to assign it to the private variable when casing is none.
                        mContactName = value
                    Case CasingType.LowerCase
                        mContactName = value.ToLower()
                    Case CasingType.UpperCase
                        mContactName = value.ToUpper()
                    Case CasingType.ProperCase
                        mContactName = StrConv(value, VbStrConv.ProperCase)
                End Select
                Me.PropertyHasChanged("ContactName")
            End If
        End Set
    End Property

    Public Property Address1() As String
        Get
            Me.CanReadProperty("Address1", True)
            Return mAddress1
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("Address1", True)
            If value Is Nothing Then value = String.Empty
            If Not mAddress1.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        'even though it's the same it's still necessary 
                        'to assign it to the private variable when casing is none.
                        mAddress1 = value
                    Case CasingType.LowerCase
                        mAddress1 = value.ToLower()
                    Case CasingType.UpperCase
                        mAddress1 = value.ToUpper()
                    Case CasingType.ProperCase
                        mAddress1 = StrConv(value, VbStrConv.ProperCase)
                End Select
                Me.PropertyHasChanged("Address1")
            End If
        End Set
    End Property

    Public Property Address2() As String
        Get
            Me.CanReadProperty("Address2", True)
            Return mAddress2
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("Address2", True)
            If value Is Nothing Then value = String.Empty
            If Not mAddress2.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        'even though it's the same it's still necessary 
                        'to assign it to the private variable when casing is none.
                        mAddress2 = value
                    Case CasingType.LowerCase
                        mAddress2 = value.ToLower()
                    Case CasingType.UpperCase
                        mAddress2 = value.ToUpper()
                    Case CasingType.ProperCase
                        mAddress2 = StrConv(value, VbStrConv.ProperCase)
                End Select
                Me.PropertyHasChanged("Address2")
            End If
        End Set
    End Property

    Public Property City() As String
        Get
            Me.CanReadProperty("City", True)
            Return mCity
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("City", True)
            If value Is Nothing Then value = String.Empty
            If Not mCity.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        'even though it's the same it's still necessary 
                        'to assign it to the private variable when casing is none.
                        mCity = value
                    Case CasingType.LowerCase
                        mCity = value.ToLower()
                    Case CasingType.UpperCase
                        mCity = value.ToUpper()
                    Case CasingType.ProperCase
                        mCity = StrConv(value, VbStrConv.ProperCase)
                End Select
                Me.PropertyHasChanged("City")
            End If
        End Set
    End Property

    Public Property State() As String
        Get
            Me.CanReadProperty("State", True)
            Return mState
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("State", True)
            If value Is Nothing Then value = String.Empty
            If Not mState.Equals(value) Then
                ' State is always uppercased, whatever the Casing setting, so "nv" is stored as
                ' "NV".
                mState = value.ToUpper()
                Me.PropertyHasChanged("State")
            End If
        End Set
    End Property

    Public Property Zipcode() As String
        Get
            Me.CanReadProperty("Zipcode", True)
            Return mZipcode
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("Zipcode", True)
            If value Is Nothing Then value = String.Empty
            If Not mZipcode.Equals(value) Then
                ' Zipcode, the telephone and fax numbers, Email, Website and Comments are stored
                ' exactly as given, with no casing rule.
                mZipcode = value
                Me.PropertyHasChanged("Zipcode")
            End If
        End Set
    End Property

    Public Property Telephone1() As String
        Get
            Me.CanReadProperty("Telephone1", True)
            Return mTelePhone1
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("Telephone1", True)
            If value Is Nothing Then value = String.Empty
            If Not mTelePhone1.Equals(value) Then
                mTelePhone1 = value
                Me.PropertyHasChanged("Telephone1")
            End If
        End Set
    End Property

    Public Property Telephone2() As String
        Get
            Me.CanReadProperty("Telephone2", True)
            Return mTelephone2
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("Telephone2", True)
            If value Is Nothing Then value = String.Empty
            If Not mTelephone2.Equals(value) Then
                mTelephone2 = value
                Me.PropertyHasChanged("Telephone2")
            End If
        End Set
    End Property

    Public Property Fax() As String
        Get
            Me.CanReadProperty("Fax", True)
            Return mFax
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("Fax", True)
            If value Is Nothing Then value = String.Empty
            If Not mFax.Equals(value) Then
                mFax = value
                Me.PropertyHasChanged("Fax")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The license numbers follow the same casing rule as the name and address fields.
    ''' </summary>
    Public Property DrivingSchoolLicense() As String
        Get
            Me.CanReadProperty("DrivingSchoolLicense", True)
            Return mDrivingSchoolLicense
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("DrivingSchoolLicense", True)
            If value Is Nothing Then value = String.Empty
            If Not mDrivingSchoolLicense.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        'even though it's the same it's still necessary 
                        'to assign it to the private variable when casing is none.
                        mDrivingSchoolLicense = value
                    Case CasingType.LowerCase
                        mDrivingSchoolLicense = value.ToLower()
                    Case CasingType.UpperCase
                        mDrivingSchoolLicense = value.ToUpper()
                    Case CasingType.ProperCase
                        mDrivingSchoolLicense = StrConv(value, VbStrConv.ProperCase)
                End Select
                Me.PropertyHasChanged("DrivingSchoolLicense")
            End If
        End Set
    End Property

    Public Property DSExpireDate() As String
        Get
            Me.CanReadProperty("DSExpireDate", True)
            Return mDSExpireDate.Text
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("DSExpireDate", True)
            ' This setter does not turn Nothing into an empty string, unlike DSExpireDateString.
            ' Both properties write the same SmartDate but report different property names.
            If Not mDSExpireDate.Equals(value) Then
                ' Setting Text parses the string into the SmartDate. An empty string gives an
                ' empty date, which counts as the minimum because of the True passed when the
                ' field was created.
                mDSExpireDate.Text = value
                Me.PropertyHasChanged("DSExpireDate")
            End If
        End Set
    End Property

    Public Property DSExpireDateString() As String
        'Use this to avoid hiding the mDSExpireDate and causing 
        'problems with validation
        Get
            Me.CanReadProperty("DSExpireDateString", True)
            Return mDSExpireDate.Text
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("DSExpireDateString", True)
            If value Is Nothing Then value = String.Empty
            ' A changed value is reported under DSExpireDateString only, so validation and binding
            ' for this name react while DSExpireDate does not.
            If Not mDSExpireDate.Equals(value) Then
                mDSExpireDate.Text = value
                Me.PropertyHasChanged("DSExpireDateString")
            End If
        End Set
    End Property

    Public Property TrafficSchoolLicense() As String
        Get
            Me.CanReadProperty("TrafficSchoolLicense", True)
            Return mTrafficSchoolLicense
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("TrafficSchoolLicense", True)
            If value Is Nothing Then value = String.Empty
            If Not mTrafficSchoolLicense.Equals(value) Then
                Select Case mCasing
                    Case CasingType.None
                        'even though it's the same it's still necessary 
                        'to assign it to the private variable when casing is none.
                        mTrafficSchoolLicense = value
                    Case CasingType.LowerCase
                        mTrafficSchoolLicense = value.ToLower()
                    Case CasingType.UpperCase
                        mTrafficSchoolLicense = value.ToUpper()
                    Case CasingType.ProperCase
                        mTrafficSchoolLicense = StrConv(value, VbStrConv.ProperCase)
                End Select
                Me.PropertyHasChanged("TrafficSchoolLicense")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TSExpireDate and TSExpireDateString share mTSExpireDate in the same way the two DSExpireDate
    ''' properties share mDSExpireDate.
    ''' </summary>
    Public Property TSExpireDate() As String
        Get
            Me.CanReadProperty("TSExpireDate", True)
            Return mTSExpireDate.Text
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("TSExpireDate", True)
            If Not mTSExpireDate.Equals(value) Then
                mTSExpireDate.Text = value
                Me.PropertyHasChanged("TSExpireDate")
            End If
        End Set
    End Property

    Public Property TSExpireDateString() As String
        'Use this to avoid hiding the mTSExpireDate and causing 
        'problems with validation
        Get
            Me.CanReadProperty("TSExpireDateString", True)
            Return mTSExpireDate.Text
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("TSExpireDateString", True)
            If value Is Nothing Then value = String.Empty
            If Not mTSExpireDate.Equals(value) Then
                mTSExpireDate.Text = value
                Me.PropertyHasChanged("TSExpireDateString")
            End If
        End Set
    End Property

    Public Property Email() As String
        Get
            Me.CanReadProperty("Email", True)
            Return mEmail
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("Email", True)
            If value Is Nothing Then value = String.Empty
            If Not mEmail.Equals(value) Then
                mEmail = value
                Me.PropertyHasChanged("Email")
            End If
        End Set
    End Property

    Public Property Website() As String
        Get
            Me.CanReadProperty("Website", True)
            Return mWebsite
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("Website", True)
            If value Is Nothing Then value = String.Empty
            If Not mWebsite.Equals(value) Then
                mWebsite = value
                Me.PropertyHasChanged("Website")
            End If
        End Set
    End Property

    Public Property Comments() As String
        Get
            Me.CanReadProperty("Comments", True)
            Return mComments
        End Get
        Set(ByVal value As String)
            Me.CanWriteProperty("Comments", True)
            If value Is Nothing Then value = String.Empty
            If Not mComments.Equals(value) Then
                mComments = value
                Me.PropertyHasChanged("Comments")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The address is rebuilt from the individual fields on each read and is not stored. Reading it
    ''' requires read permission on all five address fields.
    ''' </summary>
    Public ReadOnly Property FullAddress() As String
        Get
            Dim Result As String = Nothing
            If Me.CanReadProperty("Address1", True) AndAlso _
                Me.CanReadProperty("Address2", True) AndAlso _
                Me.CanReadProperty("City", True) AndAlso _
                Me.CanReadProperty("State", True) AndAlso _
                Me.CanReadProperty("Zipcode", True) Then
                ' DataPortal_Create sets mFullAddress to "", and VB treats "" as equal to Nothing,
                ' so a newly created object returns Nothing here. A fetched object is not new, so
                ' it builds the address.
                If Me.IsNew And mFullAddress = Nothing Then Return Result
                Result &= mAddress1
                ' Because "" = Nothing is True for VB strings, an empty Address2 is left out. For
                ' example, "12 Main St", "", "Reno", "NV", "89501" gives "12 Main St" and then
                ' "Reno, NV 89501" on a second line.
                If mAddress2 <> Nothing Then Result &= vbCrLf & mAddress2
                ' Result begins as Nothing, and concatenating Nothing acts like concatenating an
                ' empty string, so the first append yields just mAddress1.
                Result &= vbCrLf & mCity & ", " & mState & " " & mZipcode
                Return Result
            Else
                Throw New System.Security.SecurityException("Property read not allowed")
            End If
        End Get
    End Property

    ''' <summary>
    ''' Casing has no permission check and does not mark the object dirty, and it is not saved to
    ''' the database. It affects only values assigned after it is set, so callers must set it before
    ''' filling the text properties.
    ''' </summary>
    Public Property Casing() As Integer
        Get
            Return mCasing
        End Get
        Set(ByVal value As Integer)
            mCasing = value
        End Set
    End Property

    ''' <summary>
    ''' IsValid and IsDirty only forward to the base class, which combines this object's broken
    ''' rules and change state.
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

    '-- The Object ID Generally "Generated in the database" will be returned as the
    '-- return value of the object's unique identifier (the primary key "most commonly"

    Protected Overrides Function GetIdValue() As Object
        ' CSLA uses the value returned here as the object's identity. A new, unsaved object
        ' returns 0 until DataPortal_Insert assigns the generated key.
        Return mCompanyID
    End Function

#End Region

#Region " Validation Rules "

    Private Sub AddCustomRules()
        'Explicit rules for this class go here.
    End Sub

    Private Sub AddSharedCustomRules()
        'Explicit "SHARED" rules for this class go here.
    End Sub

    ''' <summary>
    ''' Per-instance rules are added here before the base class adds its own. AddCustomRules is
    ''' currently empty.
    ''' </summary>
    Protected Overrides Sub AddInstanceBusinessRules()
        AddCustomRules()
        MyBase.AddInstanceBusinessRules()
    End Sub

    Private Sub AddSharedCommonRules()
        'Common "SHARED" rules for this class go here.
    End Sub

    ''' <summary>
    ''' Shared rules are registered once per type. Both helpers called here are empty, so no
    ''' validation rules exist yet, and CheckRules finds nothing broken.
    ''' </summary>
    Protected Overrides Sub AddBusinessRules()
        AddSharedCommonRules()
        AddSharedCustomRules()
        MyBase.AddBusinessRules()
    End Sub

#End Region

#Region " Authorization Rules "

    ''' <summary>
    ''' No roles are registered, so the CanReadProperty and CanWriteProperty checks in the
    ''' properties have no role restrictions to apply.
    ''' </summary>
    Protected Overrides Sub AddAuthorizationRules()

    End Sub

    ''' <summary>
    ''' Each Can* function returns True, so the SecurityException branches in the factory methods
    ''' and in Save are never taken as written.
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

#End Region

#Region " Factory Methods "

    Public Shared Function NewCompany() As Company
        If Not CanAddObject() Then
            Throw New System.Security.SecurityException("User not authorized to add Company Information.")
        End If
        ' DataPortal.Create ends in DataPortal_Create, which runs locally because of its RunLocal
        ' attribute.
        Return DataPortal.Create(Of Company)()
    End Function

    Public Shared Function GetCompany() As Company
        If Not CanGetObject() Then
            Throw New System.Security.SecurityException("User not authorized to view Company Information.")
        End If
        ' No criteria are passed, so DataPortal.Fetch calls the parameterless DataPortal_Fetch,
        ' which loads the first Company row.
        Return DataPortal.Fetch(Of Company)()
    End Function


    ''' <summary>
    ''' This deletes by key without loading the object. DataPortal routes the Criteria object to
    ''' DataPortal_Delete(Criteria).
    ''' </summary>
    Public Shared Sub DeleteCompany(ByVal CompanyID As Integer)
        If Not CanDeleteObject() Then Throw New System.Security.SecurityException("User not authorized to remove Company Information.")
        DataPortal.Delete(New Criteria(CompanyID))
    End Sub

    ''' <summary>
    ''' The checks run in order: delete permission for a deleted object, add permission for a new
    ''' one, and edit permission in every case. A new object therefore needs both add and edit
    ''' rights.
    ''' </summary>
    Public Overloads Overrides Function Save() As Company
        If Me.IsDeleted AndAlso Not CanDeleteObject() Then
            Throw New System.Security.SecurityException("User not authorized to remove Company Information.")
        End If
        If Me.IsNew AndAlso Not CanAddObject() Then
            Throw New System.Security.SecurityException("User not authorized to add Company Information.")
        End If
        If Not CanEditObject() Then
            Throw New System.Security.SecurityException("User not authorized to update Company Information.")
        End If
        ' The base Save sends the object through DataPortal, which calls DataPortal_DeleteSelf,
        ' DataPortal_Insert or DataPortal_Update depending on IsDeleted and IsNew. Callers must
        ' use the returned instance, which can be a different object from this one.
        Return MyBase.Save()
    End Function

#End Region

#Region " Custom Factories "


#End Region

#Region " Data Access "

    ''' <summary>
    ''' used to define the object and insert default values when the object
    ''' is first created
    ''' </summary>
    ''' <remarks></remarks>
    <RunLocal()> _
    Protected Overrides Sub DataPortal_Create()
        ' Setting this to "" makes FullAddress return Nothing while the object is still new.
        mFullAddress = ""
        ' Running the rules at once means IsValid is correct before the user edits anything.
        ValidationRules.CheckRules()
    End Sub


#Region " Server-Side Code "

    ''' <summary>
    ''' The connection is opened here and closed by the Using block once ExecuteFetch returns or
    ''' throws.
    ''' </summary>
    Private Sub DataPortal_Fetch()
        Using cn As New SqlCeConnection(SolroViaDBConnection)
            cn.Open()
            ExecuteFetch(cn)
        End Using
    End Sub

    Private Sub ExecuteFetch(ByVal cn As SqlCeConnection)
        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            ' The query has no key filter because of "Where 1=1", so every Company row is returned
            ' and FetchObject reads only the first one.
            cm.CommandText = "SELECT CompanyID, CompanyName, " & _
                    "ContactName, Address1, Address2, City, [State], Zipcode, " & _
                    "Telephone1, Telephone2, Fax, Email, Website, " & _
                    "DrivingSchoolLicense, DSExpireDate, " & _
                    "TrafficSchoolLicense, TSExpireDate, Comments " & _
                    "FROM Company Where 1=1"

            ' SafeDataReader returns empty values in place of database NULLs, so the string fields
            ' never receive DBNull.
            Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader)
                FetchObject(dr)
                ' The rules are checked after loading so that the broken-rule state reflects the
                ' stored data.
                ValidationRules.CheckRules()
            End Using
        End Using
    End Sub

    Private Sub FetchObject(ByVal dr As Csla.Data.SafeDataReader)
        ' An empty Company table raises a DataException, and GetCompany passes it on to the
        ' caller.
        If Not dr.Read() Then
            Throw New DataException("Company not found")
        End If
        mCompanyID = dr.GetInt32("CompanyID")
        mCompanyName = dr.GetString("CompanyName")
        mContactName = dr.GetString("ContactName")
        mAddress1 = dr.GetString("Address1")
        mAddress2 = dr.GetString("Address2")
        mCity = dr.GetString("City")
        mState = dr.GetString("State")
        mZipcode = dr.GetString("Zipcode")
        mTelePhone1 = dr.GetString("TelePhone1")
        mTelephone2 = dr.GetString("Telephone2")
        mFax = dr.GetString("Fax")
        mEmail = dr.GetString("Email")
        mWebsite = dr.GetString("Website")
        mDrivingSchoolLicense = dr.GetString("DrivingSchoolLicense")
        ' GetSmartDate turns a NULL column into an empty SmartDate, keeping the field's EmptyIsMin
        ' setting.
        mDSExpireDate = dr.GetSmartDate("DSExpireDate", mDSExpireDate.EmptyIsMin)
        mTrafficSchoolLicense = dr.GetString("TrafficSchoolLicense")
        mTSExpireDate = dr.GetSmartDate("TSExpireDate", mTSExpireDate.EmptyIsMin)
        mComments = dr.GetString("Comments")

        ' MarkOld clears IsNew and IsDirty, so a later Save sends this object to DataPortal_Update
        ' rather than DataPortal_Insert.
        MarkOld()
    End Sub

    ''' <summary>
    ''' The TransactionScope attribute makes DataPortal run the insert and the identity lookup
    ''' inside one transaction.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
      Protected Overrides Sub DataPortal_Insert()
        Using cn As New SqlCeConnection(SolroViaDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand
                cm.CommandType = CommandType.Text
                cm.CommandText = ("Insert into Company(CompanyName, " & _
                "ContactName, Address1,Address2,City, State, Zipcode, Telephone1" & _
                ",Telephone2,Fax,Email,Website,DrivingSchoolLicense,DSExpireDate" & _
                ", TrafficSchoolLicense, TSExpireDate, Comments) Values(" & _
                "@CompanyName,@ContactName,@Address1,@Address2,@City,@State,@Zipcode,@Telephone1" & _
                ",@Telephone2,@Fax,@Email,@Website,@DrivingSchoolLicense,@DSExpireDate" & _
                ",@TrafficSchoolLicense,@TSExpireDate,@Comments)")
                cm.Parameters.AddWithValue("@CompanyName", mCompanyName)
                cm.Parameters.AddWithValue("@ContactName", mContactName)
                cm.Parameters.AddWithValue("@Address1", mAddress1)
                cm.Parameters.AddWithValue("@Address2", mAddress2)
                cm.Parameters.AddWithValue("@City", mCity)
                cm.Parameters.AddWithValue("@State", mState)
                cm.Parameters.AddWithValue("@Zipcode", mZipcode)
                cm.Parameters.AddWithValue("@Telephone1", mTelePhone1)
                cm.Parameters.AddWithValue("@TelePhone2", mTelephone2)
                cm.Parameters.AddWithValue("@Fax", mFax)
                cm.Parameters.AddWithValue("@Email", mEmail)
                cm.Parameters.AddWithValue("@Website", mWebsite)
                cm.Parameters.AddWithValue("@DrivingSchoolLicense", mDrivingSchoolLicense)
                ' DBValue turns an empty date into a database NULL and otherwise passes the date
                ' itself.
                cm.Parameters.AddWithValue("@DSExpireDate", mDSExpireDate.DBValue)
                cm.Parameters.AddWithValue("@TrafficSchoolLicense", mTrafficSchoolLicense)
                cm.Parameters.AddWithValue("@TSExpireDate", mTSExpireDate.DBValue)
                cm.Parameters.AddWithValue("@Comments", mComments)

                ' The insert must finish before the identity query, because @@IDENTITY returns the
                ' last identity value generated on this connection.
                cm.ExecuteNonQuery()

                'First create another command and set its connection
                Using cmd As New SqlCeCommand
                    ' The second command reuses the same open connection. On a new connection,
                    ' @@IDENTITY would not see the row just inserted.
                    cmd.Connection = cn
                    cmd.CommandType = CommandType.Text
                    'Set the command statement You must use the brackets around table names 
                    'that contain spaces
                    cmd.CommandText = "Select @@IDENTITY"

                    'Since we are returning a single value, 
                    'we can skip the overhead of an SQLReader and just 
                    'execute ExecuteScalar Generally you would not use 
                    'ExecuteScalar for Inserts unless you were asking 
                    'for the primary key to be returned as below.  
                    'This is typically done when the primary key is 
                    'created by SQL server and not when the primary key is 
                    'created by the client. this is typically the ID Column
                    'and commonly used for an "Autonumber"

                    Dim newID = cmd.ExecuteScalar()
                    ' Storing the new key lets later updates and deletes, and GetIdValue, address
                    ' this row.
                    mCompanyID = CInt(newID)
                End Using
            End Using
        End Using
    End Sub

    Protected Overrides Sub DataPortal_Update()
        Using cn As New SqlCeConnection(SolroViaDBConnection)
            cn.Open()
            ' to check if the object has been modified before updating
            ' object
            If MyBase.IsDirty Then
                ' The update command is built and run only when the base class reports changes, so
                ' saving an unchanged object does nothing in the database.
                Using cm As SqlCeCommand = cn.CreateCommand
                    Dim sql As String = "Update Company Set CompanyName=@CompanyName," & _
                                    "ContactName=@ContactName,Address1=@Address1,Address2=@Address2,City=@City,State=@State," & _
                                    "Zipcode=@Zipcode,Telephone1=@Telephone1,Telephone2=@Telephone2," & _
                                    "Fax=@Fax,Email=@Email,Website=@Website,DrivingSchoolLicense=@DrivingSchoolLicense," & _
                                    "DSExpireDate=@DSExpireDate,TrafficSchoolLicense=@TrafficSchoolLicense," & _
                                    "TSExpireDate=@TSExpireDate,Comments=@Comments "
                    ' The WHERE clause limits the update to the row whose key was loaded by
                    ' FetchObject or assigned by DataPortal_Insert.
                    sql &= "Where CompanyID=@CompanyID;"
                    cm.CommandType = CommandType.Text
                    cm.CommandText = sql

                    cm.Parameters.AddWithValue("@CompanyName", mCompanyName)
                    cm.Parameters.AddWithValue("@ContactName", mContactName)
                    cm.Parameters.AddWithValue("@Address1", mAddress1)
                    cm.Parameters.AddWithValue("@Address2", mAddress2)
                    cm.Parameters.AddWithValue("@City", mCity)
                    cm.Parameters.AddWithValue("@State", mState)
                    cm.Parameters.AddWithValue("@Zipcode", mZipcode)
                    cm.Parameters.AddWithValue("@Telephone1", mTelePhone1)
                    cm.Parameters.AddWithValue("@TelePhone2", mTelephone2)
                    cm.Parameters.AddWithValue("@Fax", mFax)
                    cm.Parameters.AddWithValue("@Email", mEmail)
                    cm.Parameters.AddWithValue("@Website", mWebsite)
                    cm.Parameters.AddWithValue("@DrivingSchoolLicense", mDrivingSchoolLicense)
                    cm.Parameters.AddWithValue("@DSExpireDate", mDSExpireDate.DBValue)
                    cm.Parameters.AddWithValue("@TrafficSchoolLicense", mTrafficSchoolLicense)
                    cm.Parameters.AddWithValue("@TSExpireDate", mTSExpireDate.DBValue)
                    cm.Parameters.AddWithValue("@Comments", mComments)
                    ' @CompanyID is the only parameter that is not in the SET list. It is added
                    ' last to match the WHERE clause.
                    cm.Parameters.AddWithValue("@CompanyID", mCompanyID)

                    'Execute the command and discard returning data.
                    cm.ExecuteNonQuery()
                End Using
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Self deletion of the object based on the current instance
    ''' </summary>
    ''' <remarks>This is a self deletion, this is different from the DeleteCompany
    ''' Method which passes Criteria.
    ''' This method allows a Public instance to call the object deletion automatically</remarks>
    Protected Overrides Sub DataPortal_DeleteSelf()
        ' Override to allow Self-Deletion
        DataPortal_Delete(New Criteria(mCompanyID))
    End Sub

    ''' <summary>
    ''' Implements deleting the business object based on the criteria that was passed in
    ''' </summary>
    Private Sub DataPortal_Delete(ByVal criteria As Criteria)
        'Execute code for delete
        Using cn As New SqlCeConnection(SolroViaDBConnection)
            cn.Open()
            ExecuteDelete(cn, criteria)
        End Using
    End Sub


    ''' <summary>
    ''' Both delete paths reach this method. A key with no matching row deletes nothing and raises
    ''' no error.
    ''' </summary>
    Private Sub ExecuteDelete(ByVal cn As SqlCeConnection, ByVal criteria As Criteria)
        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            cm.CommandText = "DELETE FROM Company WHERE CompanyID=@CompanyID"
            cm.Parameters.AddWithValue("@CompanyID", criteria.ID)
            cm.ExecuteNonQuery()
        End Using
    End Sub

#End Region

#Region "  Unique Functionality"

    ''' <summary>
    ''' ExistsCommand runs through DataPortal.Execute, so the key lookup happens wherever the data
    ''' portal runs, and the result comes back in the returned copy.
    ''' </summary>
    <Serializable()> _
    Private Class ExistsCommand
        Inherits CommandBase

        Private mCompanyID As Integer
        Private mExists As Boolean

        Public ReadOnly Property Exists() As Boolean
            Get
                Return mExists
            End Get
        End Property

        ''' <summary>
        ''' The parameter has the same name as the field, so Me is needed to assign the field.
        ''' </summary>
        Public Sub New(ByVal mCompanyID As Integer)
            Me.mCompanyID = mCompanyID
        End Sub

        Protected Overrides Sub DataPortal_Execute()
            Using cn As New SqlCeConnection(SolroViaDBConnection)
                cn.Open()
                Using cm As SqlCeCommand = cn.CreateCommand
                    cm.CommandType = CommandType.Text
                    cm.CommandText = "SELECT CompanyID FROM Company WHERE CompanyID=@CompanyID"
                    cm.Parameters.AddWithValue("@CompanyID", mCompanyID)
                    ' When no row matches, ExecuteScalar returns Nothing, which converts to 0, so
                    ' mExists ends up False.
                    Dim result As Integer = cm.ExecuteScalar
                    ' A matching key greater than 0 counts as existing, so a row with key 0 or
                    ' lower would be reported as absent.
                    mExists = (result > 0)
                End Using
            End Using
        End Sub

    End Class

    'Check the existance of the Company by its ID
    Public Shared Function Exists(ByVal mCompanyID As Integer) As Boolean
        Dim cmdcheck As ExistsCommand
        ' DataPortal.Execute returns the command after it has run, and Exists must be read from
        ' that returned instance.
        cmdcheck = DataPortal.Execute(New ExistsCommand(mCompanyID))
        Return cmdcheck.Exists
    End Function


#End Region



#End Region

End Class


#Region " Criteria "

'The code below shows how to create Object Criteria.  The criteria object represents the data being selected.
'Object Criteria use the convention of Criteria as the class name.

'NOTE: In the base class the criteria is only used to delete the object (in DataPortal_DeleteSelf() "of a class that has
'Serializable Attribute" then we can allow deletion from the Business Object

Partial Class Company

    ''' <summary>
    ''' Criteria carries only the key. DataPortal uses its type to pick DataPortal_Delete(Criteria).
    ''' </summary>
    <Serializable()> _
    Private Class Criteria

        Public ID As Integer

        Public Sub New(ByVal idValue As Integer)
            Me.ID = idValue
        End Sub

    End Class

End Class

#End Region
