' Provides an ID-to-name list of employee statuses, loaded once through the data portal and kept
' in a shared field until InvalidateCache clears it. DefaultStatus reads that same cached list and
' returns its first key.
Imports Csla
Imports System.Data.SqlServerCe

<Serializable()> _
Public Class EmployeeStatusList
    Inherits NameValueListBase(Of Integer, String)
#Region " Shared Methods "
    Private Shared mList As EmployeeStatusList

    Public Overloads Shared Function DefaultStatus() As Integer
        ' Return the default EmployeeStatusList value.  If no values
        ' exist then raise an error.
        Dim list As EmployeeStatusList = GetList()
        If list.Count > 0 Then
            ' Rows are ordered by EmployeeStatusID, so the default is the lowest status ID; IDs 1,
            ' 2 and 3 give 1.
            Return list.Items(0).Key
        Else
            Throw New NullReferenceException( _
              "No Status available; default Type can not be returned")
        End If
    End Function
    Public Overloads Shared Function GetList() As EmployeeStatusList
        ' After InvalidateCache sets mList to Nothing, the next call queries the database again;
        ' until then every caller shares one instance.
        If mList Is Nothing Then
            mList = DataPortal.Fetch(Of EmployeeStatusList)( _
              New Criteria(GetType(EmployeeStatusList)))
        End If
        Return mList
    End Function

    Public Shared Sub InvalidateCache()
        mList = Nothing
    End Sub

#End Region

#Region " Constructor "

    Private Sub New()
        ' prevent direct creation
    End Sub

#End Region

#Region " Data Access "

    Private Overloads Sub DataPortal_Fetch(ByVal criteria As Criteria)
        ' Turned off so no notification is raised for each status added.
        Me.RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using cmd As SqlCeCommand = cn.CreateCommand
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "SELECT EmployeeStatusID,Name " & _
                 "FROM EmployeeStatus Order by EmployeeStatusID;"

                Using dr As New Csla.Data.SafeDataReader(cmd.ExecuteReader)
                    ' Unlocked only for the Add loop, then locked again so callers cannot change
                    ' the shared cached instance.
                    Me.IsReadOnly = False
                    With dr
                        Do While .Read
                            Me.Add(New NameValuePair(.GetInt32("EmployeeStatusID"), .GetString("Name")))
                        Loop
                    End With
                    Me.IsReadOnly = True

                End Using
            End Using
        End Using
        Me.RaiseListChangedEvents = True
    End Sub

#End Region

End Class
