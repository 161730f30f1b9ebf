' Course is an editable business object for one student enrolment. It holds the course's own
' fields, a copy of the student's name, address and phone numbers, and three child collections:
' lessons, certificates and payments. The child totals feed TotalPayments and Balance. Shared
' factory methods send create, fetch and delete requests through the DataPortal, which calls the
' private DataPortal_* methods that read and write the SQL Server Compact database. A fetch reads
' the course joined to its student and then loads the children on the same connection. A save
' writes the course row first and then hands the open connection and this object to each child
' collection.
Imports System.Linq
Imports System.Runtime.CompilerServices
Imports Csla
Imports Csla.Validation
Imports System.Data.SqlServerCe
Imports Csla.Data

''' <summary>
''' Serializable so the object can be copied across the data portal. BusinessBase supplies the new,
''' dirty, deleted and broken-rule tracking that the overrides below extend.
''' </summary>
<Serializable()> _
Public Class Course
    Inherits BusinessBase(Of Course)

#Region " Business Methods "

    ''' <summary>
    ''' Stays 0 on a new object until ExecuteInsert reads the generated identity back after the row
    ''' is written.
    ''' </summary>
    Private mCourseID As Integer = 0
    Private mStudentID As Integer = 0
    Private mReceptionistID As Integer = 0
    Private mCourseStatusID As Integer = 0
    Private mCourseTypeID As Integer = 0
    ''' <summary>
    ''' Kept as a SmartDate so an empty value can be exposed as text and written to the database as
    ''' a null.
    ''' </summary>
    Private mEnrollmentDate As SmartDate
    Private mPrice As Decimal = 0
    Private mComments As String = String.Empty

