' Represents one certificate row as a CSLA child object that a Course owns and saves. A
' Certificate is created only through the Friend factories: NewCertificate for a new row,
' GetCertificate to load a row from a reader. The parent then calls Insert, Update or DeleteSelf
' with an open connection that it supplies. Property setters record only real changes, which marks
' the object dirty, and the save methods skip objects that are not dirty. After a write, MarkOld
' or MarkNew resets the object's state so the next save takes the right path.
Imports System.Data
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

<Serializable()> _
Partial Public Class Certificate
    Inherits BusinessBase(Of Certificate)

#Region "Business Methods"

    Private mCertificateID As Integer
    Private mCourseID As Integer
    Private mStudentID As Integer
    Private mCertificateTypeID As Integer
    Private mCertificateStatusID As Integer
    ''' <summary>
    ''' Text fields start as String.Empty so that the Equals calls in the setters never run on
    ''' Nothing.
    ''' </summary>
    Private mStudentName As String = String.Empty
    ''' <summary>
    ''' A SmartDate can hold an empty date. Its Text and DBValue forms are used for display and for
    ''' saving.
    ''' </summary>
    Private mDateIssued As SmartDate
    Private mCertificateNumber As String = String.Empty
    Private mNote As String = String.Empty
    Private mReplacedBy As Integer
    Private mReplaceNumber As String = String.Empty

    ''' <summary>
    ''' Marks CertificateID as the primary key and identity column for data binding. Its value is
    ''' set only by FetchObject or by ExecuteInsert.
    ''' </summary>
    <ComponentModel.DataObjectField(True, True)> _
    Public ReadOnly Property CertificateID() As Integer
        Get
            ' The True argument makes CanReadProperty throw instead of returning False when
            ' reading is not allowed.
            CanReadProperty("CertificateID", True)
            Return mCertificateID
        End Get
    End Property

    Public Property CourseID() As Integer
        Get
            CanReadProperty("CourseID", True)
            Return mCourseID
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("CourseID", True)
            ' Assigning the same value changes nothing, so the object is not marked dirty and no
            ' change event fires.
            If Not mCourseID.Equals(value) Then
                mCourseID = value
                PropertyHasChanged("CourseID")
            End If
        End Set
    End Property
    Public Property StudentID() As Integer
        Get
            CanReadProperty("StudentID", True)
            Return mStudentID
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("StudentID", True)
            If Not mStudentID.Equals(value) Then
                mStudentID = value
                PropertyHasChanged("StudentID")
            End If
        End Set
    End Property
    Public Property CertificateTypeID() As Integer
        Get
            CanReadProperty("CertificateTypeID", True)
            Return mCertificateTypeID
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("CertificateTypeID", True)
            If Not mCertificateTypeID.Equals(value) Then
                mCertificateTypeID = value
                PropertyHasChanged("CertificateTypeID")
            End If
        End Set
    End Property
    Public Property CertificateStatusID() As Integer
        Get
            CanReadProperty("CertificateStatusID", True)
            Return mCertificateStatusID
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("CertificateStatusID", True)
            If Not mCertificateStatusID.Equals(value) Then
                mCertificateStatusID = value
                PropertyHasChanged("CertificateStatusID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Exposes the type as a name by looking up mCertificateTypeID in the cached
    ''' CertificateTypeList.
    ''' </summary>
    Public Property CertificateType() As String
        Get
            CanReadProperty("CertificateType", True)
            Return CertificateTypeList.GetList.Value(mCertificateTypeID)
        End Get
        Set(ByVal value As String)
            ' Write access is checked against CertificateTypeID, because this setter changes that
            ' field.
            CanWriteProperty("CertificateTypeID", True)
            If Me.CertificateType <> value Then
                ' Converts the name back into a key through the same cached list, so the name must
                ' exist there.
                mCertificateTypeID = CertificateTypeList.GetList.Key(value)
                ' Marks the object dirty without raising a change notification for a property
                ' name.
                MarkDirty()
            End If
        End Set
    End Property
    Public Property StudentName() As String
        Get
            CanReadProperty("StudentName", True)
            Return mStudentName
        End Get
        Set(ByVal value As String)
            CanWriteProperty("StudentName", True)
            ' Nothing is stored as an empty string, keeping the field's non-null rule.
            If value Is Nothing Then value = String.Empty
            If Not mStudentName.Equals(value) Then
                mStudentName = value
                PropertyHasChanged("StudentName")
            End If
        End Set
    End Property
    Public Property DateIssued() As DateTime
        Get
            CanReadProperty("DateIssued", True)
            Return mDateIssued.Date
        End Get
        Set(ByVal value As DateTime)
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
            ' Compares the SmartDate with the incoming text. Assigning Text lets SmartDate parse
            ' the string into its date.
            If Not mDateIssued.Equals(value) Then
                mDateIssued.Text = value
                PropertyHasChanged("DateIssuedString")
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
            If value Is Nothing Then value = String.Empty
            If Not mCertificateNumber.Equals(value) Then
                mCertificateNumber = value
                PropertyHasChanged("CertificateNumber")
            End If
        End Set
    End Property
    Public Property ReplacedBy() As Integer
        Get
            CanReadProperty("ReplacedBy", True)
            Return mReplacedBy
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("ReplacedBy", True)
            If Not mReplacedBy.Equals(value) Then
                mReplacedBy = value
                PropertyHasChanged("ReplacedBy")
            End If
        End Set
    End Property
    Public Property ReplaceNumber() As String
        Get
            CanReadProperty("ReplaceNumber", True)
            Return mReplaceNumber
        End Get
        Set(ByVal value As String)
            CanWriteProperty("ReplaceNumber", True)
            If value Is Nothing Then value = String.Empty
            If Not mReplaceNumber.Equals(value) Then
                mReplaceNumber = value
                PropertyHasChanged("ReplaceNumber")
            End If
        End Set
    End Property
    Public Property Note() As String
        Get
            CanReadProperty("Note", True)
            Return mNote
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Note", True)
            If value Is Nothing Then value = String.Empty
            If Not mNote.Equals(value) Then
                mNote = value
                PropertyHasChanged("Note")
            End If
        End Set
    End Property
    ''' <summary>
    ''' CertificateID is the identity value the base class uses for this object.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object

        Return mCertificateID

    End Function

#End Region

#Region " Validation Rules "

    Private Sub AddCustomRules()
        'add other custom/instance validation rules

    End Sub

    Private Sub AddSharedCustomRules()
        'add other custom/shared validation rules

    End Sub

    ''' <summary>
    ''' Runs the per-instance custom rules, then the base class rule setup.
    ''' </summary>
    Protected Overrides Sub AddInstanceBusinessRules()

        AddCustomRules()
        MyBase.AddBusinessRules()

    End Sub

    Private Sub AddSharedCommonRules()
        ' Limits StudentName to 30 characters, and CertificateNumber and ReplaceNumber to 8 each.
        ' A longer value breaks the rule and leaves the object invalid.
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, New Csla.Validation.CommonRules.MaxLengthRuleArgs("StudentName", 30))
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, New Csla.Validation.CommonRules.MaxLengthRuleArgs("CertificateNumber", 8))
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, New Csla.Validation.CommonRules.MaxLengthRuleArgs("ReplaceNumber", 8))
    End Sub

    Protected Overrides Sub AddBusinessRules()

        AddSharedCommonRules()
        AddSharedCustomRules()
        MyBase.AddBusinessRules()

    End Sub

#End Region

#Region " Authorization Rules "

    Protected Overrides Sub AddAuthorizationRules()


    End Sub

#End Region

#Region "Factory Methods"
    ''' <summary>
    ''' Friend, so only code in this library, such as the owning course's certificate list, can
    ''' create certificates.
    ''' </summary>
    Friend Shared Function NewCertificate() As Certificate


        Return New Certificate()

    End Function

    Friend Shared Function GetCertificate(ByVal dr As SafeDataReader) As Certificate


        Return New Certificate(dr)

    End Function

    ''' <summary>
    ''' MarkAsChild means the certificate is saved through its parent and not on its own.
    ''' </summary>
    Private Sub New()
        MarkAsChild()
    End Sub

    Private Sub New(ByVal dr As SafeDataReader)
        MarkAsChild()
        Fetch(dr)
    End Sub

    ''' <summary>
    ''' The order matters. Fields are loaded first, MarkOld then sets the object as existing and not
    ''' dirty, and the rule check runs last so broken rules reflect the loaded values.
    ''' </summary>
    Private Sub Fetch(ByVal dr As SafeDataReader)
        FetchObject(dr)
        MarkOld()
        ValidationRules.CheckRules()
    End Sub

    Private Sub FetchObject(ByVal dr As SafeDataReader)
        mCertificateID = dr.GetInt32("CertificateID")
        mCourseID = dr.GetInt32("CourseID")
        mStudentID = dr.GetInt32("StudentID")
        mCertificateTypeID = dr.GetInt32("CertificateTypeID")
        mCertificateStatusID = dr.GetInt32("CertificateStatusID")
        mStudentName = dr.GetString("StudentName")
        ' EmptyIsMin decides whether an empty date counts as the smallest or largest date when
        ' compared.
        mDateIssued = dr.GetSmartDate("DateIssued", mDateIssued.EmptyIsMin)
        mCertificateNumber = dr.GetString("CertificateNumber")
        mNote = dr.GetString("Note")
        mReplacedBy = dr.GetInt32("ReplacedBy")
        mReplaceNumber = dr.GetString("ReplaceNumber")
    End Sub

#End Region

#Region "Saving"
    ''' <summary>
    ''' A clean new certificate is skipped. After a successful insert, MarkOld makes the next save
    ''' an update.
    ''' </summary>
    Friend Sub Insert(ByVal cn As SqlCeConnection, ByVal parent As Course)

        If Not Me.IsDirty Then Exit Sub

        ExecuteInsert(cn, parent)
        MarkOld()
    End Sub

    Private Sub ExecuteInsert(ByVal cn As SqlCeConnection, ByVal parent As Course)
        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            ' EntryDate is written only here; updates set ChangeDate instead.
            cm.CommandText = "INSERT INTO Certificates(CourseID, StudentId, CertificateTypeID, CertificateStatusID, StudentName, DateIssued," & _
        "CertificateNumber, Note, ReplacedBy, ReplaceNumber, EntryDate) " & _
        "Values(@CourseID,@StudentId,@CertificateTypeID, @CertificateStatusID,@StudentName,@DateIssued,@CertificateNumber,@Note,@ReplacedBy,@ReplaceNumber,@EntryDate)"


            AddInsertParameters(cm, parent)
            cm.ExecuteNonQuery()
            ' Reads the identity created by the insert on the same connection, right after
            ' ExecuteNonQuery, so the value belongs to this row.
            Using ncmTemp As New SqlCeCommand
                ncmTemp.Connection = cn
                ncmTemp.CommandType = CommandType.Text
                ncmTemp.CommandText = "Select @@IDENTITY"
                Dim id As Object = ncmTemp.ExecuteScalar
                ' The new key is stored so that later updates and deletes target the inserted row.
                mCertificateID = CType(id, Integer)
            End Using

        End Using
    End Sub

    Private Sub AddInsertParameters(ByVal cm As SqlCeCommand, ByVal parent As Course)

        ' The course id comes from the parent course, not from mCourseID, so the certificate is
        ' filed under whichever course saves it.
        cm.Parameters.AddWithValue("@CourseID", parent.CourseID)
        cm.Parameters.AddWithValue("@StudentID", mStudentID)
        cm.Parameters.AddWithValue("@CertificateTypeID", mCertificateTypeID)
        cm.Parameters.AddWithValue("@CertificateStatusID", mCertificateStatusID)
        cm.Parameters.AddWithValue("@StudentName", mStudentName)
        ' DBValue turns an empty SmartDate into a database null instead of a real date.
        cm.Parameters.AddWithValue("@DateIssued", mDateIssued.DBValue)
        cm.Parameters.AddWithValue("@CertificateNumber", mCertificateNumber)
        cm.Parameters.AddWithValue("@Note", mNote)
        cm.Parameters.AddWithValue("@ReplacedBy", mReplacedBy)
        cm.Parameters.AddWithValue("@ReplaceNumber", mReplaceNumber)
        cm.Parameters.AddWithValue("@EntryDate", DateTime.Now)
    End Sub

    ''' <summary>
    ''' Both checks test whether the certificate is dirty; an unchanged certificate sends no UPDATE.
    ''' </summary>
    Friend Sub Update(ByVal cn As SqlCeConnection, ByVal parent As Course)

        If Not Me.IsDirty Then Exit Sub

        If MyBase.IsDirty Then
            ExecuteUpdate(cn, parent)
            MarkOld()
        End If



    End Sub

    Private Sub ExecuteUpdate(ByVal cn As SqlCeConnection, ByVal parent As Course)
        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            cm.CommandText = "UPDATE Certificates " & _
                            "Set CourseID=@CourseID,StudentID=@StudentId,CertificateTypeID=@CertificateTypeID,CertificateStatusID=@CertificateStatusID,StudentName=@StudentName,DateIssued=@DateIssued," & _
                            "CertificateNumber=@CertificateNumber,Note=@Note,ReplacedBy=@ReplacedBy,ReplaceNumber=@ReplaceNumber,ChangeDate=@ChangeDate " & _
                            "Where CertificateID=@CertificateID"
            AddUpdateParameters(cm, parent)
            cm.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub AddUpdateParameters(ByVal cm As SqlCeCommand, ByVal parent As Course)
        cm.Parameters.AddWithValue("@CertificateID", mCertificateID)
        ' Unlike the insert, the update writes the certificate's own mCourseID.
        cm.Parameters.AddWithValue("@CourseID", mCourseID)
        cm.Parameters.AddWithValue("@StudentID", mStudentID)
        cm.Parameters.AddWithValue("@CertificateTypeID", mCertificateTypeID)
        cm.Parameters.AddWithValue("@CertificateStatusID", mCertificateStatusID)
        cm.Parameters.AddWithValue("@StudentName", mStudentName)
        cm.Parameters.AddWithValue("@DateIssued", mDateIssued.DBValue)
        cm.Parameters.AddWithValue("@CertificateNumber", mCertificateNumber)
        cm.Parameters.AddWithValue("@Note", mNote)
        cm.Parameters.AddWithValue("@ReplacedBy", mReplacedBy)
        cm.Parameters.AddWithValue("@ReplaceNumber", mReplaceNumber)
        ' Uses local machine time for ChangeDate, as the insert does for EntryDate.
        cm.Parameters.AddWithValue("@ChangeDate", DateTime.Now)

    End Sub

    Private Sub UpdateChildren(ByVal cn As SqlCeConnection)

    End Sub
    ''' <summary>
    ''' Deletes the row only when the certificate is both dirty and already stored. A new
    ''' certificate has no row, and a clean one returns without deleting anything.
    ''' </summary>
    Friend Sub DeleteSelf(ByVal cn As SqlCeConnection)

        'if we're not dirty then don't update the database
        If Not Me.IsDirty Then Exit Sub
        'if we are new then don't update the databases
        If Me.IsNew Then Exit Sub

        ExecuteDelete(cn)
        ' After the row is gone, MarkNew makes any later save insert the certificate again instead
        ' of updating a missing row.
        MarkNew()
    End Sub

    Private Sub ExecuteDelete(ByVal cn As SqlCeConnection)

        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            cm.CommandText = "Delete From Certificates Where CertificateID=@CertificateID"
            cm.Parameters.AddWithValue("@CertificateID", mCertificateID)
            cm.ExecuteNonQuery()
        End Using
    End Sub
#End Region

End Class
