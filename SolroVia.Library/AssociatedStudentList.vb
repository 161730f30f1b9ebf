' Reads every row of the Students table, ordered by StudentID, into a read-only list of
' AssociatedStudentInfo objects through the CSLA data portal. GetStudentList starts the fetch,
' EmptyList gives a list without touching the database, and GetItem looks up a loaded student by
' id.
Imports System.Data
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

<Serializable()> _
Public Class AssociatedStudentList
    Inherits ReadOnlyListBase(Of AssociatedStudentList, AssociatedStudentInfo)

#Region " Collection Business Methods "

    ''' <summary>
    ''' Uses the private constructor directly, so no data portal call or query runs.
    ''' </summary>
    Public Shared Function EmptyList() As AssociatedStudentList
        Return New AssociatedStudentList()
    End Function

    ''' <summary>
    ''' Scans the items in order and returns the first with a matching StudentID, or Nothing when
    ''' none matches.
    ''' </summary>
    Public Function GetItem(ByVal id As Integer) As AssociatedStudentInfo

        For Each item As AssociatedStudentInfo In Me

            If item.StudentID = id Then

                Return item

            End If

        Next
        Return Nothing

    End Function

#End Region

#Region " Data Access "

    ' this private type is just a container for the criteria parameters
    <Serializable()> _
    Private Class Criteria
    End Class

    ' this shared method is called to get the data 
    Public Shared Function GetStudentList() As AssociatedStudentList
        Return DataPortal.Fetch(Of AssociatedStudentList)(New Criteria)

    End Function

    ' this is the constructor; notice it is private
    Private Sub New()
    End Sub

    ' this method gets called by GetStudentList
    Private Overloads Sub DataPortal_Fetch(ByVal criteria As Criteria)
        ' Notifications stay off during loading and are turned back on after the connection is
        ' disposed.
        Me.RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand
                With cm
                    .CommandType = CommandType.Text
                    .CommandText = "Select StudentID, FirstName, LastName, Address1, Address2, City, State, Zipcode, " & _
                                   "xStreet, HomePhone, WorkPhone, CellPhone " & _
                        "From Students Order By StudentID;"
                    Using dr As New SafeDataReader(.ExecuteReader)
                        ' The list must be unlocked before Add and is locked again afterwards, so
                        ' callers cannot add or remove items.
                        Me.IsReadOnly = False
                        While dr.Read
                            Dim info As New AssociatedStudentInfo(dr)
                            Me.Add(info)
                        End While
                        Me.IsReadOnly = True
                    End Using
                End With
            End Using
        End Using
        Me.RaiseListChangedEvents = True
    End Sub

#End Region

End Class
