' Represents one editable lesson as a CSLA child business object. Its parent list loads it from a
' data reader and saves it over a SQL Server Compact connection that the parent supplies. Each
' lesson is stored as two linked rows: an Appointments row, whose generated key is kept in
' UniqueID, and a Lessons row keyed by LessonID. Setters record changes and rerun validation rules
' covering time order, comment length and, for unsaved lessons, instructor conflicts in the
' database. Insert, Update and DeleteSelf are driven by Lessons.Update, and the name properties
' translate the ID fields through shared lookup lists.
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data
Imports Csla.Validation

#Region " Business Class "

<Serializable()> _
Public Class Lesson
    Inherits BusinessBase(Of Lesson)


    ''' <summary>
    ''' Identity of the Lessons row. It stays 0 until FetchObject loads it or ExecuteInsert reads
    ''' the generated key back, and it is also the value GetIdValue reports.
    ''' </summary>
    Private mLessonID As Integer = 0
    ''' <summary>
    ''' Key of the linked Appointments row. ExecuteInsert fills it from that row's generated
    ''' identity, and ExecuteUpdate and ExecuteDelete locate the Appointments row by this value.
    ''' </summary>
    Private mUniqueID As Integer = 0
    Private mDMVAppointmentID As Integer = 0
    Private mCourseID As Integer = 0
    Private mStudentID As Integer = 0
    Private mLessonTypeID As Integer = 0
    Private mLessonStatusID As Integer = 0
    Private mInstructorID As Integer = 0
    Private mStartTime As DateTime
    Private mEndTime As DateTime
    Private mPaymentTypeID As Integer = 0
    Private mPaid As Decimal = 0
    Private mComment As String = String.Empty

    ''' <summary>
    ''' DataObjectField marks LessonID as primary key and identity for data-binding designers. There
    ''' is no setter; only FetchObject and ExecuteInsert assign the field.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True)> _
    Public ReadOnly Property LessonID() As Integer
        Get
            CanReadProperty("LessonID", True)
            Return mLessonID
        End Get
    End Property

    ''' <summary>
    ''' Each editable property follows the same pattern: check read or write permission, ignore a
    ''' value equal to the current one, and otherwise store it and call PropertyHasChanged, which
    ''' marks the object dirty and reruns the rules attached to that property name.
    ''' </summary>
    Public Property UniqueID() As Integer
        Get
            CanReadProperty("UniqueID", True)
            Return mUniqueID
        End Get
        Set(ByVal Value As Integer)
            CanWriteProperty("UniqueID", True)
            If Not mUniqueID.Equals(Value) Then
                mUniqueID = Value
                PropertyHasChanged("UniqueID")
            End If
        End Set
    End Property

    Public Property DMVAppointmentID() As Integer
        Get
            CanReadProperty("DMVAppointmentID", True)
            Return mDMVAppointmentID
        End Get
        Set(ByVal Value As Integer)
            CanWriteProperty("DMVAppointmentID", True)
            If Not mDMVAppointmentID.Equals(Value) Then
                mDMVAppointmentID = Value
                PropertyHasChanged("DMVAppointmentID")
            End If
        End Set
    End Property

    Public Property CourseID() As Integer
        Get
            CanReadProperty("CourseID", True)
            Return mCourseID
        End Get
        Set(ByVal Value As Integer)
            CanWriteProperty("CourseID", True)
            If Not mCourseID.Equals(Value) Then
                mCourseID = Value
                PropertyHasChanged("CourseID")
            End If
        End Set
    End Property

    Public Property StudentID() As Integer
        Get
            CanReadProperty("StudentID", True)
            Return mStudentID
        End Get
        Set(ByVal Value As Integer)
            CanWriteProperty("StudentID", True)
            If Not mStudentID.Equals(Value) Then
                mStudentID = Value
                PropertyHasChanged("StudentID")
            End If
        End Set
    End Property

