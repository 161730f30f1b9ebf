' Provides certificate type ID/name pairs from the CertificateTypes table as a lookup list cached
' in a shared field. GetList loads it through the data portal on first use and returns the same
' instance afterwards. InvalidateCache drops the list so the next GetList rereads the table, and
' DefaultCertificate returns the first pair's key from it.
Imports Csla
Imports Csla.Data
Imports System.Data.SqlServerCe


<Serializable()> _
Public Class CertificateTypeList
  Inherits NameValueListBase(Of Integer, String)

  ''' <summary>
  ''' Shared by every caller until InvalidateCache is called; saving CertificateTypes calls it.
  ''' </summary>
  Private Shared mList As CertificateTypeList

#Region " Business Methods "

  Public Shared Function DefaultCertificate() As Integer
    Dim list As CertificateTypeList = GetList()
    If list.Count > 0 Then
      ' The query has no ORDER BY, so "first" is whatever row the database returns first.
      Return list.Items(0).Key
    Else
      ' Thrown when the table has no rows, so callers never receive an invented default key.
      Throw New NullReferenceException("No Certificate Type available; default Certificate Type can not be returned")
    End If
  End Function

#End Region ' Business Properties and Methods

#Region " Factory Methods "

  Public Shared Function GetList() As CertificateTypeList
    If mList Is Nothing Then
      mList = DataPortal.Fetch(Of CertificateTypeList)(New Criteria(GetType(CertificateTypeList)))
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
        cm.CommandText = "SELECT CertificateTypeID,Name FROM CertificateTypes"

        Using dr As New SafeDataReader(cm.ExecuteReader)
          IsReadOnly = False
          With dr
            While .Read
              ' Only the ID and name are read; the description is held by the editable
              ' CertificateType.
              Me.Add(New NameValuePair(.GetInt32("CertificateTypeID"), .GetString("Name")))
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
