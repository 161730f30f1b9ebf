' Builds a read-only list of every student as full StudentRO objects. One query reads all the IDs,
' and each ID is then loaded through StudentRO.GetStudentRO. So N students cost N+1 queries, and N
' further connections are opened while the first stays open.
Imports System.Data.SqlServerCe
Imports System.Security
Imports Csla
Imports Csla.Data

<System.Serializable()> _
Public Class Students
    Inherits ReadOnlyListBase(Of Students, StudentRO)

#Region " Authorization "

    Public Shared Function CanGetObject() As Boolean
        Return True
    End Function

#End Region

#Region " Criteria "

    <Serializable()> _
    Private Class FilterCriteria
    End Class

#End Region

#Region " Factory Methods "

    Private Sub New()
        ' require use of factory methods
    End Sub

    Public Shared Function GetStudents() As Students
        If CanGetObject() Then
            Return DataPortal.Fetch(Of Students)(New FilterCriteria)
        Else
            Throw New SecurityException("User not authorized to view a Students")
        End If
    End Function

#End Region

#Region " Data Access "

    Private Overloads Sub DataPortal_Fetch(ByVal criteria As FilterCriteria)

        ' Events and the read-only lock are changed around the whole connection block, so every
        ' Add inside ExecuteFetch is allowed and raises no per-item events.
        RaiseListChangedEvents = False
        IsReadOnly = False

        Using cn As SqlCeConnection = New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ExecuteFetch(cn, criteria)
        End Using

        IsReadOnly = True
        RaiseListChangedEvents = True

    End Sub

    Private Overloads Sub ExecuteFetch(ByVal cn As SqlCeConnection, _
           ByVal criteria As FilterCriteria)

        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            cm.CommandText = "SELECT StudentID FROM Students;"
            Using dr As New SafeDataReader(cm.ExecuteReader)
                Do While dr.Read
                    ' If a StudentID is deleted between the two queries, GetStudentRO throws
                    ' "Student not found" and the whole list fails to load.
                    Add(StudentRO.GetStudentRO(dr.GetInt32(0)))
                Loop
            End Using
        End Using
    End Sub

#End Region

End Class