#Region " Get Data "

    ''' <summary>
    ''' Returns the Course ID.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True)> _
    Public ReadOnly Property CourseID() As Integer
        Get
            ' Passing True makes CSLA throw a SecurityException when the user may not read this
            ' property. AddAuthorizationRules registers no roles, so reads and writes are
            ' currently allowed.
            CanReadProperty("CourseID", True)
            Return mCourseID
        End Get
    End Property

    ''' <summary>
    ''' StudentID is set by DataPortal_Create from the looked-up student, or by a fetch. Changing it
    ''' later does not refresh FullName, FullAddress or the phone fields.
    ''' </summary>
    Public Property StudentID() As Integer
        Get
            CanReadProperty("StudentID", True)
            Return mStudentID
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("StudentID", True)
            ' Assigning the value the field already holds does nothing, so the object is not
            ' marked dirty by a no-op edit.
            If Not mStudentID = value Then
                mStudentID = value
                ' PropertyHasChanged marks the object dirty, re-runs the validation rules attached
                ' to the property and raises PropertyChanged for bound controls.
                PropertyHasChanged("StudentID")
            End If
        End Set
    End Property

    Public Property CourseStatusID() As Integer
        Get
            CanReadProperty("CourseStatusID", True)
            Return mCourseStatusID
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("CourseStatusID", True)
            If Not mCourseStatusID = value Then
                mCourseStatusID = value
                PropertyHasChanged("CourseStatusID")
            End If
        End Set
    End Property


    Public Property ReceptionistID() As Integer
        Get
            CanReadProperty("ReceptionistID", True)
            Return mReceptionistID
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("ReceptionistID", True)
            If Not mReceptionistID = value Then
                mReceptionistID = value
                PropertyHasChanged("ReceptionistID")
            End If
        End Set
    End Property


    Public Property CourseTypeID() As Integer
        Get
            CanReadProperty("CourseTypeID", True)
            Return mCourseTypeID
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("CourseTypeID", True)
            If Not mCourseTypeID = value Then
                mCourseTypeID = value
                PropertyHasChanged("CourseTypeID")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Exposed as a string so bound text boxes can edit the date directly. SmartDate.Text does the
    ''' parsing and formatting.
    ''' </summary>
    Public Property EnrollmentDate() As String
        Get
            CanReadProperty("EnrollmentDate", True)
            Return mEnrollmentDate.Text
        End Get
        Set(ByVal value As String)
            CanWriteProperty("EnrollmentDate", True)
            If mEnrollmentDate <> value Then
                ' Setting Text parses the string into the date. An empty string leaves an empty
                ' SmartDate, which DBValue later turns into a database null.
                mEnrollmentDate.Text = value
                ValidationRules.CheckRules("EnrollmentDate")
                PropertyHasChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets and sets the Comments value.
    ''' </summary>
    Public Property Comments() As String
        <MethodImpl(MethodImplOptions.NoInlining)> _
        Get
            CanReadProperty("Comments", True)
            Return mComments
        End Get
        <MethodImpl(MethodImplOptions.NoInlining)> _
        Set(ByVal value As String)
            CanWriteProperty("Comments", True)
            If mComments <> value Then
                mComments = value
                PropertyHasChanged("Comments")
            End If
        End Set
    End Property

#End Region

#Region " Student Data "

    ''' <summary>
    ''' These student fields are filled only by DataPortal_Create(StudentCriteria) and
    ''' DataPortal_Fetch. They are never written back by ExecuteInsert or ExecuteUpdate.
    ''' </summary>
    Private mFullName As String = String.Empty
    Private mFullAddress As String = String.Empty
    Private mHomePhone As String = String.Empty
    Private mWorkPhone As String = String.Empty
    Private mCellPhone As String = String.Empty

    ''' <summary>
    ''' Read-only, because the name is built from the student's first and last names when the course
    ''' is loaded.
    ''' </summary>
    Public ReadOnly Property FullName() As String
        <MethodImpl(MethodImplOptions.NoInlining)> _
        Get
            If CanReadProperty("FullName", True) Then
                Return mFullName
            End If
            ' Reached only if CanReadProperty returns False instead of throwing.
            Throw New System.Security.SecurityException( _
              "Property FullName read not allowed")
        End Get
    End Property

    ''' <summary>
    ''' Holds two lines, street then city, state and zip, joined by a newline in DataPortal_Fetch.
    ''' </summary>
    Public ReadOnly Property FullAddress() As String
        <MethodImpl(MethodImplOptions.NoInlining)> _
        Get
            If CanReadProperty("FullAddress", True) Then
                Return mFullAddress
            End If
            Throw New System.Security.SecurityException( _
              "Property read not allowed")
        End Get
    End Property

    ''' <summary>
    ''' The phone setters change only this object's copy. Saving a course does not update the
    ''' student record.
    ''' </summary>
    Public Property HomePhone() As String
        <MethodImpl(MethodImplOptions.NoInlining)> _
        Get
            CanReadProperty("HomePhone", True)
            Return mHomePhone
        End Get
        <MethodImpl(MethodImplOptions.NoInlining)> _
        Set(ByVal value As String)
            CanWriteProperty("HomePhone", True)
            If mHomePhone <> value Then
                mHomePhone = value
                PropertyHasChanged("HomePhone")
            End If
        End Set
    End Property

    Public Property WorkPhone() As String
        <MethodImpl(MethodImplOptions.NoInlining)> _
        Get
            CanReadProperty("WorkPhone", True)
            Return mWorkPhone
        End Get
        <MethodImpl(MethodImplOptions.NoInlining)> _
        Set(ByVal value As String)
            CanWriteProperty("WorkPhone", True)
            If mWorkPhone <> value Then
                mWorkPhone = value
                PropertyHasChanged("WorkPhone")
            End If
        End Set
    End Property

    Public Property CellPhone() As String
        <MethodImpl(MethodImplOptions.NoInlining)> _
        Get
            CanReadProperty("CellPhone", True)
            Return mCellPhone
        End Get
        <MethodImpl(MethodImplOptions.NoInlining)> _
        Set(ByVal value As String)
            CanWriteProperty("CellPhone", True)
            If mCellPhone <> value Then
                mCellPhone = value
                PropertyHasChanged("CellPhone")
            End If
        End Set
    End Property

