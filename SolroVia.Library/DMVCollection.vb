' Builds a read-only list of full dmvRO appointment objects, one per row of [DMV Appointments],
' ordered by appointment id. GetDMVCollection checks CanGetObject, and the data portal then calls
' DataPortal_Fetch, which opens a connection and lets ExecuteFetch read the ids. Each id is loaded
' through dmvRO.GetdmvRO, which runs its own data portal fetch and query, so n appointments cost 1
' + n queries.
Imports System.Data.SqlServerCe

<Serializable()> _
Public Class DMVCollection
  Inherits Csla.ReadOnlyListBase(Of DMVCollection, dmvRO)

#Region " Authorization Rules "

  Public Shared Function CanGetObject() As Boolean

    Return True

  End Function

#End Region

#Region " Business Methods "

#End Region

#Region " Constructors "

  Private Sub New()

    ' Require use of factory methods
  End Sub

#End Region

#Region " Data Access "

  <Serializable()> _
    Private Class FilterCriteria

    Public Sub New()
      ' define the default filter, if any, here
    End Sub

  End Class

  Public Shared Function GetDMVCollection() As DMVCollection

    If Not CanGetObject() Then
      Throw New System.Security.SecurityException("User not authorized to view a DMV List")
    End If

    Return Csla.DataPortal.Fetch(Of DMVCollection)(New FilterCriteria)

  End Function

  Private Sub DataPortal_Fetch(ByVal criteria As FilterCriteria)

    ' Change events are muted and the read-only flag is lifted for the load, then both are
    ' restored in reverse order once the connection has been disposed.
    Me.RaiseListChangedEvents = False
    Me.IsReadOnly = False

    Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
      cn.Open()

      ExecuteFetch(cn, criteria)

    End Using

    Me.IsReadOnly = True
    Me.RaiseListChangedEvents = True

  End Sub

  Private Sub ExecuteFetch(ByVal cn As SqlCeConnection, _
    ByVal criteria As FilterCriteria)

    Using cm As SqlCeCommand = cn.CreateCommand

      cm.CommandType = CommandType.Text
      cm.CommandText = _
        "SELECT DMVAppointmentID " & _
        "FROM [DMV Appointments] Order By DMVAppointmentID"

      Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader)
        While dr.Read
          ' Each item opens a further connection of its own while this reader is still open.
          Me.Add(dmvRO.GetdmvRO(dr.GetInt32(0)))
        End While
      End Using

    End Using

  End Sub

#End Region

End Class
