' Holds a course's certificates as a child collection of Certificate objects. GetCertificates
' fills it from a reader that the caller has already positioned, reading every remaining row.
' Update takes the parent's connection and course; it deletes removed certificates first, then
' inserts new ones and updates the rest.
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Validation
Imports Csla.Data


#Region "Child Classes"

<Serializable()> _
Public Class Certificates
  Inherits BusinessListBase(Of Certificates, Certificate)




  Protected Overrides Function AddNewCore() As Object
    Dim item As Certificate = Certificate.NewCertificate
    Me.Add(item)
    Return item
  End Function



  Friend Shared Function NewCertificates() As Certificates
    Return New Certificates
  End Function

  Friend Shared Function GetCertificates(ByVal dr As SafeDataReader) As Certificates
    Return New Certificates(dr)
  End Function

  Private Sub New()
    MarkAsChild()
  End Sub

  Private Sub New(ByVal dr As SafeDataReader)
    MarkAsChild()
    Fetch(dr)
  End Sub

  Private Sub Fetch(ByVal dr As SafeDataReader)
    Me.RaiseListChangedEvents = False
    ' Reads until the reader is exhausted, so every remaining row becomes a certificate.
    While dr.Read
      Me.Add(Certificate.GetCertificate(dr))
    End While
    RaiseListChangedEvents = True
  End Sub

  Friend Sub Update(ByVal cn As SqlCeConnection, ByVal parent As Course)
    Me.RaiseListChangedEvents = False
    For Each del As Certificate In DeletedList
      del.DeleteSelf(cn)
    Next
    DeletedList.Clear()
    For Each child As Certificate In Me
      If child.IsNew Then
        child.Insert(cn, parent)
      Else
        child.Update(cn, parent)
      End If
    Next
    RaiseListChangedEvents = True
  End Sub

End Class

#End Region
