' Provides the certificate status ID/name pairs from the CertificateStatus table as a shared
' lookup list that loads on first use. GetList fetches once and gives every later caller the same
' instance until InvalidateCache clears it, after which the next GetList reads the table again.
' DefaultCertificateStatus builds on GetList.
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

<Serializable()> _
Public Class CertificateStatusList
  Inherits NameValueListBase(Of Integer, String)

  Private Shared mList As CertificateStatusList

#Region " Business Methods "

  Public Shared Function DefaultCertificateStatus() As Integer
    Dim list As CertificateStatusList = GetList()
    If list.Count > 0 Then
      ' The query has no ORDER BY, so the default key comes from whichever pair the table returns
      ' first.
      Return list.Items(0).Key
    Else
      ' An empty table raises an exception rather than returning 0.
      Throw New NullReferenceException("No Certificate Status available; default Certificate Status can not be returned")
    End If
  End Function

#End Region ' Business Properties and Methods

#Region " Factory Methods "

  Public Shared Function GetList() As CertificateStatusList
    If mList Is Nothing Then
      mList = DataPortal.Fetch(Of CertificateStatusList)(New Criteria(GetType(CertificateStatusList)))
    End If
    Return mList
  End Function

  Public Shared Sub InvalidateCache()
    mList = Nothing
  End Sub

  Private Sub New()
    ' prevent direct creation
  End Sub


#End Region ' Factory Methods

#Region " Data Access "

  Private Sub DataPortal_Fetch(ByVal criteria As NameValueListBase(Of Integer, String).Criteria)
    Me.RaiseListChangedEvents = False

    Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
      cn.Open()
      Using cm As SqlCeCommand = cn.CreateCommand
        cm.CommandType = CommandType.Text
        cm.CommandText = "SELECT CertificateStatusID,Name FROM CertificateStatus"

        Using dr As New SafeDataReader(cm.ExecuteReader)
          ' The base list is read-only outside loading, so it is unlocked only while pairs are
          ' added.
          IsReadOnly = False
          With dr
            While .Read
              Me.Add(New NameValuePair(.GetInt32("CertificateStatusID"), .GetString("Name")))
            End While
          End With
          IsReadOnly = True
        End Using
      End Using
    End Using

    RaiseListChangedEvents = True
  End Sub


#End Region ' Data Access

End Class
