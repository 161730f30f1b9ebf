''' <summary>
''' A read-only object which contains course data.
''' </summary>
<Serializable()> _
Public Class CourseInfo
    Inherits Csla.ReadOnlyBase(Of CourseInfo)

#Region " Properties and Methods "

    ''' <summary>
    ''' Gets and sets the Course ID value.
    ''' </summary>
    Private mCourseID As Integer

    ''' <summary>
    ''' Setters are Friend, so only code inside this library fills the object.
    ''' </summary>
    Public Property CourseID() As Integer
        Get
            Return mCourseID

        End Get
        Friend Set(ByVal value As Integer)
            mCourseID = value

        End Set

    End Property

    ''' <summary>
    ''' Gets and sets the EnrollmentDate value.
    ''' </summary>
    Private mEnrollmentDate As Csla.SmartDate

    ''' <summary>
    ''' Text form of a SmartDate, so an empty string stands for no date.
    ''' </summary>
    Public Property EnrollmentDate() As String

        Get
            Return mEnrollmentDate.Text
        End Get
        Friend Set(ByVal value As String)
            mEnrollmentDate.Text = value

        End Set

    End Property

    ''' <summary>
    ''' Gets and sets the Student ID value.
    ''' </summary>
    Private mStudentID As Integer

    Public Property StudentID() As Integer
        Get
            Return mStudentID

        End Get
        Friend Set(ByVal value As Integer)
            mStudentID = value

        End Set

    End Property

    ''' <summary>
    ''' Gets and sets the Name value.
    ''' </summary>
    Private mName As String

    Public Property Name() As String
        Get
            Return mName

        End Get
        Friend Set(ByVal value As String)
            mName = value

        End Set

    End Property

    ''' <summary>
    ''' Gets and sets the Telephone value.
    ''' </summary>
    Private mTelephone As String

    Public Property Telephone() As String
        Get
            Return mTelephone

        End Get
        Friend Set(ByVal value As String)
            mTelephone = value

        End Set

    End Property


    ''' <summary>
    ''' Gets and sets the Description value.
    ''' </summary>
    Private mDescription As String

    Public Property Description() As String
        Get
            Return mDescription

        End Get
        Friend Set(ByVal value As String)
            mDescription = value

        End Set

    End Property


    ''' <summary>
    ''' Gets and sets the Zipcode value.
    ''' </summary>
    Private mZipcode As String

    Public Property Zipcode() As String
        Get
            Return mZipcode

        End Get
        Friend Set(ByVal value As String)
            mZipcode = value

        End Set

    End Property

    ''' <summary>
    ''' Returns the <see cref="CourseID"/> property value as the object identity value.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object

        ' The identity is the course ID, so two instances with the same ID compare equal under
        ' CSLA.
        Return mCourseID

    End Function

    ''' <summary>
    ''' Returns a string representation of this object.
    ''' </summary>
    Public Overrides Function ToString() As String

        ' Lists and combo boxes that bind this object display the student name.
        Return Me.mName

    End Function

    Friend Sub New(ByVal courseID As Integer, ByVal enrollmentDate As Csla.SmartDate, ByVal studentID As Integer, ByVal name As String, _
                   ByVal telephone As String, ByVal description As String, ByVal zipcode As String)
        mCourseID = courseID
        mEnrollmentDate = enrollmentDate
        mStudentID = studentID
        mName = name
        mTelephone = telephone
        mDescription = description
        mZipcode = zipcode
    End Sub

#End Region

End Class