#End Region


    ''' <summary>
    ''' Gets the total of payments and lesson payments.
    ''' </summary>
    Public ReadOnly Property TotalPayments() As Decimal
        <MethodImpl(MethodImplOptions.NoInlining)> _
        Get
            CanReadProperty("TotalPayments", True)
            ' Adds the payment total and the lesson payment total. The sum is then converted to
            ' Decimal so Balance can subtract it from the Decimal price.
            Dim totalpay As Double = (mPayments.TotalPayments + mLessons.TotalPayments)
            Dim newtotal As Decimal = CType(totalpay, Decimal)
            Return newtotal
        End Get
    End Property


    ''' <summary>
    ''' Gets the outstanding balance.
    ''' </summary>
    Public ReadOnly Property Balance() As Decimal
        <MethodImpl(MethodImplOptions.NoInlining)> _
        Get
            CanReadProperty("Balance", True)
            ' Recomputed on every read, so it always reflects the current children. For example, a
            ' price of 300 with payments of 100.5 and lesson payments of 20 gives a balance of
            ' 179.5.
            Return mPrice - Me.TotalPayments
        End Get
    End Property


    ''' <summary>
    ''' Gets and sets the Price value.
    ''' </summary>
    Public Property Price() As Decimal
        <MethodImpl(MethodImplOptions.NoInlining)> _
        Get
            CanReadProperty("Price", True)
            Return mPrice
        End Get
        <MethodImpl(MethodImplOptions.NoInlining)> _
        Set(ByVal value As Decimal)
            CanWriteProperty("Price", True)
            If mPrice <> value Then
                mPrice = value
                PropertyHasChanged("Price")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each child collection starts empty so a new course can accept children at once.
    ''' DataPortal_Fetch replaces it with the loaded collection.
    ''' </summary>
    Private mLessons As Lessons = Lessons.NewLessons


    Public ReadOnly Property Lessons() As Lessons
        Get
            Return mLessons
        End Get
    End Property


    Private mCertificates As Certificates = Certificates.NewCertificates


    Public ReadOnly Property Certificates() As Certificates
        Get
            Return mCertificates
        End Get
    End Property

    Private mPayments As Payments = Payments.NewPayments

    Public ReadOnly Property Payments() As Payments
        Get
            Return mPayments
        End Get
    End Property

#End Region

#Region " Validation Rules "

    ''' <summary>
    ''' The course counts as valid only when its own rules pass and both the certificates and
    ''' payments collections report valid. The lessons collection is not consulted here.
    ''' </summary>
    Public Overrides ReadOnly Property IsValid() As Boolean
        Get
            If MyBase.IsValid _
              AndAlso mCertificates.IsValid _
              AndAlso mPayments.IsValid _
              Then

                Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Any change in the course fields or in any of the three child collections makes the whole
    ''' course dirty, so Save proceeds even if only a child changed.
    ''' </summary>
    Public Overrides ReadOnly Property IsDirty() As Boolean
        Get
            Return (MyBase.IsDirty OrElse _
              mCertificates.IsDirty _
              OrElse mPayments.IsDirty OrElse mLessons.IsDirty)
        End Get
    End Property

    ''' <summary>
    ''' CSLA uses this value as the object's identity. All unsaved courses share 0 until inserted.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object

        Return mCourseID

    End Function

    Private Sub AddCustomRules()

    End Sub

    Private Sub AddSharedCustomRules()

    End Sub

    ''' <summary>
    ''' Per-instance rules are added before the base call. AddCustomRules is the place for
    ''' instance-specific rules.
    ''' </summary>
    Protected Overrides Sub AddInstanceBusinessRules()
        AddCustomRules()
        MyBase.AddInstanceBusinessRules()
    End Sub

    Private Sub AddSharedCommonRules()
        ' rule to check for required receptionist
        ValidationRules.AddRule(Of Course)(AddressOf Receptionist(Of Course), "ReceptionistID")

        ' rule to check for required course type
        ValidationRules.AddRule(Of Course)(AddressOf CourseType(Of Course), "CourseTypeID")

    End Sub

    ''' <summary>
    ''' Runs once per type, so the receptionist and course-type rules are shared by every Course
    ''' instance.
    ''' </summary>
    Protected Overrides Sub AddBusinessRules()
        AddSharedCommonRules()
        AddSharedCustomRules()
        MyBase.AddBusinessRules()
    End Sub

    ''' <summary>
    ''' Fails for any ID of 0 or less. Because IDs start at 0, a new course breaks this rule until a
    ''' receptionist is chosen, and IsValid stays False.
    ''' </summary>
    Private Shared Function Receptionist(Of T As Course)(ByVal target As T, ByVal e As RuleArgs) As Boolean
        If target.mReceptionistID <= 0 Then
            e.Description = "Receptionist can't be empty."
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Same check as Receptionist, applied to CourseTypeID. A course type of 0 blocks IsValid until
    ''' a positive ID is set.
    ''' </summary>
    Private Shared Function CourseType(Of T As Course)(ByVal target As T, ByVal e As RuleArgs) As Boolean
        If target.mCourseTypeID <= 0 Then
            e.Description = "Course Type can't be empty."
            Return False
        End If
        Return True
    End Function

#End Region

#Region " Authorization Rules "

    Protected Overrides Sub AddAuthorizationRules()

    End Sub

    ''' <summary>
    ''' All four permission checks return True, so the SecurityException branches in the factory
    ''' methods and in Save are not reached as the code stands.
    ''' </summary>
    Public Shared Function CanAddObject() As Boolean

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

#Region " Factory Methods "

    ''' <summary>
    ''' Creates a blank course with no student data. The data portal calls the parameterless
    ''' DataPortal_Create.
    ''' </summary>
    Public Shared Function NewCourse() As Course

        If Not CanAddObject() Then
            Throw New System.Security.SecurityException("User not authorized to add a Course")
        End If

        ' DataPortal.Create constructs the object through the private constructor and then runs
        ' DataPortal_Create.
        Return DataPortal.Create(Of Course)()

    End Function

    ''' <summary>
    ''' Creates a course already filled with the given student's details. The StudentCriteria type
    ''' selects the matching DataPortal_Create overload.
    ''' </summary>
    Public Shared Function NewCourse(ByVal StudentID As Integer) As Course


        If Not CanAddObject() Then
            Throw New System.Security.SecurityException("User not authorized to add a Course")
        End If

        Return DataPortal.Create(Of Course)(New StudentCriteria(StudentID))

    End Function

    ''' <summary>
    ''' Loads an existing course and its children. The load throws DataException through the portal
    ''' when no row has this ID.
    ''' </summary>
    Public Shared Function GetCourse(ByVal id As Integer) As Course

        If Not CanGetObject() Then
            Throw New System.Security.SecurityException("User not authorized to view a Course")
        End If

        Return DataPortal.Fetch(Of Course)(New Criteria(id))

    End Function

    ''' <summary>
    ''' Deletes by ID without loading the object first. The Criteria type routes the call to
    ''' DataPortal_Delete.
    ''' </summary>
    Public Shared Sub DeleteCourse(ByVal id As Integer)

        If Not CanDeleteObject() Then
            Throw New System.Security.SecurityException("User not authorized to remove a Course")
        End If

        DataPortal.Delete(New Criteria(id))

    End Sub

    ''' <summary>
    ''' Checks apply in order: deleted objects need delete permission, then new objects need add
    ''' permission. Every object, new or not, not failing the earlier checks must also pass
    ''' CanEditObject.
    ''' </summary>
    Public Overloads Overrides Function Save() As Course

        If Me.IsDeleted AndAlso Not CanDeleteObject() Then
            Throw New System.Security.SecurityException("User not authorized to remove a Course")
        ElseIf Me.IsNew AndAlso Not CanAddObject() Then
            Throw New System.Security.SecurityException("User not authorized to add a Course")
        ElseIf Not CanEditObject() Then
            Throw New System.Security.SecurityException("User not authorized to update a Course")
        End If

        ' The base Save decides whether to insert, update or delete from the IsNew and IsDeleted
        ' flags, and it returns the saved copy that callers must use from then on.
        Return MyBase.Save()

    End Function

