' Edits the full set of certificate types as one root collection of CertificateType children.
' GetCertificateTypes loads every row, and the caller then adds, edits or removes items. Save
' writes all changes in one transaction and then clears CertificateTypeList's cache, so lookups
' reread the table.
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data
Imports Csla.Validation

<Serializable()> _
Public Class CertificateTypes
  Inherits BusinessListBase(Of CertificateTypes, CertificateType)
#Region " Business Methods "
  Public Overloads Sub Remove(ByVal id As String)
    ' id is compared with an Integer, so VB converts it to a number, and a non-numeric string
    ' throws. Exit For leaves the loop right after Remove, so the collection is not enumerated
    ' after it changes.
    For Each test As CertificateType In Me
      If test.CertificateTypeID = id Then
        ' The base list moves a removed existing item into DeletedList, and DataPortal_Update then
        ' deletes its row from the table.
        Me.Remove(test)
        Exit For
      End If
    Next
  End Sub
  Public Function GetCertificateTypeById(ByVal id As String) As CertificateType
    For Each certType As CertificateType In Me
      If certType.CertificateTypeID = id Then
        Return certType
      End If
    Next
    Return Nothing
  End Function
  ''' <summary>
  ''' Lets data-bound grids add a blank row; setting AllowNew in the constructor enables this path.
  ''' </summary>
  Protected Overloads Overrides Function AddNewCore() As Object
    Dim item As CertificateType = CertificateType.NewCertificateType()
    Me.Add(item)
    Return item
  End Function
  Public Shared Function CanAddObject() As Boolean
    Return True
  End Function
  Public Shared Function CanGetObject() As Boolean
    Return True
  End Function
  Public Shared Function CanDeleteObject() As Boolean
    Return True
  End Function
  Public Shared Function CanEditObject() As Boolean
    Return True
  End Function
#End Region
#Region " Factory Methods "
  Public Shared Function GetCertificateTypes() As CertificateTypes
    Return DataPortal.Fetch(Of CertificateTypes)(New Criteria())
  End Function
  Private Sub New()
    ' Require use of factory methods
    AllowNew = True
  End Sub
  Public Overrides Function Save() As CertificateTypes
    If Not CanEditObject() Then Throw New System.Security.SecurityException("User not authorized to save CertificateTypes")
    Dim result As CertificateTypes
    result = MyBase.Save()
    CertificateTypeList.InvalidateCache()
    Return result
  End Function
#End Region
#Region " Data Access "
  <Serializable()> _
   Private Class Criteria
  End Class
  Private Sub DataPortal_Fetch(ByVal criteria As Criteria)
    Me.RaiseListChangedEvents = False
    Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
      cn.Open()
      Using cm As SqlCeCommand = cn.CreateCommand
        cm.CommandType = CommandType.Text
        cm.CommandText = "Select CertificateTypeID, Name, Description from CertificateTypes"

        Using dr As New SafeDataReader(cm.ExecuteReader)
          With dr
            While .Read
              Me.Add(CertificateType.GetCertificateType(dr))
            End While
          End With
        End Using
      End Using
    End Using
    RaiseListChangedEvents = True

  End Sub
  <Transactional(TransactionalTypes.TransactionScope)> _
  Protected Overrides Sub DataPortal_Update()
    Me.RaiseListChangedEvents = False
    Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
      cn.Open()
      ' Deletions run first, and the list is cleared afterwards so a repeated save does not delete
      ' the same rows again.
      For Each del As CertificateType In DeletedList
        del.DeleteSelf(cn)
      Next
      DeletedList.Clear()

      ' Each child skips itself when unchanged, so only new or edited types reach the database.
      For Each item As CertificateType In Me
        If item.IsNew Then
          item.Insert(cn)
        Else
          item.Update(cn)
        End If
      Next

    End Using
    RaiseListChangedEvents = True
  End Sub
#End Region
End Class
