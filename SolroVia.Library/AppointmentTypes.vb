' Loads the appointment types, ordered by AppointmentTypeID, into a read-only list of integer keys
' and names, and caches it in a shared field. GetList fills the cache through the data portal on
' first use, and InvalidateCache forces the next call to reload.
Imports System.Data.SqlServerCe
Imports Csla

''' <summary>
''' List of AppointmentType
''' </summary>
<Serializable()> _
Public Class AppointmentTypes
    Inherits NameValueListBase(Of Integer, String)

#Region " Business Methods "

    ''' <summary>
    ''' Because the fetch orders rows by AppointmentTypeID, this returns the lowest id. With ids 3,
    ''' 1 and 7 in the table, the default is 1.
    ''' </summary>
    Public Shared Function DefaultAppointmentType() As Integer

        Dim tempList As AppointmentTypes = GetList()
        If tempList.Count > 0 Then
            Return tempList.Items(0).Key
        Else
            ' An empty AppointmentTypes table gives no default, so callers get this exception.
            Throw New NullReferenceException("No appointment Type available; default Appointment Type can not be returned")
        End If

    End Function

#End Region

#Region " Shared factory/static methods"

    ''' <summary>
    ''' Stays Nothing until GetList first runs, and again after InvalidateCache.
    ''' </summary>
    Private Shared mList As AppointmentTypes

    Public Shared Function GetList() As AppointmentTypes

        If mList Is Nothing Then
            mList = DataPortal.Fetch(Of AppointmentTypes)(New NameValueListBase(Of Integer, String).Criteria(GetType(AppointmentTypes)))
        End If
        Return mList

    End Function

    Public Shared Sub InvalidateCache()

        mList = Nothing

    End Sub

    Private Sub New()
    End Sub


#End Region

#Region " Data Access "

    Private Overloads Sub DataPortal_Fetch(ByVal criteria As NameValueListBase(Of Integer, String).Criteria)

        Me.RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand

                cm.CommandType = CommandType.Text
                cm.CommandText = "SELECT AppointmentTypeID,Name FROM  AppointmentTypes Order By AppointmentTypeID;"
                Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader())
                    ' Add is allowed only while the list is unlocked; it is locked again once the
                    ' last row is read.
                    IsReadOnly = False
                    While dr.Read()
                        Me.Add(New NameValuePair(dr.GetInt32("AppointmentTypeID"), dr.GetString("Name")))
                    End While
                    IsReadOnly = True
                End Using
            End Using
        End Using
        Me.RaiseListChangedEvents = True

    End Sub

#End Region

End Class