#End Region

#Region " Protected Variables "



#End Region

#Region " Constructors "


    ''' <summary>
    ''' Private, so instances come only from the factory methods through the data portal.
    ''' </summary>
    Private Sub New()
        ' require use of factory methods
    End Sub


#End Region

#Region " Data Access "


    ''' <summary>
    ''' RunLocal keeps creation on the client, since it reads only the student and sets defaults.
    ''' </summary>
    <RunLocal()> _
    Private Overloads Sub DataPortal_Create(ByVal crit As StudentCriteria)
        ' Loads the whole Student object and copies its ID and contact fields into this course.
        Dim stud As Student = Student.GetStudent(crit.StudentID)
        Me.mStudentID = stud.StudentID

        mFullName = stud.FullName
        mFullAddress = stud.FullAddress
        mHomePhone = stud.HomePhone
        mWorkPhone = stud.WorkPhone
        mCellPhone = stud.CellPhone

        ' Checking every rule at once makes the missing receptionist and course type show as
        ' broken rules on the fresh object.
        Me.ValidationRules.CheckRules()
    End Sub

    <RunLocal()> _
    Protected Overrides Sub DataPortal_Create()

        ' Same reason as above: a blank course starts with its required-field rules already
        ' broken.
        Me.ValidationRules.CheckRules()

    End Sub

    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand()
                cm.CommandType = CommandType.Text
                ' The course columns are joined to the student row. EmployeeID and StatusID in the
                ' table map to ReceptionistID and CourseStatusID in this class.
                cm.CommandText = "SELECT Courses.CourseID, Courses.StudentID, " & _
                    "Students.FirstName + ' ' + Students.LastName as FullName, " & _
                    "Students.Address1 + Case Students.Address2 When NULL then '' When '' then '' Else ' ' + Students.Address2 End as AddressA, " & _
                    "Students.City + ' ' + Students.State + ' ' + Students.Zipcode as AddressB, " & _
                    "Students.HomePhone, Students.WorkPhone, Students.CellPhone, Courses.EmployeeID, Courses.StatusID, " & _
                    "Courses.CourseTypeID, Courses.EnrollmentDate, Courses.Price, Courses.Comments " & _
                    "FROM Courses INNER JOIN Students ON Courses.StudentID = Students.StudentID " & _
                    "WHERE (Courses.CourseID = @CourseID)"

                cm.Parameters.AddWithValue("@CourseID", criteria.Id)
                ' SafeDataReader returns empty strings and zeros for null columns, so optional
                ' phones or comments do not throw here.
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    If Not dr.Read() Then
                        Throw New DataException("Course not found")
                    End If
                    With dr
                        mCourseID = .GetInt32("CourseID")

                        mStudentID = .GetInt32("StudentID")
                        mFullName = .GetString("FullName")

                        ' The two address parts are stored as one value on separate lines, in the
                        ' form the read-only FullAddress presents.
                        mFullAddress = .GetString("AddressA") & ControlChars.NewLine _
                        & .GetString("AddressB")

                        mHomePhone = .GetString("HomePhone")
                        mWorkPhone = .GetString("WorkPhone")
                        mCellPhone = .GetString("CellPhone")

                        mReceptionistID = .GetInt32("EmployeeID")
                        mCourseTypeID = .GetInt32("CourseTypeID")
                        mCourseStatusID = .GetInt32("StatusID")

                        mPrice = .GetDecimal("Price")

                        ' A null enrollment date becomes an empty SmartDate rather than a date
                        ' value.
                        mEnrollmentDate = .GetSmartDate("EnrollmentDate", mEnrollmentDate.EmptyIsMin)
                        mComments = .GetString("Comments")

                        Dim cmd1, cmd2, cmd3 As SqlCeCommand
                        Dim dr1, dr2, dr3 As SafeDataReader

                        ' The child queries reuse the open connection while the course reader is
                        ' still open. Each collection builds itself from its own reader, loading
                        ' lessons, then certificates, then payments.
                        cmd2 = cn.CreateCommand
                        cmd2.CommandType = CommandType.Text
                        cmd2.CommandText = "Select * from Lessons Where CourseID=@CourseID"
                        cmd2.Parameters.AddWithValue("@CourseID", mCourseID)

                        dr2 = New SafeDataReader(cmd2.ExecuteReader)
                        mLessons = Lessons.GetLessons(dr2)

                        cmd1 = cn.CreateCommand
                        cmd1.CommandType = CommandType.Text
                        cmd1.CommandText = "Select * from Certificates Where CourseID=@CourseID"
                        cmd1.Parameters.AddWithValue("@CourseID", mCourseID)

                        dr1 = New SafeDataReader(cmd1.ExecuteReader)
                        mCertificates = Certificates.GetCertificates(dr1)

                        cmd3 = cn.CreateCommand
                        cmd3.CommandType = CommandType.Text
                        cmd3.CommandText = "Select * from Payments Where CourseID=@CourseID"
                        cmd3.Parameters.AddWithValue("@CourseID", mCourseID)

                        dr3 = New SafeDataReader(cmd3.ExecuteReader)
                        mPayments = Payments.GetPayments(dr3)


                    End With

                    ' Clears the new and dirty flags so the next Save issues an update, not an
                    ' insert.
                    MarkOld()
                End Using

            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Writes the course row and then captures its generated ID. DataPortal_Insert needs that ID
    ''' set before the children are saved, because each child collection receives this object.
    ''' </summary>
    Private Sub ExecuteInsert(ByVal cn As SqlCeConnection)
        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            cm.CommandText = "Insert into Courses(StudentID, EmployeeID, StatusID, " & _
                             "CourseTypeID, EnrollmentDate, Price, Comments) " & _
                             "Values(@StudentID, @EmployeeID, @CourseStatusID, " & _
                             "@CourseTypeID, @EnrollmentDate, @Price, @Comments)"


            cm.Parameters.AddWithValue("@StudentID", mStudentID)
            cm.Parameters.AddWithValue("@EmployeeID", mReceptionistID)
            cm.Parameters.AddWithValue("@CourseStatusID", mCourseStatusID)
            cm.Parameters.AddWithValue("@CourseTypeID", mCourseTypeID)
            cm.Parameters.AddWithValue("@EnrollmentDate", mEnrollmentDate.DBValue)
            cm.Parameters.AddWithValue("@Price", mPrice)
            cm.Parameters.AddWithValue("@Comments", mComments)

            ' The identity must be read on the same connection right after this insert, before any
            ' child insert runs.
            cm.ExecuteNonQuery()

            ' get the identity value
            Using cmd As New SqlCeCommand
                cmd.Connection = cn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "Select @@IDENTITY"
                Dim val As Object = cmd.ExecuteScalar()
                ' ExecuteScalar returns the identity as an object, which is converted here to set
                ' the new CourseID.
                mCourseID = CType(val, Integer)
            End Using

        End Using
    End Sub

    ''' <summary>
    ''' Binds the same seven values, under the same names, as the parameters in ExecuteInsert's SQL.
    ''' </summary>
    Private Sub AddInsertParameters(ByVal cm As SqlCeCommand)

        cm.Parameters.AddWithValue("@StudentID", mStudentID)
        cm.Parameters.AddWithValue("@EmployeeID", mReceptionistID)
        cm.Parameters.AddWithValue("@CourseStatusID", mCourseStatusID)
        cm.Parameters.AddWithValue("@CourseTypeID", mCourseTypeID)
        cm.Parameters.AddWithValue("@EnrollmentDate", mEnrollmentDate.DBValue)
        cm.Parameters.AddWithValue("@Price", mPrice)
        cm.Parameters.AddWithValue("@Comments", mComments)

    End Sub

    ''' <summary>
    ''' TransactionScope wraps the course row and all child writes, so a failure in any child rolls
    ''' back the new course as well.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Insert()

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ' The parent goes first so mCourseID holds the real key when the collections write
            ' their rows.
            ExecuteInsert(cn)
            UpdateLessons(cn)
            UpdateCertificates(cn)
            UpdatePayments(cn)
        End Using
    End Sub


    ''' <summary>
    ''' Runs in a TransactionScope for the same reason as DataPortal_Insert.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Update()

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ' MyBase.IsDirty covers only the course's own fields, so the course row is rewritten
            ' only when they changed. The child collections are always given the chance to save.
            If MyBase.IsDirty Then ExecuteUpdate(cn)
            UpdateLessons(cn)
            UpdateCertificates(cn)
            UpdatePayments(cn)

        End Using

    End Sub

    ''' <summary>
    ''' Rewrites every course column by CourseID. The student contact fields are not part of the
    ''' update.
    ''' </summary>
    Private Sub ExecuteUpdate(ByVal cn As SqlCeConnection)
        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            cm.CommandText = "Update Courses Set EmployeeID=@EmployeeID, StudentID=@StudentID, StatusID=@StatusID, CourseTypeID=@CourseTypeID, " & _
                             "EnrollmentDate=@EnrollmentDate, Price=@Price, Comments=@Comments Where CourseID=@CourseID"

            AddUpdateParameters(cm)


            cm.ExecuteNonQuery()

        End Using
    End Sub

    ''' <summary>
    ''' The parameter names must match the placeholders in ExecuteUpdate's SQL text.
    ''' </summary>
    Private Sub AddUpdateParameters(ByVal cm As SqlCeCommand)
        cm.Parameters.AddWithValue("@CourseID", mCourseID)
        cm.Parameters.AddWithValue("@EmployeeID", mReceptionistID)
        cm.Parameters.AddWithValue("@StudentID", mStudentID)
        cm.Parameters.AddWithValue("@StatusID", mCourseStatusID)
        cm.Parameters.AddWithValue("@CourseTypeID", mCourseTypeID)
        cm.Parameters.AddWithValue("@EnrollmentDate", mEnrollmentDate.DBValue)
        cm.Parameters.AddWithValue("@Price", mPrice)
        cm.Parameters.AddWithValue("@Comments", mComments.ToString)
    End Sub

    ''' <summary>
    ''' Each collection receives the open connection and this course, so its writes share the
    ''' surrounding transaction and can read the parent's ID.
    ''' </summary>
    Private Sub UpdateLessons(ByVal cn As SqlCeConnection)
        mLessons.Update(cn, Me)
    End Sub

    Private Sub UpdateCertificates(ByVal cn As SqlCeConnection)
        mCertificates.Update(cn, Me)
    End Sub

    Private Sub UpdatePayments(ByVal cn As SqlCeConnection)
        mPayments.Update(cn, Me)
    End Sub

    ''' <summary>
    ''' Deleting a loaded object reuses the by-ID delete with the object's current key.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_DeleteSelf()
        DataPortal_Delete(New Criteria(mCourseID))
    End Sub

    ''' <summary>
    ''' Removes the course row and then every lesson, certificate and payment row with the same
    ''' CourseID, all inside one TransactionScope.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Private Sub DataPortal_Delete(ByVal criteria As Criteria)


        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand()
                Dim cmd1, cmd2, cmd3 As SqlCeCommand
                With cm
                    .Connection = cn
                    .CommandType = CommandType.Text
                    .CommandText = "Delete From Courses Where CourseID=@CourseID"
                    .Parameters.AddWithValue("@CourseID", criteria.Id)
                    .ExecuteNonQuery()

                    cmd2 = cn.CreateCommand
                    cmd2.CommandType = CommandType.Text
                    cmd2.CommandText = "Delete From  Lessons Where CourseID=@CourseID"
                    cmd2.Parameters.AddWithValue("@CourseID", criteria.Id)
                    cmd2.ExecuteNonQuery()

                    cmd1 = cn.CreateCommand
                    cmd1.CommandType = CommandType.Text
                    cmd1.CommandText = "Delete From Certificates Where CourseID=@CourseID"
                    cmd1.Parameters.AddWithValue("@CourseID", criteria.Id)
                    cmd1.ExecuteNonQuery()

                    cmd3 = cn.CreateCommand
                    cmd3.CommandType = CommandType.Text
                    cmd3.CommandText = "Delete From Payments Where CourseID=@CourseID"
                    cmd3.Parameters.AddWithValue("@CourseID", criteria.Id)
                    cmd3.ExecuteNonQuery()

                End With
            End Using
        End Using
    End Sub

