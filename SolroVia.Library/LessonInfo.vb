' Holds a read-only copy of one lesson row for display lists. GetLesson loads it from a data
' reader, and it exposes the stored fields plus a looked-up instructor name and an HH:MM duration.
' Nothing here writes back to the database; edits go through the Lesson class.
Imports Csla
Imports Csla.Data

#Region " Read Only Class "

<Serializable()> _
Public Class LessonInfo
    Inherits ReadOnlyBase(Of LessonInfo)

    Private mLessonID As Integer = 0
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
    Public ReadOnly Property LessonID() As Integer
        Get
            Return mLessonID
        End Get
    End Property
    Public ReadOnly Property CourseID() As Integer
        Get
            Return mCourseID
        End Get
    End Property
    Public ReadOnly Property StudentID() As Integer
        Get
            Return mStudentID
        End Get
    End Property
    Public ReadOnly Property LessonTypeID() As Integer
        Get
            Return mLessonTypeID
        End Get
    End Property
    Public ReadOnly Property LessonStatusID() As Integer
        Get
            Return mLessonStatusID
        End Get
    End Property
    Public ReadOnly Property InstructorID() As Integer
        Get
            Return mInstructorID
        End Get
    End Property
    ''' <summary>
    ''' Looks the instructor's name up in the Employees list on each read, so the name follows the
    ''' current list contents rather than a copy taken at load time.
    ''' </summary>
    Public ReadOnly Property Instructor() As String
        Get
            Return Employees.GetList.Value(mInstructorID)
        End Get
    End Property
    Public ReadOnly Property StartTime() As DateTime
        Get
            Return mStartTime
        End Get
    End Property
    Public ReadOnly Property EndTime() As DateTime
        Get
            Return mEndTime
        End Get
    End Property
    Public ReadOnly Property PaymentTypeID() As Integer
        Get
            Return mPaymentTypeID
        End Get
    End Property
    Public ReadOnly Property Paid() As Decimal
        Get
            Return mPaid
        End Get
    End Property
    Public ReadOnly Property Comment() As String
        Get
            Return mComment
        End Get
    End Property
    ''' <summary>
    ''' CSLA uses the stored LessonID as this object's identity.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return mLessonID
    End Function

    ''' <summary>
    ''' Converts the start and end to Date values through short-time text and passes them to
    ''' FormatDuration, so only the time of day counts. For example, 13:00 to 14:30 gives "01:30".
    ''' </summary>
    Public ReadOnly Property TotalTime() As String
        Get
            CanReadProperty(True)
            Dim Start As Date = Format(mStartTime.ToString, "Short time")
            Dim End1 As Date = Format(mEndTime.ToString, "Short time")
            Return FormatDuration(Start, End1)
        End Get
    End Property

    ''' <summary>
    ''' Same calculation as Lesson.FormatDuration; a change to one belongs in both so the two views
    ''' report the same duration.
    ''' </summary>
    Friend Function FormatDuration(ByVal lessonStart As Date, ByVal lessonEnd As Date)
        'inicio es la variable que almacena la hora inicial
        'termino es la variable que almacena la hora final
        'dHrs almacena la duracion en horas
        'dMin almacena la duracion en minutos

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
    ''' Protected Friend keeps creation within this assembly and subclasses; GetLesson is the
    ''' factory that creates and fills an instance.
    ''' </summary>
    Protected Friend Sub New()
        ' prevent direct creation
    End Sub

    ''' <summary>
    ''' Builds an instance from the row the reader is currently positioned on. Advancing the reader
    ''' is left to the caller.
    ''' </summary>
    Friend Shared Function GetLesson(ByVal dr As SafeDataReader) As LessonInfo

        Dim obj As New LessonInfo
        obj.Fetch(dr)
        Return obj

    End Function
    ''' <summary>
    ''' Consults no permissions and always returns True.
    ''' </summary>
    Public Shared Function CanGetObject() As Boolean
        Return True
    End Function


    ''' <summary>
    ''' Copies columns straight into fields, using the same column names as Lesson.FetchObject.
    ''' </summary>
    Private Sub Fetch(ByVal dr As SafeDataReader)

        mLessonID = dr.GetInt32("LessonID")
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
End Class
#End Region
