' Keeps records of voided certificates in a SQL Server Compact table through CSLA business
' objects. VoidCertificate is the editable object: its factory methods check the permission
' functions, then go through the DataPortal, which calls the matching DataPortal_ method to
' select, insert, update or delete one row by VoidCertificateID. VoidCertificateInfo is a
' read-only row holder that also maps type and employee IDs to names through lookup lists.
' VoidCertificateList fills itself with Info objects for all rows, for a certificate-number
' prefix, or for a DateVoid range, and opens a fresh connection for each call.
Imports Csla
Imports Csla.Validation
Imports System
Imports System.Data
Imports System.Data.SqlServerCe
Imports System.Security.Principal

<Serializable()> _
Public Class VoidCertificate
    Inherits BusinessBase(Of VoidCertificate)

#Region " Business Methods "

    ''' <summary>
    ''' Primary key of the row; it stays 0 for a new object until DataPortal_Insert reads back the
    ''' generated identity.
    ''' </summary>
    Private mVoidCertificateID As Integer
    Private mCertificateTypeID As Integer
    Private mVoidByID As Integer
    ''' <summary>
    ''' A SmartDate, so an unset void date can be written to the database as null through DBValue.
    ''' </summary>
    Private mDateVoid As Csla.SmartDate
    ''' <summary>
    ''' Both strings start empty rather than Nothing, so the setters' comparisons and the SQL
    ''' parameters have a value before any assignment.
    ''' </summary>
    Private mCertificateNumber As String = String.Empty
    Private mComment As String = String.Empty


    ''' <summary>
    ''' Marks this as the key and identity column for data-bound designers; it is read-only because
    ''' the database generates the value.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True)> _
    Public ReadOnly Property VoidCertificateID() As Integer
        Get
            ' With throwOnFalse set to True, a read the authorization rules deny raises an
            ' exception instead of returning False.
            CanReadProperty("VoidCertificateID", True)
            Return mVoidCertificateID
        End Get
    End Property

    ''' <summary>
    ''' Holds a certificate type ID, not a name; it maps to the CertificateTypeID column.
    ''' </summary>
    Public Property CertificateType() As Integer
        Get
            CanReadProperty("CertificateType", True)
            Return mCertificateTypeID
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("CertificateType", True)
            ' Only a real change marks the object dirty and raises PropertyChanged, so assigning
            ' the same ID leaves IsDirty untouched.
            If Not mCertificateTypeID = value Then
                mCertificateTypeID = value
                PropertyHasChanged("CertificateType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ID of the employee who voided the certificate, stored in the VoidBy column.
    ''' </summary>
    Public Property VoidBy() As Integer
        Get
            CanReadProperty("VoidBy", True)
            Return mVoidByID
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("VoidBy", True)
            If Not mVoidByID = value Then
                mVoidByID = value
                PropertyHasChanged("VoidBy")
            End If
        End Set
    End Property

    Public Property DateVoid() As DateTime
        Get
            CanReadProperty("DateVoid", True)
            Return mDateVoid.Date
        End Get
        Set(ByVal value As DateTime)
            CanWriteProperty("DateVoid", True)
            ' Compares the SmartDate with the incoming DateTime; only when they differ is the new
            ' date stored and the object marked dirty.
            If Not mDateVoid.Equals(value) Then
                mDateVoid.Date = value
                PropertyHasChanged("DateVoid")
            End If
        End Set
    End Property

    Public Property CertificateNumber() As String
        Get
            CanReadProperty("CertificateNumber", True)
            Return mCertificateNumber
        End Get
        Set(ByVal value As String)
            CanWriteProperty("CertificateNumber", True)
            ' The number is stored upper-cased, so an entry of abc12 is kept as ABC12; in VB,
            ' Nothing equals an empty string here, so assigning Nothing to an empty number changes
            ' nothing.
            If Not mCertificateNumber = value Then
                mCertificateNumber = value.ToUpper
                PropertyHasChanged("CertificateNumber")
            End If
        End Set
    End Property

    Public Property [Comment]() As String
        Get
            CanReadProperty("Comment", True)
            Return mComment
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Comment", True)
            If Not mComment = value Then
                mComment = value
                PropertyHasChanged("Comment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Passes straight through to the base class; with no business rules added, nothing in this
    ''' class makes an object invalid.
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


    '   You can use the CanReadProperty() and CanWriteProperty() methods to customize
    '   the behavior of your properties.
#End Region

#Region " Validation Rules "

    ''' <summary>
    ''' Value CSLA uses to identify and compare instances; every unsaved object reports 0.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return mVoidCertificateID
    End Function

    ''' <summary>
    ''' No validation rules are registered, so CheckRules in DataPortal_Create and
    ''' PropertyHasChanged find nothing to break.
    ''' </summary>
    Protected Overrides Sub AddBusinessRules()

    End Sub

    ''' <summary>
    ''' No per-property rules are added, so the CanReadProperty and CanWriteProperty calls allow
    ''' every read and write.
    ''' </summary>
    Protected Overrides Sub AddAuthorizationRules()

    End Sub
#End Region

#Region " Authorization Rules "

    ''' <summary>
    ''' Every permission check below returns True, so the security exceptions in the factory methods
    ''' and in Save are not raised as the code stands.
    ''' </summary>
    Public Shared Function CanAddObject() As Boolean

        '   If you want to restrict access to add to this type 
        '   of object then replace the following line with your 
        '   own security code.
        Return True

    End Function

    Public Shared Function CanGetObject() As Boolean

        '   If you want to restrict access to get an instance of 
        '   this type of object then replace the following line 
        '   with your own security code.
        Return True

    End Function

    Public Shared Function CanDeleteObject() As Boolean

        '   If you want to restrict access to delete an instance of 
        '   this type of object then replace the following line 
        '   with your own security code.
        Return True

    End Function

    Public Shared Function CanEditObject() As Boolean

        '   If you want to restrict access to update an instance of 
        '   this type of object then replace the following line 
        '   with your own security code.
        Return True

    End Function
#End Region

#Region " Factory Methods "

    ''' <summary>
    ''' Goes through the DataPortal so DataPortal_Create runs and the object comes back marked new,
    ''' ready for Save to insert it.
    ''' </summary>
    Public Shared Function NewVoidCertificate() As VoidCertificate

        If Not CanAddObject() Then
            Throw New System.Security.SecurityException("User not authorized to add a Void Certificate")
        End If

        Return DataPortal.Create(Of VoidCertificate)()

    End Function

    ''' <summary>
    ''' Deletes the row by ID without fetching it first; the DataPortal routes the Criteria to
    ''' DataPortal_Delete.
    ''' </summary>
    Public Shared Sub DeleteVoidCertificate(ByVal id As Integer)

        If Not CanDeleteObject() Then
            Throw New System.Security.SecurityException("User not authorized to remove a Void Certificate")
        End If

        '   Delete the object by calling DataPortal_Delete
        CSLA.DataPortal.Delete(New Criteria(id))

    End Sub

    ''' <summary>
    ''' The DataPortal picks DataPortal_Fetch by the Criteria type; the result is cast back because
    ''' this Fetch overload returns Object.
    ''' </summary>
    Public Shared Function GetVoidCertificate(ByVal id As Integer) As VoidCertificate

        If Not CanGetObject() Then
            Throw New System.Security.SecurityException("User not authorized to view a Void Certificate")
        End If

        ' An id with no row makes the fetch raise a DataException.
        Return DirectCast(DataPortal.Fetch(New Criteria(id)), VoidCertificate)

    End Function

    ''' <summary>
    ''' Because the checks form an ElseIf chain on denied permissions, a save that passes the delete
    ''' or add test still reaches the edit test, so CanEditObject must hold for every save.
    ''' </summary>
    Public Overrides Function Save() As VoidCertificate

        If IsDeleted AndAlso Not CanDeleteObject() Then
            Throw New System.Security.SecurityException("User not authorized to remove a Void Certificate")
        ElseIf IsNew AndAlso Not CanAddObject() Then
            Throw New System.Security.SecurityException("User not authorized to add a Void Certificate")
        ElseIf Not CanEditObject() Then
            Throw New System.Security.SecurityException("User not authorized to update a Void Certificate")
        End If

        ' The base Save picks insert, update or delete from IsNew and IsDeleted and returns the
        ' object the DataPortal sends back, which callers should keep in place of this one.
        Return MyBase.Save()

    End Function


#End Region

#Region " Private Methods "

    Private Sub New()
        '   Prevent direct creation of the class
        '   Require that the class is created using the .NewObject or .GetObject
        '   factory methods on the class.
    End Sub

#End Region

#Region " Data Access "

    ''' <summary>
    ''' Carries the ID to the data portal; it must be serializable because the portal may move it
    ''' across a process boundary.
    ''' </summary>
    <Serializable()> _
    Private Class Criteria

        Private mId As Integer

        Public ReadOnly Property Id() As Integer
            Get
                Return mId
            End Get
        End Property

        Public Sub New(ByVal id As Integer)
            mId = id
        End Sub

    End Class

    ''' <summary>
    ''' RunLocal keeps creation on the client, since nothing is read from the database for a new
    ''' object.
    ''' </summary>
    <RunLocal()> _
    Private Overloads Sub DataPortal_Create()
        ValidationRules.CheckRules()
    End Sub

    ''' <summary>
    ''' Copies one row into the fields directly, so no PropertyHasChanged runs and no property is
    ''' marked changed by the fetch.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using command As SqlCeCommand = cn.CreateCommand
                With command
                    .CommandType = CommandType.Text
                    .CommandText = "Select " & _
                                   "VoidCertificateID, " & _
                                   "CertificateTypeID, " & _
                                   "VoidBy, " & _
                                   "DateVoid, " & _
                                   "CertificateNumber, " & _
                                   "Comment " & _
                                   "From VoidCertificates " & _
                                   "Where VoidCertificateID=@VoidCertificateID"
                    ' The ID goes in as a parameter, not concatenated into the SQL text.
                    .Parameters.AddWithValue("@VoidCertificateID", criteria.Id)

                    ' SafeDataReader turns null columns into defaults, so a null Comment reads as
                    ' an empty string instead of raising.
                    Using dr As Csla.Data.SafeDataReader = New Csla.Data.SafeDataReader(.ExecuteReader)
                        ' Without this check the field reads below would run with no current row.
                        If Not dr.Read() Then
                            Throw New DataException("Void certificate not found")
                        End If
                        With dr
                            mVoidCertificateID = .GetInt32("VoidCertificateID")
                            mCertificateTypeID = .GetInt32("CertificateTypeID")
                            mVoidByID = .GetInt32("VoidBy")
                            ' GetSmartDate keeps a null DateVoid as an empty SmartDate rather than
                            ' a fixed date.
                            mDateVoid = .GetSmartDate("DateVoid")
                            mCertificateNumber = .GetString("CertificateNumber")
                            mComment = .GetString("Comment")
                        End With
                    End Using
                End With
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Runs inside a TransactionScope so the insert and the identity lookup share one transaction.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Insert()
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using command As SqlCeCommand = cn.CreateCommand
                With command
                    .CommandType = CommandType.Text
                    ' VoidCertificateID is left out because the database generates it; EntryDate
                    ' is stamped with the local clock here and is not touched by
                    ' DataPortal_Update.
                    .CommandText = "INSERT INTO VoidCertificates" & _
                                   "(CertificateTypeID, VoidBy, DateVoid, CertificateNumber, Comment, EntryDate) " & _
                                   " VALUES(@CertificateTypeID,@VoidBy,@DateVoid,@CertificateNumber,@Comment,@EntryDate)"
                    With .Parameters
                        .AddWithValue("@CertificateTypeID", mCertificateTypeID)
                        .AddWithValue("@VoidBy", mVoidByID)
                        ' DBValue sends DBNull when the date is empty, so an unset void date is
                        ' stored as null.
                        .AddWithValue("@DateVoid", mDateVoid.DBValue)
                        .AddWithValue("@CertificateNumber", mCertificateNumber)
                        .AddWithValue("@Comment", mComment)
                        .AddWithValue("@EntryDate", DateTime.Now)
                    End With
                    .ExecuteNonQuery()
                End With

                ' Must run on the same open connection right after the insert, because @@IDENTITY
                ' reports the last identity generated in that connection.
                Using scmd As New SqlCeCommand
                    scmd.Connection = cn
                    scmd.CommandType = CommandType.Text
                    scmd.CommandText = "Select @@IDENTITY"
                    Dim newID As Object = scmd.ExecuteScalar()
                    ' Storing the new ID lets later saves update this row and DeleteSelf remove
                    ' it.
                    mVoidCertificateID = CInt(newID)
                End Using

            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Only writes when a property has changed; a clean save still opens a connection but sends no
    ''' command.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Update()

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            If Me.IsDirty Then
                Using command As SqlCeCommand = cn.CreateCommand
                    With command
                        .CommandType = CommandType.Text
                        .CommandText = "Update VoidCertificates " & _
                                        "set " & _
                                        "CertificateTypeID=@CertificateTypeID," & _
                                        "VoidBy=@VoidBy," & _
                                        "DateVoid=@DateVoid," & _
                                        "CertificateNumber=@CertificateNumber," & _
                                        "Comment=@Comment," & _
                                        "ChangeDate=@ChangeDate " & _
                                        "Where VoidCertificateID=@VoidCertificateID"
                        With .Parameters
                            .AddWithValue("@CertificateTypeID", mCertificateTypeID)
                            .AddWithValue("@VoidBy", mVoidByID)
                            .AddWithValue("@DateVoid", mDateVoid.DBValue)
                            .AddWithValue("@CertificateNumber", mCertificateNumber)
                            .AddWithValue("@Comment", mComment)
                            ' ChangeDate records the local time of each update, while EntryDate
                            ' keeps the insert time.
                            .AddWithValue("@ChangeDate", DateTime.Now)
                            ' The key is a parameter too, so the update touches only the row with
                            ' this object's ID.
                            .AddWithValue("@VoidCertificateID", mVoidCertificateID)
                        End With
                        .ExecuteNonQuery()
                    End With
                End Using
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Used when Save runs on an object marked deleted; it reuses DataPortal_Delete with the
    ''' object's own ID.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_DeleteSelf()
        DataPortal_Delete(New Criteria(mVoidCertificateID))
    End Sub

    ''' <summary>
    ''' Reached both from DeleteVoidCertificate by ID and from DeleteSelf; an ID with no row affects
    ''' nothing and raises nothing.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Private Sub DataPortal_Delete(ByVal criteria As Criteria)

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using command As SqlCeCommand = cn.CreateCommand
                With command
                    .CommandType = CommandType.Text
                    .CommandText = "Delete From VoidCertificates Where VoidCertificateID=@VoidCertificateID"
                    .Parameters.AddWithValue("@VoidCertificateID", criteria.Id)
                    .ExecuteNonQuery()
                End With
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Asks the data portal to run ExistsCommand and reads its result; the ID is taken as a string
    ''' and passed to the query as such.
    ''' </summary>
    Public Shared Function Exists(ByVal id As String) As Boolean
        Dim cmd As ExistsCommand = DataPortal.Execute(Of ExistsCommand)(New ExistsCommand(id))
        Return cmd.Exists
    End Function

    ''' <summary>
    ''' Command object that runs the existence query wherever the data portal executes it and
    ''' carries the Boolean back.
    ''' </summary>
    <Serializable()> _
    Private Class ExistsCommand
        Inherits CommandBase

        ''' <summary>
        ''' mId holds the ID to look up; mExists carries the answer back after the portal runs
        ''' DataPortal_Execute.
        ''' </summary>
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
            Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
                cn.Open()
                Using command As SqlCeCommand = cn.CreateCommand
                    command.CommandType = CommandType.Text
                    command.CommandText = "SELECT VoidCertificateID FROM VoidCertificates WHERE VoidCertificateID=@VoidCertificateID"
                    command.Parameters.AddWithValue("@VoidCertificateID", mId)
                    ' ExecuteScalar yields the matched VoidCertificateID, or Nothing when no row
                    ' matches, which CInt turns into 0; so an existing row with ID 5 gives 5 and
                    ' True.
                    Dim count As Integer = CInt(command.ExecuteScalar)
                    mExists = (count > 0)
                End Using
            End Using
        End Sub

    End Class
#End Region

End Class

''' <summary>
''' Read-only snapshot of one row used as a list item; its Friend setters let only this assembly
''' change it after construction.
''' </summary>
<Serializable()> _
Public Class VoidCertificateInfo
    Inherits ReadOnlyBase(Of VoidCertificateInfo)

#Region "Business Methods"

    Private mVoidCertificateID As Integer = 0
    ''' <summary>
    ''' Holds the certificate type ID; the CertificateType property below converts it to and from a
    ''' name.
    ''' </summary>
    Private mVoidCertificateTypeID As Integer = 0
    Private mVoidByID As Integer = 0
    ''' <summary>
    ''' A plain Date, unlike the SmartDate in VoidCertificate; a null DateVoid from the reader
    ''' arrives as DateTime.MinValue.
    ''' </summary>
    Private mDateVoid As Date
    Private mCertificateNumber As String = String.Empty
    Private mComment As String = String.Empty

    Public Property VoidCertificateID() As Integer
        Get
            Return mVoidCertificateID
        End Get
        Friend Set(ByVal value As Integer)
            mVoidCertificateID = value
        End Set
    End Property

    Public Property VoidCertificateTypeID() As Integer
        Get
            Return mVoidCertificateTypeID
        End Get
        Friend Set(ByVal value As Integer)
            mVoidCertificateTypeID = value
        End Set
    End Property

    ''' <summary>
    ''' Turns the stored type ID into a name through CertificateTypeList's Value lookup, and a name
    ''' back into an ID through its Key lookup; setting the current name skips the lookup.
    ''' </summary>
    Public Property CertificateType() As String
        Get
            Return CertificateTypeList.GetList().Value(mVoidCertificateTypeID)
        End Get
        Set(ByVal Value As String)
            If Me.CertificateType <> Value Then
                mVoidCertificateTypeID = CertificateTypeList.GetList.Key(Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Get of set the VoidedBy ID
    ''' </summary>
    ''' <remarks></remarks>
    Public Property VoidByID() As Integer
        Get
            Return mVoidByID
        End Get
        Friend Set(ByVal value As Integer)
            mVoidByID = value
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as CertificateType, using the Employees list to map between the voiding
    ''' employee's ID and name.
    ''' </summary>
    Public Property VoidedBy() As String
        Get
            Return Employees.GetList.Value(mVoidByID)
        End Get
        ' Find the employee ID based on the employee name.
        Set(ByVal Value As String)
            If VoidedBy <> Value Then
                mVoidByID = Employees.GetList.Key(Value)
            End If
        End Set
    End Property

    Public Property DateVoid() As DateTime
        Get
            Return mDateVoid
        End Get
        Friend Set(ByVal value As DateTime)
            mDateVoid = value
        End Set
    End Property

    Public Property CertificateNumber() As String
        Get
            Return mCertificateNumber
        End Get
        Friend Set(ByVal value As String)
            mCertificateNumber = value
        End Set
    End Property

    Public Property [Comment]() As String
        Get
            Return mComment
        End Get
        Friend Set(ByVal value As String)
            mComment = value
        End Set
    End Property

    ''' <summary>
    ''' Lets the base class identify the item by its certificate ID.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return mVoidCertificateID
    End Function

    ''' <summary>
    ''' Shows the certificate number when the item is bound to a list control or written out as
    ''' text.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return mCertificateNumber
    End Function
#End Region

#Region "Constructors"

    Private Sub New()
        '   Prevent direct creation by client code
        '   Require that the class is created with the List operation
        '   of the related list class or using an overload that takes
        '   only an ID or object as a parameter.
    End Sub

    ''' <summary>
    ''' Fills every field in one step; the list's Fetch methods call it once per row with values
    ''' read by column position.
    ''' </summary>
    Friend Sub New( _
            ByVal VoidCertificateID As Integer, _
            ByVal VoidCertificateTypeID As Integer, _
            ByVal VoidBy As Integer, _
            ByVal DateVoid As DateTime, _
            ByVal CertificateNumber As String, _
            ByVal Comment As String)

        '   Used by the child data portal
        mVoidCertificateID = VoidCertificateID
        mVoidCertificateTypeID = VoidCertificateTypeID
        mVoidByID = VoidBy
        mDateVoid = DateVoid
        mCertificateNumber = CertificateNumber
        mComment = Comment

    End Sub

#End Region

End Class

''' <summary>
''' Read-only collection of VoidCertificateInfo items; each factory overload picks a criteria class,
''' and the data portal routes it to the DataPortal_Fetch with the matching parameter type.
''' </summary>
<Serializable()> _
Public Class VoidCertificateList
    Inherits ReadOnlyListBase(Of VoidCertificateList, VoidCertificateInfo)

#Region "Business Methods"

    ''' <summary>
    ''' No filter: loads every row ordered by DateVoid.
    ''' </summary>
    Public Shared Function GetVoidCertificateList() As VoidCertificateList
        Return DataPortal.Fetch(Of VoidCertificateList)(New Criteria())
    End Function

    ''' <summary>
    ''' Keeps only rows whose certificate number begins with the given text.
    ''' </summary>
    Public Shared Function GetVoidCertificateList(ByVal mCertificateNumber As String) As VoidCertificateList
        Return DataPortal.Fetch(Of VoidCertificateList)(New NumberCriteria(mCertificateNumber))
    End Function

    ''' <summary>
    ''' The dates stay strings here and reach the query as parameters for its Between test.
    ''' </summary>
    Public Shared Function GetVoidCertificateList(ByVal mStartDate As String, _
            ByVal mEndDate As String) As VoidCertificateList
        Return DataPortal.Fetch(Of VoidCertificateList)(New DateRangeCriteria(mStartDate, mEndDate))
    End Function

#End Region

#Region "Data Access"

    Private Sub New()
        '   Prevent direct creation
        '   Require use of the factory methods 
    End Sub

    ''' <summary>
    ''' An empty class is enough, since only its type selects the all-rows fetch.
    ''' </summary>
    <Serializable()> _
    Private Class Criteria
        '   Used to retrieve all rows
        Public Sub New()
        End Sub

    End Class

    ''' <summary>
    ''' Routes the all-rows criteria to the Fetch overload with no filter.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)
        Fetch()
    End Sub

    <Serializable()> _
    Private Class NumberCriteria
        '   Used when retrieving rows based on a CertificateNumber
        Private mCertificateNumber As String

        Public ReadOnly Property CertificateNumber() As String
            Get
                Return mCertificateNumber
            End Get
        End Property

        Public Sub New(ByVal CertificateNumber As String)
            mCertificateNumber = CertificateNumber
        End Sub

    End Class

    Private Sub DataPortal_Fetch(ByVal criteria As NumberCriteria)
        ' The named argument passes the number as the prefix filter of the optional-parameter
        ' Fetch.
        Fetch(CertificateFilter:=criteria.CertificateNumber)
    End Sub

    ''' <summary>
    ''' Both dates are kept as strings and handed to the query unchanged.
    ''' </summary>
    <Serializable()> _
    Private Class DateRangeCriteria
        '   Used when retrieving rows by date range
        Private mStartDate As String
        Private mEndDate As String

        Public ReadOnly Property StartDate() As String
            Get
                Return mStartDate
            End Get
        End Property

        Public ReadOnly Property EndDate() As String
            Get
                Return mEndDate
            End Get
        End Property

        Public Sub New(ByVal StartDate As String, ByVal EndDate As String)
            mStartDate = StartDate
            mEndDate = EndDate
        End Sub

    End Class

    ''' <summary>
    ''' Two string arguments resolve to the date-range Fetch overload, not the prefix one.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As DateRangeCriteria)
        Fetch(criteria.StartDate, criteria.EndDate)
    End Sub

    ''' <summary>
    ''' Between includes both endpoints; rows come back in whatever order the database returns,
    ''' since this query has no ORDER BY.
    ''' </summary>
    Private Sub Fetch(ByVal StartDate As String, ByVal EndDate As String)

        Dim selectSql As String = String.Empty
        selectSql = "SELECT VoidCertificateID, CertificateTypeID, VoidBy, DateVoid, CertificateNumber, Comment FROM VoidCertificates " & _
                   "Where DateVoid Between @StartDate and @EndDate"

        ' List change events are off while loading, so bound controls are not notified once per
        ' added row; they are switched back on at the end.
        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            Using command As SqlCeCommand = cn.CreateCommand
                cn.Open()
                command.CommandText = selectSql
                command.CommandType = CommandType.Text
                command.Connection = cn
                command.Parameters.AddWithValue("@StartDate", StartDate)
                command.Parameters.AddWithValue("@EndDate", EndDate)

                Using dr As New Csla.Data.SafeDataReader(command.ExecuteReader)
                    ' The list is read-only to callers; it is unlocked only while Add runs and
                    ' locked again after the last row.
                    IsReadOnly = False
                    While dr.Read
                        ' Column positions 0 to 5 must follow the order of the SELECT list,
                        ' because the reader is read by index, not by name.
                        Dim newsObject As New VoidCertificateInfo(dr.GetInt32(0), dr.GetInt32(1), dr.GetInt32(2), dr.GetDateTime(3), dr.GetString(4), dr.GetString(5))
                        Add(newsObject)
                    End While
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True

    End Sub

    ''' <summary>
    ''' Reads every row ordered by DateVoid and filters in memory, so the whole table is read even
    ''' when a filter is given.
    ''' </summary>
    Private Sub Fetch(Optional ByVal CertificateFilter As String = "")

        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using command As SqlCeCommand = cn.CreateCommand
                With command
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT VoidCertificateID, CertificateTypeID, VoidBy, DateVoid, CertificateNumber, Comment FROM VoidCertificates order by DateVoid"

                    Using dr As New Csla.Data.SafeDataReader(.ExecuteReader)
                        IsReadOnly = False
                        Dim tempVoidCertificate As VoidCertificateInfo
                        While dr.Read
                            tempVoidCertificate = New VoidCertificateInfo(dr.GetInt32(0), dr.GetInt32(1), dr.GetInt32(2), dr.GetDateTime(3), dr.GetString(4), dr.GetString(5))
                            ' Len treats Nothing and an empty string alike as length 0, so either
                            ' one means no filter.
                            If Len(CertificateFilter) = 0 Then
                                Add(tempVoidCertificate)
                            Else
                                ' IndexOf equal to 0 means a prefix match, and it is
                                ' case-sensitive: filter AB keeps AB123 but not XAB12 or ab123.
                                If tempVoidCertificate.CertificateNumber.IndexOf(CertificateFilter) = 0 Then
                                    Add(tempVoidCertificate)
                                End If
                            End If
                        End While
                        ' Relocks the list once the filtered rows are in.
                        IsReadOnly = True
                    End Using
                End With
            End Using
        End Using
        ' Events come back on only after the reader and connection are closed.
        RaiseListChangedEvents = True

    End Sub

#End Region

End Class
