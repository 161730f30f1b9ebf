' Provides an ID-to-name list of employee types, fetched through the data portal on first use and
' kept in a shared field until InvalidateCache clears it. DefaultType returns the first key of
' that cached list.
Imports Csla
Imports System.Data.SqlServerCe

<Serializable()> _
Public Class EmployeeTypeList
    Inherits NameValueListBase(Of Integer, String)
#Region " Shared Methods "
    Private Shared mList As EmployeeTypeList

    Public Overloads Shared Function DefaultType() As Integer
        ' Return the default EmployeeTypeList value.  If no values
        ' exist then raise an error.
        Dim list As EmployeeTypeList = GetList()
        If list.Count > 0 Then
            ' The query has no ORDER BY, so the default is whichever type row the database returns
            ' first.
            Return list.Items(0).Key
        Else
            Throw New NullReferenceException( _
              "No Type available; default Type can not be returned")
        End If
    End Function
    Public Overloads Shared Function GetList() As EmployeeTypeList
        ' A later call after InvalidateCache reloads from the database; otherwise the same
        ' instance is returned each time.
        If mList Is Nothing Then
            mList = DataPortal.Fetch(Of EmployeeTypeList)( _
              New Criteria(GetType(EmployeeTypeList)))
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
        ' Turned off so no notification is raised for each type added.
        Me.RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using cmd As SqlCeCommand = cn.CreateCommand
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "SELECT EmployeeTypeId,Name " & _
                    "FROM  EmployeeTypes"

                Using dr As New Csla.Data.SafeDataReader(cmd.ExecuteReader)
                    ' Unlocked only while rows are added, then locked so the shared cached list
                    ' stays read-only to callers.
                    Me.IsReadOnly = False
                    With dr
                        Do While .Read
                            Me.Add(New NameValuePair(.GetInt32("EmployeeTypeID"), .GetString("Name")))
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
