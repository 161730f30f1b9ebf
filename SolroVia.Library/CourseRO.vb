' Loads one course as a read-only object holding the course id, the student's full name, the
' enrollment date and the course type description. GetCourseRO wraps the id in a Criteria and
' calls DataPortal.Fetch. DataPortal_Fetch opens a connection and passes it to ExecuteFetch, which
' hands the reader to FetchObject to fill the fields from the first row. Every property getter
' calls CanReadProperty before returning its field.
Imports Csla
Imports Csla.Data
Imports System.Data.SqlServerCe

<Serializable()> _
Public Class CourseRO
    Inherits ReadOnlyBase(Of CourseRO)

#Region " Business Methods "

    Private _courseID As Integer
    Private _name As String
    Private _enrollmentDate As SmartDate
    Private _description As String

    ''' <summary>
    ''' DataObjectField(True, False) marks CourseID to data-bound designers as the key and not as an
    ''' identity column.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, False)> _
    Public ReadOnly Property CourseID() As Integer
        Get
            CanReadProperty("CourseID", True)
            Return _courseID
        End Get
    End Property
    Public ReadOnly Property Name() As String
        Get
            CanReadProperty("Name", True)
            Return _name
        End Get
    End Property
    ''' <summary>
    ''' Exposes the DateTime inside the SmartDate, while EnrollmentDateString exposes its text,
    ''' which is empty for an empty date.
    ''' </summary>
    Public ReadOnly Property EnrollmentDate() As DateTime
        Get
            CanReadProperty("EnrollmentDate", True)
            Return _enrollmentDate.Date
        End Get
    End Property
    Public ReadOnly Property EnrollmentDateString() As String
        Get
            CanReadProperty("EnrollmentDateString", True)
            Return _enrollmentDate.Text
        End Get
    End Property
    Public ReadOnly Property Description() As String
        Get
            CanReadProperty("Description", True)
            Return _description
        End Get
    End Property
   
    ''' <summary>
    ''' CSLA uses this value to identify the object, for example in Equals, GetHashCode and
    ''' ToString.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object

        Return _courseID

    End Function

    Protected Overrides Sub AddAuthorizationRules()


    End Sub

    Public Shared Function CanGetObject() As Boolean

        Return True

    End Function


#End Region

#Region " Factory Methods "

    ''' <summary>
    ''' The SecurityException is thrown only when CanGetObject returns False, and it returns True as
    ''' written.
    ''' </summary>
    Public Shared Function GetCourseRO(ByVal courseID As Integer) As CourseRO

        If Not CanGetObject() Then
            Throw New System.Security.SecurityException("User not authorized to view a CourseRO")
        End If
        Return DataPortal.Fetch(Of CourseRO) _
        (New Criteria(courseID))

    End Function

    Private Sub New()

        ' prevent direct creation

    End Sub

#End Region

#Region " Data Access "

    <Serializable()> _
    Private Class Criteria

        Public CourseID As Integer
        Public Sub New(ByVal courseID As Integer)
            Me.CourseID = courseID
        End Sub
    End Class

    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ExecuteFetch(cn, criteria)
        End Using
    End Sub

    Private Sub ExecuteFetch(ByVal cn As SqlCeConnection, _
      ByVal criteria As Criteria)

        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text

            cm.CommandText = "SELECT Courses.CourseID, Students.FirstName + ' ' + Students.LastName AS Name, " & _
                             "Courses.EnrollmentDate, CourseTypes.Description " & _
                             "FROM CourseTypes RIGHT OUTER JOIN " & _
                             "Courses ON CourseTypes.CourseTypeID = Courses.CourseTypeID LEFT OUTER JOIN " & _
                             "Students ON Courses.StudentID = Students.StudentID Where (Courses.CourseID =@CourseID)"

            ' The id is bound as a parameter here.
            cm.Parameters.AddWithValue("@CourseID", criteria.CourseID)
            Using dr As New SafeDataReader(cm.ExecuteReader)
                FetchObject(dr)
            End Using
        End Using

    End Sub

    Private Sub FetchObject(ByVal dr As SafeDataReader)

        ' With an unknown CourseID there is no current row, and a missing course is reported.
        If Not dr.Read() Then
            Throw New ArgumentException("Course not found")
        End If
        ' Columns are read by name, so the Name alias in the SELECT must stay. Only the first row
        ' is used.
        _courseID = dr.GetInt32("CourseID")
        _name = dr.GetString("Name")
        ' A NULL enrollment date becomes an empty SmartDate.
        _enrollmentDate = dr.GetSmartDate("EnrollmentDate", _enrollmentDate.EmptyIsMin)
        _description = dr.GetString("Description")

    End Sub

#End Region

End Class
