' Loads appointment type IDs and names into a read-only name/value list, cached in a shared field
' until InvalidateCache clears it, so the next GetList reloads it through the data portal.
Imports System.Data.SqlServerCe

<Serializable()> _
Public Class AppointmentTypeList
    Inherits Csla.NameValueListBase(Of Integer, String)

#Region " Factory Methods "

    Private Shared mList As AppointmentTypeList

    Public Shared Function DefaultAppointmentType() As Integer
        Dim l As AppointmentTypeList
        l = GetList()
        If l.Count > 0 Then
            ' The default is whichever row the query returned first; the SELECT has no ORDER BY,
            ' so that order is left to the database.
            Return l.Items(0).Key
        Else
            Throw New NullReferenceException("No appointment Type available; default Appointment Type can not be returned")
        End If

    End Function

    Public Shared Function GetList() As AppointmentTypeList

        ' Once fetched, the shared list is reused, so table changes are not seen until
        ' InvalidateCache runs.
        If mList Is Nothing Then
            mList = Csla.DataPortal.Fetch(Of AppointmentTypeList)(New Criteria(GetType(AppointmentTypeList)))
        End If

        Return mList

    End Function

    Public Shared Sub InvalidateCache()

        mList = Nothing

    End Sub

    Private Sub New()
        ' prevent direct creation
    End Sub

#End Region

#Region " Data Access "

    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)

        ' List change events stay off while rows are added and come back on after loading.
        Me.RaiseListChangedEvents = False

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)

            cn.Open()

            Using cm As SqlCeCommand = cn.CreateCommand
                cm.CommandType = CommandType.Text
                cm.CommandText = "SELECT AppointmentTypeID,Name FROM  AppointmentTypes"


                Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader())
                    ' The list is unlocked only while rows are added, then locked again.
                    Me.IsReadOnly = False
                    With dr
                        Do While .Read
                            Me.Add(New NameValuePair(.GetInt32("AppointmentTypeID"), .GetString("Name")))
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
