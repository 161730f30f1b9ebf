' Builds a read-only list holding a CourseRO for every course. DataPortal_Fetch opens one
' connection, and ExecuteFetch reads all CourseIDs in order. It then calls CourseRO.GetCourseRO
' for each id, which runs its own fetch on its own connection while this reader stays open. A
' table of n courses therefore costs n + 1 queries.
Imports Csla
Imports System.Data.SqlServerCe
Imports Csla.Data

<Serializable()> _
Public Class Courses
    Inherits ReadOnlyListBase(Of Courses, CourseRO)

#Region " Business Methods "

    Public Shared Function CanGetObject() As Boolean

        Return True

    End Function
    Private Sub New()

        ' prevent direct creation

    End Sub

#End Region

#Region " Factory Methods "

    Public Overloads Shared Function GetCourses() As Courses
        If Not CanGetObject() Then
            Throw New System.Security.SecurityException("User not authorized to view a Courses")
        End If
        Return DataPortal.Fetch(Of Courses) _
            (New FilterCriteria())

    End Function


#End Region

#Region " Data Access "
    <Serializable()> _
    Private Class FilterCriteria

    End Class
    Private Sub DataPortal_Fetch(ByVal criteria As FilterCriteria)

        RaiseListChangedEvents = False
        ' IsReadOnly is lowered around the whole connection scope here rather than just the read
        ' loop.
        IsReadOnly = False
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ExecuteFetch(cn, criteria)
        End Using
        IsReadOnly = True
        RaiseListChangedEvents = True

    End Sub

    Private Sub ExecuteFetch(ByVal cn As SqlCeConnection, _
      ByVal criteria As FilterCriteria)

        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            
            cm.CommandText = "SELECT CourseID FROM Courses Order By CourseID"
            Using dr As New SafeDataReader(cm.ExecuteReader)
                While dr.Read
                    Me.Add(CourseRO.GetCourseRO(dr.GetInt32(0)))
                End While
            End Using
        End Using

    End Sub

#End Region

End Class