#Region " LessonType "

    Public Property LessonTypeID() As Integer
        Get
            CanReadProperty("LessonTypeID", True)
            Return mLessonTypeID
        End Get
        Set(ByVal Value As Integer)
            CanWriteProperty("LessonTypeID", True)
            If Not mLessonTypeID.Equals(Value) Then
                mLessonTypeID = Value
                PropertyHasChanged("LessonTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Shows the lesson type as a name by looking mLessonTypeID up in AppointmentTypes, and turns
    ''' an assigned name back into an ID through the same list's Key lookup.
    ''' </summary>
    Public Property LessonType() As String
        Get
            Return AppointmentTypes.GetList.Value(mLessonTypeID)
        End Get
        Set(ByVal value As String)
            ' Comparing with the current name first means assigning the same name leaves the
            ' object clean. The setter calls MarkDirty rather than PropertyHasChanged, so no
            ' write-permission check and no LessonTypeID rule runs on this path.
            If Not LessonType = value Then
                mLessonTypeID = AppointmentTypes.GetList.Key(value)
                MarkDirty()
            End If
        End Set
    End Property
#End Region

#Region " LessonStatus "

    Public Property LessonStatusID() As Integer
        Get
            CanReadProperty("LessonStatusID", True)
            Return mLessonStatusID
        End Get
        Set(ByVal Value As Integer)
            CanWriteProperty("LessonStatusID", True)
            If Not mLessonStatusID.Equals(Value) Then
                mLessonStatusID = Value
                PropertyHasChanged("LessonStatusID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same name-to-ID mapping as LessonType, against LessonStatusList, and likewise marked dirty
    ''' without a rule run or permission check.
    ''' </summary>
    Public Property LessonStatus() As String
        Get
            Return LessonStatusList.GetList.Value(mLessonStatusID)
        End Get
        Set(ByVal value As String)
            If Not LessonStatus = value Then
                mLessonStatusID = LessonStatusList.GetList.Key(value)
                MarkDirty()
            End If
        End Set
    End Property
#End Region

#Region " Instructor "

    Public Property InstructorID() As Integer
        Get
            CanReadProperty("InstructorID", True)
            Return mInstructorID
        End Get
        Set(ByVal Value As Integer)
            CanWriteProperty("InstructorID", True)
            If Not mInstructorID.Equals(Value) Then
                mInstructorID = Value
                PropertyHasChanged("InstructorID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same name-to-ID mapping as LessonType, against the Employees list: the instructor is picked
    ''' by name, while mInstructorID is what gets stored, written to Appointments as ResourceID and
    ''' used by the conflict check.
    ''' </summary>
    Public Property Instructor() As String
        Get
            Return Employees.GetList.Value(mInstructorID)
        End Get
        Set(ByVal value As String)
            If Not Instructor = value Then
                mInstructorID = Employees.GetList.Key(value)
                MarkDirty()
            End If
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Changing StartTime reruns the time-order rule and the database conflict rule registered for
    ''' it. Because the two time properties are linked both ways, the EndTime rule runs as well.
    ''' </summary>
    Public Property StartTime() As DateTime
        Get
            CanReadProperty("StartTime", True)
            Return mStartTime
        End Get
        Set(ByVal Value As DateTime)
            CanWriteProperty("StartTime", True)
            If Not mStartTime.Equals(Value) Then
                mStartTime = Value
                PropertyHasChanged("StartTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Changing EndTime reruns its own time-order rule and, through the two-way dependency, the
    ''' StartTime rules, including the database conflict check for new lessons.
    ''' </summary>
    Public Property EndTime() As DateTime
        Get
            CanReadProperty("EndTime", True)
            Return mEndTime
        End Get
        Set(ByVal Value As DateTime)
            CanWriteProperty("EndTime", True)
            If Not mEndTime.Equals(Value) Then
                mEndTime = Value
                PropertyHasChanged("EndTime")
            End If
        End Set
    End Property

#Region " PaymentType "
    Public Property PaymentTypeID() As Integer
        Get
            CanReadProperty("PaymentTypeID", True)
            Return mPaymentTypeID
        End Get
        Set(ByVal Value As Integer)
            CanWriteProperty("PaymentTypeID", True)
            If Not mPaymentTypeID.Equals(Value) Then
                mPaymentTypeID = Value
                PropertyHasChanged("PaymentTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Read-only name for mPaymentTypeID taken from PaymentTypeList. Read permission is checked
    ''' under the PaymentTypeID name.
    ''' </summary>
    Public ReadOnly Property PaymentType() As String
        Get
            CanReadProperty("PaymentTypeID", True)
            Return PaymentTypeList.GetList.Value(mPaymentTypeID)
        End Get
    End Property
#End Region

    Public Property Paid() As Decimal
        Get
            CanReadProperty("Paid", True)
            Return FormatCurrency(mPaid, 2)
        End Get
        Set(ByVal Value As Decimal)
            CanWriteProperty("Paid", True)
            If Not mPaid.Equals(Value) Then
                mPaid = Value
                PropertyHasChanged("Paid")
            End If
        End Set
    End Property

    Public Property Comment() As String
        Get
            CanReadProperty("Comment", True)
            Return mComment
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("Comment", True)
            ' Nothing is normalised to an empty string, so the setter never stores Nothing and the
            ' Equals call below has an object to run on.
            If Value Is Nothing Then Value = String.Empty
            If Not mComment.Equals(Value) Then
                mComment = Value
                PropertyHasChanged("Comment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reduces both times to their time of day and hands them to FormatDuration, so the dates
    ''' themselves are ignored and the result is an HH:MM string. For example, 09:15 to 10:45 gives
    ''' "01:30". Lessons.TotalHours parses this string by character position.
    ''' </summary>
    Public ReadOnly Property TotalTime() As String
        Get
            ' This CanReadProperty overload checks permission for the property it is called from,
            ' here TotalTime.
            CanReadProperty(True)
            Dim Start As Date = FormatDateTime(mStartTime, DateFormat.ShortTime)
            Dim End1 As Date = FormatDateTime(mEndTime, DateFormat.ShortTime)
            Return FormatDuration(Start, End1)
        End Get
    End Property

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

#Region " Overrides "

    ''' <summary>
    ''' CSLA uses this value as the object's identity, so every unsaved lesson reports 0 until
    ''' ExecuteInsert stores the generated key.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return mLessonID
    End Function

#End Region

#Region " Validation Rules "

    Private Sub AddCustomRules()

    End Sub

    Private Sub AddSharedCustomRules()

    End Sub

    Protected Overrides Sub AddInstanceBusinessRules()
        AddCustomRules()
        MyBase.AddInstanceBusinessRules()
    End Sub
    ''' <summary>
    ''' Registers the shared rules. Comment may hold at most 100 characters, and StartDateGTEndDate
    ''' guards both time properties. StartTime and EndTime are linked both ways so that editing
    ''' either revalidates the other. ExistOnDatabase is attached to StartTime only and relies on
    ''' that link to rerun when EndTime changes.
    ''' </summary>
    Private Sub AddSharedCommonRules()
        ValidationRules.AddRule(New Csla.Validation.RuleHandler(AddressOf CommonRules.StringMaxLength), New CommonRules.MaxLengthRuleArgs("Comment", 100))
        ValidationRules.AddRule(Of Lesson)(AddressOf StartDateGTEndDate, "StartTime")
        ValidationRules.AddRule(Of Lesson)(AddressOf StartDateGTEndDate, "EndTime")
        ValidationRules.AddDependantProperty("StartTime", "EndTime", True)
        ValidationRules.AddRule(Of Lesson)(AddressOf ExistOnDatabase, "StartTime")
    End Sub

    Protected Overrides Sub AddBusinessRules()
        AddSharedCommonRules()
        AddSharedCustomRules()
        MyBase.AddBusinessRules()
    End Sub

    Protected Overrides Sub AddAuthorizationRules()
        'This is used if security is required.
    End Sub

#End Region

#Region " Factory Methods "
    ''' <summary>
    ''' Called by Lessons.AddNewCore. Returns a new, unsaved child lesson.
    ''' </summary>
    Friend Shared Function NewLesson() As Lesson
        Return New Lesson
    End Function

    ''' <summary>
    ''' Called by Lessons for each row of its reader, which must already be positioned on that row.
    ''' </summary>
    Friend Shared Function GetLesson(ByVal dr As SafeDataReader) As Lesson
        Return New Lesson(dr)
    End Function

    ''' <summary>
    ''' A new lesson starts at the current moment and gets an end time one or more hours later from
    ''' DateAdd, so the time-order rule passes at once. CheckRules then runs every rule, including
    ''' the database conflict check for the default instructor ID of 0. MarkAsChild then makes the
    ''' object save only through its parent list.
    ''' </summary>
    Private Sub New()
        mStartTime = Now()
        If mLessonTypeID <> 1001 Then
            mEndTime = DateAdd(DateInterval.Hour, 1, Now)
        Else
            mEndTime = DateAdd(DateInterval.Hour, 2, Now)
        End If
        ValidationRules.CheckRules()
        MarkAsChild()
    End Sub

    Private Sub New(ByVal dr As SafeDataReader)
        ' The object is marked as a child, then filled from the reader's current row.
        MarkAsChild()
        Fetch(dr)
    End Sub

    ''' <summary>
    ''' MarkOld clears the new and dirty flags before the rules run. As a result, a loaded lesson is
    ''' not saved again unless edited, and ExistOnDatabase, which only tests new lessons, does not
    ''' query the database for it.
    ''' </summary>
    Private Sub Fetch(ByVal dr As SafeDataReader)
        FetchObject(dr)
        MarkOld()
        ValidationRules.CheckRules()
    End Sub

    ''' <summary>
    ''' Copies one reader row straight into the fields, bypassing the setters so that no permission
    ''' checks, change notifications or rule runs happen while loading. The column names match those
    ''' written by the insert and update statements.
    ''' </summary>
    Private Sub FetchObject(ByVal dr As SafeDataReader)
        mLessonID = dr.GetInt32("LessonID")
        mUniqueID = dr.GetInt32("UniqueID")
        mDMVAppointmentID = dr.GetInt32("DMVAppointmentID")
        mCourseID = dr.GetInt32("CourseID")
        mStudentID = dr.GetInt32("StudentID")
        mLessonTypeID = dr.GetInt32("LessonTypeID")
        mLessonStatusID = dr.GetInt32("LessonStatusID")
        mInstructorID = dr.GetInt32("InstructorID")
        mStartTime = dr.GetDateTime("StartTime")
        mEndTime = dr.GetDateTime("EndTime")
        mPaymentTypeID = dr.GetInt32("PaymentTypeID")
        mPaid = dr.GetDecimal("Paid")
        mComment = dr.GetString("Comment")
    End Sub

#End Region

#Region " Data Access Methods "

    ''' <summary>
    ''' Skips clean objects. After the insert, MarkOld turns the lesson into an existing one, so the
    ''' next save of the list goes through Update instead.
    ''' </summary>
    Friend Sub Insert(ByVal cn As SqlCeConnection, ByVal parent As Course)
        If Not IsDirty Then Exit Sub
        ExecuteInsert(cn, parent)
        MarkOld()
    End Sub

    Private Sub ExecuteInsert(ByVal cn As SqlCeConnection, ByVal parent As Course)
        Dim tmpID As Object
        'insert Planning
        Using cmAppt As New SqlCeCommand
            cmAppt.Connection = cn
            cmAppt.CommandType = CommandType.Text
            cmAppt.CommandText = "INSERT INTO Appointments" & _
                      "(Type, StartDate, EndDate, AllDay, Subject, Description, Label, ResourceID)" & _
                      " Values" & _
                      "(@Type, @StartDate, @EndDate, @AllDay, @Subject, @Description, @Label, @ResourceID)"
            ' Type and AllDay are always 0 here. The subject is the parent course's FullName, the
            ' label carries the lesson type ID and the resource carries the instructor ID, and
            ' ExecuteUpdate keeps these mappings.
            cmAppt.Parameters.AddWithValue("@Type", 0)
            cmAppt.Parameters.AddWithValue("@StartDate", mStartTime)
            cmAppt.Parameters.AddWithValue("@EndDate", mEndTime)
            cmAppt.Parameters.AddWithValue("@AllDay", 0)
            cmAppt.Parameters.AddWithValue("@Subject", parent.FullName)
            cmAppt.Parameters.AddWithValue("@Description", mComment)
            cmAppt.Parameters.AddWithValue("@Label", mLessonTypeID)
            cmAppt.Parameters.AddWithValue("@ResourceID", mInstructorID)
            cmAppt.ExecuteNonQuery()
        End Using

        Using cm1 As New SqlCeCommand
            cm1.Connection = cn
            cm1.CommandType = CommandType.Text
            cm1.CommandText = "Select @@IDENTITY"
            tmpID = cm1.ExecuteScalar
        End Using
        ' Assigned through the property, so PropertyHasChanged fires while the insert is still in
        ' progress; MarkOld in Insert clears the dirty state afterwards.
        UniqueID = tmpID

        Using cm As SqlCeCommand = cn.CreateCommand()
            cm.CommandType = CommandType.Text
            cm.CommandText = "INSERT INTO Lessons" & _
                         "(UniqueID, DMVAppointmentID, CourseID, StudentID, LessonTypeID, LessonStatusID, InstructorID, StartTime, EndTime, PaymentTypeID, Paid, Comment, EntryDate)" & _
                         " Values" & _
                         "(@UniqueID, @DMVAppointmentID, @CourseID, @StudentID, @LessonTypeID, @LessonStatusID, @InstructorID,@StartTime,@EndTime,@PaymentTypeID,@Paid,@Comment,@EntryDate)"

            AddInsertParameters(cm, parent)
            cm.ExecuteNonQuery()

            Using cm2 As New SqlCeCommand
                cm2.Connection = cn
                cm2.CommandType = CommandType.Text
                cm2.CommandText = "Select @@IDENTITY"
                Dim tmpID1 As Object = cm2.ExecuteScalar
                ' The identity value is implicitly converted to Integer and stored before any
                ' further statement runs on this connection.
                mLessonID = tmpID1
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' CourseID and StudentID come from the parent Course rather than this object's fields, which
    ''' ties the new row to the course being saved. EntryDate records the local time of the insert.
    ''' </summary>
    Private Sub AddInsertParameters(ByVal cm As SqlCeCommand, ByVal parent As Course)
        cm.Parameters.AddWithValue("@UniqueID", mUniqueID)
        cm.Parameters.AddWithValue("@DMVAppointmentID", mDMVAppointmentID)
        cm.Parameters.AddWithValue("@CourseID", parent.CourseID)
        cm.Parameters.AddWithValue("@StudentID", parent.StudentID)
        cm.Parameters.AddWithValue("@LessonTypeID", mLessonTypeID)
        cm.Parameters.AddWithValue("@LessonStatusID", mLessonStatusID)
        cm.Parameters.AddWithValue("@InstructorID", mInstructorID)
        cm.Parameters.AddWithValue("@StartTime", mStartTime)
        cm.Parameters.AddWithValue("@EndTime", mEndTime)
        cm.Parameters.AddWithValue("@PaymentTypeID", mPaymentTypeID)
        cm.Parameters.AddWithValue("@Paid", mPaid)
        cm.Parameters.AddWithValue("@Comment", mComment)
        cm.Parameters.AddWithValue("@EntryDate", Date.Now)
    End Sub

    ''' <summary>
    ''' Writes only when changes are pending. MarkOld then clears the dirty flag so an unchanged
    ''' lesson is not written again.
    ''' </summary>
    Friend Sub Update(ByVal cn As SqlCeConnection, ByVal parent As Course)
        If Not IsDirty Then Exit Sub
        If MyBase.IsDirty Then
            ExecuteUpdate(cn, parent)
            MarkOld()
        End If
    End Sub

    ''' <summary>
    ''' Updates the Appointments row matched by UniqueID before the Lessons row matched by LessonID.
    ''' Type and AllDay keep the values written at insert. Both commands run on the caller's
    ''' connection, and no transaction is opened here.
    ''' </summary>
    Private Sub ExecuteUpdate(ByVal cn As SqlCeConnection, ByVal parent As Course)
        'Update Appointments
        Using cm1 As New SqlCeCommand
            cm1.Connection = cn
            cm1.CommandType = CommandType.Text
            cm1.CommandText = "Update Appointments Set StartDate=@StartDate, EndDate=@EndDate, Subject=@Subject, Description=@Description, Label=@Label, ResourceID=@ResourceID Where UniqueID=@UniqueID;"

            cm1.Parameters.AddWithValue("@StartDate", mStartTime)
            cm1.Parameters.AddWithValue("@EndDate", mEndTime)
            cm1.Parameters.AddWithValue("@Subject", parent.FullName)
            cm1.Parameters.AddWithValue("@Description", mComment)
            cm1.Parameters.AddWithValue("@Label", mLessonTypeID)
            cm1.Parameters.AddWithValue("@ResourceID", mInstructorID)
            cm1.Parameters.AddWithValue("@UniqueID", mUniqueID)
            cm1.ExecuteNonQuery()
        End Using

        'Update Lessons
        Using cm As SqlCeCommand = cn.CreateCommand()
            cm.CommandType = CommandType.Text
            cm.CommandText = "Update Lessons Set UniqueID=@UniqueID, DMVAppointmentID=@DMVAppointmentID, CourseID=@CourseID, StudentID=@StudentID, LessonTypeID=@LessonTypeID, LessonStatusID=@LessonStatusID, InstructorID=@InstructorID, StartTime=@StartTime, EndTime=@EndTime, PaymentTypeID=@PaymentTypeID, Paid=@Paid, Comment=@Comment, ChangeDate=@ChangeDate Where LessonID=@LessonID"

            AddUpdateParameters(cm, parent)
            cm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Unlike the insert, CourseID and StudentID are written from this object's own fields as
    ''' loaded from the database. ChangeDate records the local time of the update.
    ''' </summary>
    Private Sub AddUpdateParameters(ByVal cm As SqlCeCommand, ByVal parent As Course)
        cm.Parameters.AddWithValue("@UniqueID", mUniqueID)
        cm.Parameters.AddWithValue("@DMVAppointmentID", mDMVAppointmentID)
        cm.Parameters.AddWithValue("@CourseID", mCourseID)
        cm.Parameters.AddWithValue("@StudentID", mStudentID)
        cm.Parameters.AddWithValue("@LessonTypeID", mLessonTypeID)
        cm.Parameters.AddWithValue("@LessonStatusID", mLessonStatusID)
        cm.Parameters.AddWithValue("@InstructorID", mInstructorID)
        cm.Parameters.AddWithValue("@StartTime", mStartTime)
        cm.Parameters.AddWithValue("@EndTime", mEndTime)
        cm.Parameters.AddWithValue("@PaymentTypeID", mPaymentTypeID)
        cm.Parameters.AddWithValue("@Paid", mPaid)
        cm.Parameters.AddWithValue("@Comment", mComment)
        cm.Parameters.AddWithValue("@ChangeDate", Date.Now)
        cm.Parameters.AddWithValue("@LessonID", mLessonID)
    End Sub

    ''' <summary>
    ''' Called for lessons in the parent's deleted list. A clean lesson, or one that was never
    ''' stored, returns without touching the database. Otherwise both rows are removed, and MarkNew
    ''' puts the object back into the unsaved state.
    ''' </summary>
    Friend Sub DeleteSelf(ByVal cn As SqlCeConnection)
        If Not IsDirty Then Exit Sub
        If Me.IsNew Then Exit Sub
        ExecuteDelete(cn)
        MarkNew()
    End Sub

    ''' <summary>
    ''' Removes the Lessons row first, then clears the parameters and reuses the same command to
    ''' remove the Appointments row that shares UniqueID.
    ''' </summary>
    Private Sub ExecuteDelete(ByVal cn As SqlCeConnection)
        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            cm.CommandText = "Delete From Lessons Where LessonID=@LessonID"
            cm.Parameters.AddWithValue("@LessonID", mLessonID)
            cm.ExecuteNonQuery()
            cm.Parameters.Clear()
            cm.CommandText = "Delete From Appointments Where UniqueID=@UniqueID"
            cm.Parameters.AddWithValue("@UniqueID", mUniqueID)
            cm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Returns the span between the times of day of two values as HH:MM. For example, 08:00 to
    ''' 10:15 is 135 minutes, which splits into 2 hours and 15 minutes and is formatted as "02:15".
    ''' </summary>
    Friend Function FormatDuration(ByVal lessonStart As Date, ByVal lessonEnd As Date)
        'inicio es la variable que almacena la hora inicial
        'termino es la variable que almacena la hora final
        'dHrs almacena la duracion en horas
        'dMin almacena la duracion en minutos
        'Declara las variable
        Dim dHrs As Integer, dMin As Integer
        Dim startText As String, endText As String
        'Guarda el valor de hora en la variable inicio y termino
        startText = Format(lessonStart, "Short Time")
        endText = Format(lessonEnd, "Short Time")

        'Calcula la diferencia en minutos y la almacena en dMin
        dMin = DateDiff("n", startText, endText)
        'Calcula las horas y las almacena en dHrs
        dHrs = dMin \ 60
        dMin = dMin Mod 60

        FormatDuration = Format(dHrs, "00") & ":" & Format(dMin, "00")
    End Function

    ''' <summary>
    ''' Used to see if a row exists already with the same instructor ID and start time.
    ''' </summary>
    Private Overloads Shared Function ExistOnDatabase(Of T As Lesson) _
      (ByVal target As T, ByVal e As Validation.RuleArgs) As Boolean
        Dim lessonItem As Lesson = target
        ' Only unsaved lessons are checked, so editing the times of a stored lesson never raises a
        ' conflict, and loaded lessons cost no query.
        If lessonItem.IsNew Then
            ' Each call opens its own database connection through ExistsCommand, so a new lesson
            ' queries the database every time its StartTime or EndTime changes.
            Dim result As Boolean = SolroVia.Library.Lesson.Exists(target.InstructorID, target.StartTime, target.EndTime)

            If result Then
                ' Error severity makes the broken rule count against IsValid, and the description
                ' is the text shown to the user.
                e.Description = "Lesson Conflict!"
                e.Severity = RuleSeverity.Error
                Return False
            End If

            Return True
        End If
        Return True
    End Function

    ''' <summary>
    ''' Fails when the start is later than the end; equal times pass. For example, a start of 14:00
    ''' and an end of 13:00 make Compare return a positive value, so the rule fails with the first
    ''' message. The fields are read directly, so no permission check is involved.
    ''' </summary>
    Private Overloads Shared Function StartDateGTEndDate(Of T As Lesson) _
      (ByVal target As T, ByVal e As Validation.RuleArgs) As Boolean

        If DateTime.Compare(target.mStartTime, target.mEndTime) > 0 Then
            e.Description = "Start date can't be after " & "end date"
            Return False
        ElseIf DateTime.Compare(target.mEndTime, target.mStartTime) < 0 Then
            e.Description = "End date can't be before " & "start date"
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Runs ExistsCommand through the data portal and reads the flag from the command object that
    ''' DataPortal.Execute returns, which is the one carrying the result.
    ''' </summary>
    Public Shared Function Exists(ByVal mInstructorID As Integer, ByVal mStart As DateTime, ByVal mEnd As DateTime) As Boolean
        Dim result As ExistsCommand
        result = DataPortal.Execute(Of ExistsCommand)(New ExistsCommand(mInstructorID, mStart, mEnd))
        Return result.Exists
    End Function

    ''' <summary>
    ''' Command object that carries the instructor and time range to the data portal, runs the
    ''' lookup in DataPortal_Execute and carries the outcome back in mExists. It is Serializable so
    ''' the data portal can move it.
    ''' </summary>
    <Serializable()> _
     Private Class ExistsCommand
        Inherits CommandBase

        Public ReadOnly Property Exists() As Boolean
            Get
                Return mExists
            End Get
        End Property

        Private mInstructorID As Integer = 0
        Private mStart As DateTime
        Private mEnd As DateTime
        Private mExists As Boolean

        Public Sub New(ByVal InstructorID As Integer, ByVal StartTime As DateTime, ByVal EndTime As DateTime)
            Me.mInstructorID = InstructorID
            mStart = StartTime
            mEnd = EndTime
        End Sub

        Protected Overrides Sub DataPortal_Execute()
            ' Opens a separate connection from Database.SolroViaDBConnection rather than using any
            ' connection the caller already holds.
            Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
                cn.Open()
                Using cm As SqlCeCommand = cn.CreateCommand()
                    cm.CommandType = CommandType.Text
                    ' BETWEEN is inclusive, so a stored lesson of the same instructor matches when
                    ' its StartTime lies within the new lesson's start and end; only the stored
                    ' start time is compared. For a new lesson from 10:00 to 11:00, stored lessons
                    ' starting at 10:30 or exactly 11:00 match.
                    cm.CommandText = "Select LessonID from Lessons Where InstructorID=@InstructorID and StartTime between @StartTime and @EndTime;"
                    cm.Parameters.AddWithValue("@InstructorID", mInstructorID)
                    cm.Parameters.AddWithValue("@StartTime", mStart)
                    cm.Parameters.AddWithValue("@EndTime", mEnd)
                    ' ExecuteScalar returns the LessonID of the first matching row, or Nothing
                    ' when no row matches, which converts to 0. mExists is therefore True when a
                    ' row with a positive LessonID matches.
                    Dim count As Integer = cm.ExecuteScalar
                    mExists = count > 0
                End Using
            End Using
        End Sub
    End Class

#End Region

End Class

#End Region