#End Region

#Region " Exists "

    ''' <summary>
    ''' DataPortal.Execute runs the command's DataPortal_Execute and returns the command object,
    ''' whose Exists flag carries the answer back.
    ''' </summary>
    Public Shared Function Exists(ByVal id As Integer) As Boolean

        Dim result As ExistsCommand = DataPortal.Execute(Of ExistsCommand)(New ExistsCommand(id))
        Return result.Exists

    End Function

#End Region

#Region " Criteria "

    ''' <summary>
    ''' Carries the course ID for fetch and delete. It is serializable so it can cross the data
    ''' portal.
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
    ''' A separate criteria type so DataPortal.Create picks the student-based DataPortal_Create
    ''' overload.
    ''' </summary>
    <Serializable()> _
    Private Class StudentCriteria
        Public StudentID As Integer
        Public Sub New(ByVal StudentID As Integer)
            Me.StudentID = StudentID
        End Sub
    End Class


    ''' <summary>
    ''' A small command that answers whether a course row exists, without loading the full object.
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
            mId = id
        End Sub

        Protected Overrides Sub DataPortal_Execute()

            Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
                cn.Open()
                Using cm As SqlCeCommand = cn.CreateCommand()
                    cm.CommandType = CommandType.Text
                    cm.CommandText = "SELECT CourseID FROM Courses WHERE CourseID=@CourseID"
                    cm.Parameters.AddWithValue("@CourseID", mId)
                    ' The scalar is the matching CourseID itself, not a count. When no row
                    ' matches, ExecuteScalar gives Nothing, and CInt turns that into 0.
                    Dim cnt As Integer = CInt(cm.ExecuteScalar())

                    ' For example, an existing ID of 15 returns 15, which gives True, and a
                    ' missing ID gives 0, which gives False.
                    mExists = (cnt > 0)

                End Using
            End Using
        End Sub
    End Class

#End Region

End Class
