Imports Csla
Imports Csla.Data

#If Not SILVERLIGHT OrElse WINDOWS_PHONE Then
Imports System.Data.SqlServerCe
Imports System.ComponentModel.DataAnnotations
#End If

''' <summary>
''' Payment (editable root object).<br/>
''' </summary>
<Serializable()> _
Partial Public Class Payment
    Inherits BusinessBase(Of Payment)

    ''' <summary>
    ''' The payment date is held as a SmartDate so an empty date can be stored and shown as
    ''' empty text.
    ''' </summary>
    Private mPaymentID As Integer
    Private mCourseID As Integer
    Private mStudentID As Integer
    Private mEmployeeID As Integer
    Private mPaymentTypeID As Integer
    Private mPaymentDate As SmartDate
    Private mPaymentAmount As Decimal
    Private mNote As String = String.Empty

    ''' <summary>
    ''' Gets the Id.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True)>
    Public ReadOnly Property PaymentID() As Integer
        Get
            Me.CanReadProperty("PaymentID", True)
            Return mPaymentID
        End Get
    End Property

    ''' <summary>
    ''' Gets and sets the CourseID.
    ''' </summary>
    Public Property CourseID() As Integer
        Get
            Me.CanReadProperty("CourseID", True)
            Return mCourseID
        End Get
        Set(ByVal Value As Integer)
            Me.CanWriteProperty("CourseID", True)
            If Not mCourseID.Equals(Value) Then
                mCourseID = Value
                Me.PropertyHasChanged("CourseID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets and sets the StudentID.
    ''' </summary>
    Public Property StudentID() As Integer
        Get
            Me.CanReadProperty("StudentID", True)
            Return mStudentID
        End Get
        Set(ByVal Value As Integer)
            Me.CanWriteProperty("StudentID", True)
            If Not mStudentID.Equals(Value) Then
                mStudentID = Value
                Me.PropertyHasChanged("StudentID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets and sets the EmployeeID.
    ''' </summary>
    Public Property EmployeeID() As Integer
        Get
            Me.CanReadProperty("EmployeeID", True)
            Return mEmployeeID
        End Get
        Set(ByVal Value As Integer)
            Me.CanWriteProperty("EmployeeID", True)
            If Not mEmployeeID.Equals(Value) Then
                mEmployeeID = Value
                Me.PropertyHasChanged("EmployeeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets and sets the Employee.
    ''' </summary>
    Public Property Employee() As String
        <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>
        Get
            ' Only the employee key is stored. The name is looked up from the cached Employees
            ' list on every read.
            Return Employees.GetList.Value(mEmployeeID)
        End Get
        <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>
        Set(value As String)
            ' The getter is used for the comparison, so assigning the current name leaves the
            ' object clean.
            If Employee <> value Then
                ' Only the key changes. Employee is never stored as text.
                mEmployeeID = Employees.GetList.Key(value)
                MarkDirty()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets and sets the PaymentTypeID.
    ''' </summary>
    Public Property PaymentTypeID() As Integer
        Get
            Me.CanReadProperty("PaymentTypeID", True)
            Return mPaymentTypeID
        End Get
        Set(ByVal Value As Integer)
            Me.CanWriteProperty("PaymentTypeID", True)
            If Not mPaymentTypeID.Equals(Value) Then
                mPaymentTypeID = Value
                Me.PropertyHasChanged("PaymentTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets and sets the PaymentType.
    ''' </summary>
    Public Property PaymentType() As String
        <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>
        Get
            CanReadProperty("PaymentType", True)
            ' Only PaymentTypeID is stored. The name is looked up from the cached
            ' PaymentTypeList on every read.
            Return PaymentTypeList.GetList.Value(mPaymentTypeID)
        End Get
        <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>
        Set(value As String)
            CanWriteProperty("PaymentType", True)
            If PaymentType <> value Then
                ' Only the key changes, and the object is marked dirty directly.
                mPaymentTypeID = PaymentTypeList.GetList.Key(value)
                MarkDirty()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets and sets the PaymentDate.
    ''' </summary>
    Public Property PaymentDate() As DateTime
        Get
            Me.CanReadProperty("PaymentDate", True)
            Return mPaymentDate.Date
        End Get
        Set(ByVal Value As DateTime)
            Me.CanWriteProperty("PaymentDate", True)
            ' An unchanged date raises no change notification and leaves the object clean.
            If Not mPaymentDate.Equals(Value) Then
                mPaymentDate.Date = Value
                Me.PropertyHasChanged("PaymentDate")
                Me.MarkDirty()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets and sets the PaymentDate as a string.
    ''' </summary>
    Public Property PaymentDateString() As String
        Get
            Me.CanReadProperty("PaymentDateString", True)
            Return mPaymentDate.Text
        End Get
        Set(ByVal Value As String)
            Me.CanWriteProperty("PaymentDateString", True)
            ' Nothing becomes empty text, which SmartDate treats as an empty date.
            If Value Is Nothing Then Value = String.Empty
            If Not mPaymentDate.Equals(Value) Then
                mPaymentDate.Text = Value
                Me.PropertyHasChanged("PaymentDateString")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets and sets the PaymentAmount.
    ''' </summary>
    Public Property PaymentAmount() As Decimal
        Get
            Me.CanReadProperty("PaymentAmount", True)
            ' FormatCurrency returns text, which is converted back to Decimal on return. A
            ' read is rounded to the currency digits of the current culture, but the field
            ' keeps full precision, and inserts and updates write the field.
            Return FormatCurrency(mPaymentAmount)
        End Get
        Set(ByVal Value As Decimal)
            Me.CanWriteProperty("PaymentAmount", True)
            If Not mPaymentAmount.Equals(Value) Then
                mPaymentAmount = Value
                Me.PropertyHasChanged("PaymentAmount")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets and sets the Note.
    ''' </summary>
    Public Property Note() As String
        Get
            Me.CanReadProperty("Note", True)
            Return mNote
        End Get
        Set(ByVal Value As String)
            Me.CanWriteProperty("Note", True)
            ' Nothing is stored as empty text, so a cleared note is saved as an empty string,
            ' not NULL.
            If Value Is Nothing Then Value = String.Empty
            If Not mNote.Equals(Value) Then
                mNote = Value
                Me.PropertyHasChanged("Note")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Returns the value of the id property.
    ''' </summary>
    ''' <returns></returns>
    Protected Overrides Function GetIdValue() As Object

        ' CSLA uses this key to tell objects apart, so two unsaved payments both report zero.
        Return mPaymentID
    End Function

#If Not SILVERLIGHT Then
    ''' <summary>
    ''' Adds custom non-shared (instance) business rules.
    ''' </summary>
    Private Sub AddCustomRules()

    End Sub
#End If

#If Not SILVERLIGHT Then
    ''' <summary>
    ''' Adds custom shared business rules.
    ''' </summary>
    Private Sub AddSharedCustomRules()

    End Sub
#End If

#If Not SILVERLIGHT Then
    ''' <summary>
    ''' Override this method to add your own non-shared (instance) business rules.
    ''' </summary>
    Protected Overrides Sub AddInstanceBusinessRules()
        AddCustomRules()
        MyBase.AddInstanceBusinessRules()
    End Sub

    Private Sub AddSharedCommonRules()
        ' A note over 100 characters leaves the object invalid rather than cutting the text.
        ValidationRules.AddRule(AddressOf Csla.Validation.CommonRules.StringMaxLength, _
            New Csla.Validation.CommonRules.MaxLengthRuleArgs("Note", 100))

    End Sub
#End If

#If Not SILVERLIGHT Then
    ''' <summary>
    ''' Override this method to add your own shared business rules.
    ''' </summary>
    Protected Overrides Sub AddBusinessRules()
        ' Common rules are registered before custom ones, then the base rules.
        Me.AddSharedCommonRules()
        Me.AddSharedCustomRules()
        MyBase.AddBusinessRules()
    End Sub
#End If

#If Not SILVERLIGHT Then
    ''' <summary>
    ''' Override this method to set up authorization rules for your security model
    ''' or to add your own permission rules.
    ''' </summary>
    Protected Overrides Sub AddAuthorizationRules()

    End Sub
#End If

#If Not SILVERLIGHT Then
    ''' <summary>
    ''' Creates a new <see cref="Payment"/> object.
    ''' </summary>
    ''' <returns>A reference to the created <see cref="Payment"/> object.</returns>
    Friend Shared Function NewPayment() As Payment

        Return New Payment()

    End Function



    ''' <summary>
    ''' Factory method. Loads a <see cref="Payment"/> object from the given SafeDataReader.
    ''' </summary>
    ''' <returns>A reference to the fetched <see cref="Payment"/> object.</returns>
    Friend Shared Function GetPayment(ByVal dr As SafeDataReader) As Payment

        Return New Payment(dr)
    End Function

    Private Sub New()
        MarkAsChild()
    End Sub

    Private Sub New(ByVal dr As SafeDataReader)
        MarkAsChild()
        Fetch(dr)
    End Sub

#End If

#If Not SILVERLIGHT Then
    ''' <summary>
    ''' Loads a <see cref="Payment"/> object from the database.
    ''' </summary>
    Private Sub Fetch(dr As SafeDataReader)

        ' The fields are filled first, then the object is marked old so it reads as clean and
        ' existing. The rules run last so loaded data that breaks a rule shows up as invalid
        ' straight away.
        FetchObject(dr)
        MarkOld()
        ValidationRules.CheckRules()

    End Sub

    Private Sub FetchObject(dr As SafeDataReader)
        ' value properties
        mPaymentID = dr.GetInt32("PaymentID")
        mCourseID = dr.GetInt32("CourseID")
        mStudentID = dr.GetInt32("StudentID")
        mEmployeeID = dr.GetInt32("EmployeeID")
        mPaymentTypeID = dr.GetInt32("PaymentTypeID")
        ' A NULL date is read as an empty SmartDate that sorts as the minimum date.
        mPaymentDate = dr.GetSmartDate("PaymentDate", mPaymentDate.EmptyIsMin)
        mPaymentAmount = dr.GetDecimal("PaymentAmount")
        mNote = dr.GetString("Note")
    End Sub

    ''' <summary>
    ''' Inserts a new <see cref="Payment"/> object in the database.
    ''' </summary>
    Friend Sub Insert(cn As SqlCeConnection, parent As Course)


        ' A payment that was never edited is not written.
        If Not Me.IsDirty Then Return
        ExecuteInsert(cn, parent)
        ' flag all object as old
        MarkOld()
    End Sub

#End If

#If Not SILVERLIGHT Then
    ''' <summary>
    ''' Insert a new <see cref="Payment"/> object in the database.
    ''' </summary>
    ''' <param name="cn">The connection to use.</param>
    ''' <param name="parent">The parent.</param>
    Private Sub ExecuteInsert(ByVal cn As SqlCeConnection,
      ByVal parent As Course)

        Using cm As SqlCeCommand = cn.CreateCommand()
            cm.CommandType = CommandType.Text
            cm.CommandText = "INSERT INTO Payments" & _
                             "(CourseID, StudentID, EmployeeID, PaymentTypeID, PaymentDate, PaymentAmount, Note, EntryDate) " & _
                             " VALUES(@CourseID,@StudentID,@EmployeeID,@PaymentTypeID,@PaymentDate,@PaymentAmount,@Note,@EntryDate)"
            AddInsertParameters(cm, parent)

            ' SQL Server Compact runs one statement per command, so the identity is read with
            ' a second command on the same connection.
            cm.ExecuteNonQuery()

            ' get new PaymentID value
            Using newIDcmd As New SqlCeCommand
                newIDcmd.Connection = cn
                newIDcmd.CommandType = CommandType.Text
                ' @@IDENTITY returns the last identity made on this connection, which is the row
                ' just inserted as long as nothing else inserts in between.
                newIDcmd.CommandText = "Select @@IDENTITY"
                Dim newID As Object = newIDcmd.ExecuteScalar

                ' The identity comes back as a numeric value and is converted to Integer. Until
                ' this line PaymentID is still zero.
                mPaymentID = CType(newID, Integer)
            End Using
        End Using
    End Sub

    Private Sub AddInsertParameters(ByVal cm As SqlCeCommand,
      ByVal parent As Course)
        ' parameters
        cm.Parameters.AddWithValue("@CourseID", parent.CourseID)
        cm.Parameters.AddWithValue("@StudentID", mStudentID)
        cm.Parameters.AddWithValue("@EmployeeID", mEmployeeID)
        cm.Parameters.AddWithValue("@PaymentTypeID", mPaymentTypeID)
        cm.Parameters.AddWithValue("@PaymentDate", mPaymentDate.DBValue)
        cm.Parameters.AddWithValue("@PaymentAmount", mPaymentAmount)
        cm.Parameters.AddWithValue("@Note", mNote)
        ' EntryDate is set only on insert, from the local clock. Updates set ChangeDate and
        ' leave EntryDate alone.
        cm.Parameters.AddWithValue("@EntryDate", Date.Now)
    End Sub
#End If

#If Not SILVERLIGHT Then
    ''' <summary>
    ''' Updates in the database all changes made to the <see cref="Payment"/> object.
    ''' </summary>
    Friend Sub Update(cn As SqlCeConnection,
       parent As Course)

        ' A clean payment is skipped, so saving a parent rewrites only the payments that
        ' changed.
        If Not Me.IsDirty Then Return
        If MyBase.IsDirty Then
            ExecuteUpdate(cn, parent)
            ' flag all objects as old
            MarkOld()
        End If
    End Sub

    ''' <summary>
    ''' Update a <see cref="Payment"/> object in the database.
    ''' </summary>
    ''' <param name="cn">The connection to use.</param>
    ''' <param name="parent">The parent.</param>
    Private Sub ExecuteUpdate(ByVal cn As SqlCeConnection,
       ByVal parent As Course)

        Using cm As SqlCeCommand = cn.CreateCommand()
            cm.CommandType = CommandType.Text
            ' Every editable column is rewritten, whichever one changed, and the row is
            ' matched by PaymentID.
            cm.CommandText = "Update Payments set CourseID=@CourseID,StudentID=@StudentID,EmployeeID=@EmployeeID,PaymentTypeID=@PaymentTypeID,PaymentDate=@PaymentDate,PaymentAmount=@PaymentAmount,Note=@Note,ChangeDate=@ChangeDate Where PaymentID=@PaymentID"
            AddUpdateParameters(cm, parent)

            cm.ExecuteNonQuery()
        End Using

    End Sub

    Private Sub AddUpdateParameters(ByVal cm As SqlCeCommand,
      ByVal parent As Course)
        ' parameters
        cm.Parameters.AddWithValue("@PaymentID", mPaymentID)
        cm.Parameters.AddWithValue("@CourseID", mCourseID)
        cm.Parameters.AddWithValue("@StudentID", mStudentID)
        cm.Parameters.AddWithValue("@EmployeeID", mEmployeeID)
        cm.Parameters.AddWithValue("@PaymentTypeID", mPaymentTypeID)
        cm.Parameters.AddWithValue("@PaymentDate", mPaymentDate.DBValue)
        cm.Parameters.AddWithValue("@PaymentAmount", mPaymentAmount)
        cm.Parameters.AddWithValue("@Note", mNote)
        cm.Parameters.AddWithValue("@ChangeDate", Date.Now)
    End Sub

#End If

#If Not SILVERLIGHT Then
    ''' <summary>
    ''' Self deletes the <see cref="Payment"/> object.
    ''' </summary>
    Friend Sub DeleteSelf(cn As SqlCeConnection)
        ' A clean payment is skipped.
        If Not Me.IsDirty Then Return
        'If this is a new object then there is nothing
        'to delete - just exit
        If Me.IsNew Then
            ' A payment that was never inserted has no row to delete.
            Return
        End If
        ' After the delete the object is marked new, so saving it again would insert a new row
        ' rather than update a missing one.
        ExecuteDelete(cn)
        ' flag self as new
        MarkNew()
    End Sub

    ''' <summary>
    ''' Delete a <see cref="Payment"/> object from the database.
    ''' </summary>
    ''' <param name="cn">The connection to use.</param>
    Private Sub ExecuteDelete(ByVal cn As SqlCeConnection)

        Using cm As SqlCeCommand = cn.CreateCommand()
            cm.CommandType = CommandType.Text
            cm.CommandText = "Delete From Payments Where PaymentID=@PaymentID"
            cm.Parameters.AddWithValue("@PaymentID", mPaymentID)
            cm.ExecuteNonQuery()
        End Using

    End Sub
#End If
End Class
