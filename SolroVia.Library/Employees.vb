' Supplies an ID-to-full-name lookup of every employee, built once through the data portal and
' shared until InvalidateCache clears it. DefaultEmployee returns the first key of that cached
' list.
Imports Csla
Imports System.Data.SqlServerCe

<Serializable()> _
Public Class Employees
    Inherits NameValueListBase(Of Integer, String)

#Region " Shared Methods "
    Private Shared mList As Employees

    Public Overloads Shared Function DefaultEmployee() As Integer
        ' Return the default EmployeeList value.  If no values
        ' exist then raise an error.
        Dim list As Employees = GetList()
        If list.Count > 0 Then
            ' The query has no ORDER BY, so the default is whichever employee row the database
            ' returns first.
            Return list.Items(0).Key
        Else
            Throw New NullReferenceException( _
              "No Employee available; default Employee can not be returned")
        End If

    End Function
    Public Overloads Shared Function GetList() As Employees
        ' Loaded on first use and kept until InvalidateCache is called; saving an Employee calls it.
        If mList Is Nothing Then
            mList = DataPortal.Fetch(Of Employees)(New Criteria(GetType(Employees)))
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
        ' Turned off so no notification is raised for each employee added.
        Me.RaiseListChangedEvents = False
        Using cn As New SqlCeConnection( _
          Library.Database.SolroViaDBConnection)
            cn.Open()
            Using cmd As SqlCeCommand = cn.CreateCommand
                cmd.CommandType = CommandType.Text
                ' Names are trimmed and joined with a space, matching EmployeeList's display text,
                ' and aliased as Name so GetString can read the column by that name.
                cmd.CommandText = "SELECT EmployeeID,Rtrim(FirstName) + ' ' + rtrim(LastName) as Name " & _
                    "FROM Employees"

                Using dr As New Csla.Data.SafeDataReader(cmd.ExecuteReader)
                    ' Unlocked only for the Add loop, then locked so callers cannot change the
                    ' shared cached list.
                    Me.IsReadOnly = False
                    With dr
                        Do While .Read
                            Me.Add(New NameValuePair( _
                              .GetInt32("EmployeeID"), .GetString("Name")))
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
