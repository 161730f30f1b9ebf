' Represents one editable certificate type row (ID, name and description) as a child object that a
' parent collection loads and saves. A parent creates it either new or from a reader row. During
' its save, the parent passes its open connection to Insert, Update or DeleteSelf, and each of
' these does nothing when the object has no unsaved changes. After a write the object is marked
' old, so a second save with no edits sends nothing.
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data
<Serializable()> _
Public Class CertificateType
  Inherits BusinessBase(Of CertificateType)

#Region " Business Methods "

  Private mCertificateTypeID As Integer = 0
  Private mName As String = String.Empty
  Private mDescription As String = String.Empty

  Public ReadOnly Property CertificateTypeID() As Integer
    Get
      ' No authorization rules are added, so this check passes; the True argument makes a denied
      ' read throw instead of returning False.
      CanReadProperty("CertificateTypeID", True)
      Return mCertificateTypeID
    End Get
  End Property
  Public Property Name() As String
    Get
      CanReadProperty("Name", True)
      Return mName
    End Get
    Set(ByVal Value As String)
      CanWriteProperty("Name", True)
      ' Only a real change marks the object dirty and raises the change notification, so assigning
      ' the same value leaves IsDirty unchanged.
      If mName <> Value Then
        mName = Value
        PropertyHasChanged("Name")
      End If
    End Set
  End Property
  Public Property Description() As String
    Get
      CanReadProperty("Description", True)
      Return mDescription
    End Get
    Set(ByVal Value As String)
      CanWriteProperty("Description", True)
      If mDescription <> Value Then
        mDescription = Value
        PropertyHasChanged("Description")
      End If
    End Set
  End Property

  Protected Overrides Function GetIdValue() As Object
    Return mCertificateTypeID
  End Function

#End Region

#Region " Validation Rules "

  Protected Overrides Sub AddBusinessRules()
  End Sub


#End Region

#Region " Authorization Rules "

#End Region

#Region " Factory Methods "
  Protected Overrides Sub AddInstanceBusinessRules()
  End Sub
  Protected Overrides Sub AddAuthorizationRules()

  End Sub
  Friend Shared Function NewCertificateType() As CertificateType
    Return New CertificateType()
  End Function

  Friend Shared Function GetCertificateType(ByVal dr As SafeDataReader) As CertificateType
    Return New CertificateType(dr)
  End Function

  Private Sub New()
    MarkAsChild()
  End Sub

  Private Sub New(ByVal dr As SafeDataReader)
    MarkAsChild()
    ' Value properties
    With dr
      mCertificateTypeID = .GetInt32("CertificateTypeID")
      mName = .GetString("Name")
      mDescription = .GetString("Description")
    End With
    ' Loaded rows already exist in the table, so MarkOld clears the new and dirty flags; a later
    ' Update skips the row until a property changes.
    MarkOld()
  End Sub

#End Region

#Region " Data Access "


  Friend Sub Insert(ByVal cn As SqlCeConnection)

    If Not IsDirty Then Exit Sub


    Using cm As SqlCeCommand = cn.CreateCommand
      cm.CommandText = "INSERT INTO CertificateTypes(Name, Description) values(@Name, @Description)"

      cm.CommandType = CommandType.Text
      cm.Parameters.AddWithValue("@Name", mName)
      cm.Parameters.AddWithValue("@Description", mDescription)
      cm.ExecuteNonQuery()
      cm.Parameters.Clear()
      ' After the INSERT, SELECT @@IDENTITY on the same connection returns the generated key,
      ' which becomes this object's ID. The parameters are cleared first because the new text uses
      ' none.
      cm.CommandText = "SELECT @@IDENTITY"
      mCertificateTypeID = CInt(cm.ExecuteScalar())

      MarkOld()
    End Using
  End Sub

  Friend Sub Update(ByVal cn As SqlCeConnection)

    If Not IsDirty Then Exit Sub

    Using cm As SqlCeCommand = cn.CreateCommand
      cm.CommandText = "Update CertificateTypes Set Name=@Name, Description=@Description Where CertificateTypeID=@CertificateTypeID"

      cm.CommandType = CommandType.Text
      cm.Parameters.AddWithValue("@CertificateTypeID", mCertificateTypeID)
      cm.Parameters.AddWithValue("@Name", mName)
      cm.Parameters.AddWithValue("@Description", mDescription)
      cm.ExecuteNonQuery()
      MarkOld()
    End Using
  End Sub


  Friend Sub DeleteSelf(ByVal cn As SqlCeConnection)
    If Not IsDirty Then Exit Sub
    ' A new object has no database row, so there is nothing to delete.
    If IsNew Then Exit Sub
    CertificateType.DeleteCertificateType(cn, CStr(mCertificateTypeID))
    ' Marks the object new once its row is removed, so any later save would insert it again.
    MarkNew()
  End Sub
  Friend Shared Sub DeleteCertificateType(ByVal cn As SqlCeConnection, ByVal id As String)
    Using cmd As SqlCeCommand = cn.CreateCommand
      cmd.CommandType = CommandType.Text
      cmd.CommandText = "Delete From CertificateTypes Where CertificateTypeID=@CertificateTypeID"
      cmd.Parameters.AddWithValue("@CertificateTypeID", id)
      cmd.ExecuteNonQuery()
    End Using
  End Sub
#End Region


End Class
