' Holds one read-only row of an appointment list: the instructor, the start time, the subject, the
' location, the description and a numeric label. The Friend constructor sets every field, and
' AppointmentList calls it once for each row it reads. No property has a setter, so a row never
' changes after it is built. LessonType converts the stored label number into text through
' AppointmentTypes.
Imports System
Imports CSLA.Data

<Serializable()> Public Class AppointmentInfo
    Inherits CSLA.ReadOnlyBase(Of AppointmentInfo)

#Region " Business Methods "
    Private mInstructorID As Integer = 0
    Private mInstructorName As String = String.Empty
    Private mStartDate As DateTime
    Private mSubject As String = String.Empty
    Private mLocation As String = String.Empty
    Private mDescription As String = String.Empty
    Private mLabel As Integer = 0
    Private mLabelName As String = String.Empty

    Public ReadOnly Property InstructorID() As Integer
        Get
            Return mInstructorID
        End Get
    End Property

    Public ReadOnly Property InstructorName() As String
        Get
            Return mInstructorName
        End Get
    End Property

    Public ReadOnly Property StartDate() As DateTime
        Get
            Return mStartDate
        End Get
    End Property

    Public ReadOnly Property Subject() As String
        Get
            Return mSubject
        End Get
    End Property

    Public ReadOnly Property Location() As String
        Get
            Return mLocation
        End Get
    End Property

    Public ReadOnly Property Description() As String
        Get
            Return mDescription
        End Get
    End Property

    Public ReadOnly Property Label() As Integer
        Get
            Return mLabel
        End Get
    End Property

    ''' <summary>
    ''' The text is looked up on every read rather than stored, so it follows AppointmentTypes'
    ''' current list for mLabel.
    ''' </summary>
    Public ReadOnly Property LessonType() As String
        Get
            Return SolroVia.Library.AppointmentTypes.GetList.Value(mLabel)
        End Get
    End Property

    ''' <summary>
    ''' Returns the instructor id, so two rows for the same instructor report the same id to the
    ''' base class.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return mInstructorID
    End Function

#End Region

    Public Overrides Function ToString() As String
        ' Bound controls and string conversion show the instructor name. It is empty in outer-join
        ' fetches when no employee matches the appointment.
        Return mInstructorName
    End Function

    Private Sub New()
        ' require use of factory method
    End Sub
    ''' <summary>
    ''' Takes values in the column order that AppointmentList reads them. No value is checked or
    ''' trimmed.
    ''' </summary>
    Friend Sub New(ByVal InstructorID As Integer, ByVal InstructorName As String, ByVal StartDate As Date,
                ByVal Subject As String, ByVal Location As String, ByVal Description As String, ByVal Label As Integer)
        mInstructorID = InstructorID
        mInstructorName = InstructorName
        mStartDate = StartDate
        mSubject = Subject
        mLocation = Location
        mDescription = Description
        mLabel = Label
    End Sub

End Class
