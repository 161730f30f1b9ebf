Imports System.Data.SqlServerCe
Imports Csla.Data

''' <summary>
''' Child object (both constructors call MarkAsChild) holding one user row. It has no data portal
''' methods of its own: a parent calls Insert, Update or DeleteSelf with a connection that is
''' already open, so the caller owns the connection and any transaction around it.
''' </summary>
<Serializable()> _
Public Class User
    Inherits Csla.BusinessBase(Of User)

    ''' <summary>
    ''' Current name. GetIdValue also returns it, so the object's identity changes whenever User is
    ''' set.
    ''' </summary>
    Private mUser As String = String.Empty
    Public Property User() As String
        Get
            CanReadProperty("User", True)
            Return mUser
        End Get
        Set(ByVal value As String)
            CanWriteProperty("User", True)
            ' Calls PropertyHasChanged only when the value really changes, so assigning the same
            ' name again leaves the dirty state as it was.
            If Not (mUser = value) Then
                mUser = value
                PropertyHasChanged("User")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Returns the same field as User but skips the CanReadProperty check.
    ''' </summary>
    Public ReadOnly Property UserName() As String
        Get
            Return mUser
        End Get
    End Property

    ''' <summary>
    ''' Name the row had when it was last loaded or saved. Update matches the stored row by this
    ''' value, so a renamed user still finds its row. It is reset to mUser after loading, inserting
    ''' and updating.
    ''' </summary>
    Private mOldUser As String = String.Empty
    Private mPassword As String
    Public Property Password() As String
        Get
            CanReadProperty("Password", True)
            Return mPassword
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Password", True)
            If Not (mPassword = value) Then
                mPassword = value
                PropertyHasChanged("Password")
            End If
        End Set
    End Property

    Protected Overrides Function GetIdValue() As Object
        Return mUser
    End Function

#Region " Business Methods "


#End Region

#Region " Business Rules "

    Protected Overrides Sub AddBusinessRules()
    End Sub

    Protected Overrides Sub AddInstanceBusinessRules()

    End Sub

#End Region

#Region " Authorization Rules "

    Protected Overrides Sub AddAuthorizationRules()
    End Sub

#End Region

#Region " Factory Methods "

    Public Shared Function NewUser() As User
        Return New User()
    End Function

    Public Shared Function GetUser(ByVal dr As SafeDataReader) As User
        Return New User(dr)
    End Function

    Private Sub New()
        'Require use of factory methods
        MarkAsChild()
    End Sub

    ''' <summary>
    ''' Reads from the reader's current row, which the caller has already positioned; the columns
    ''' are UserName and Password. MarkOld flags the object as stored and clean, so it is not
    ''' written back unless it is edited.
    ''' </summary>
    Private Sub New(ByVal dr As SafeDataReader)
        'Require use of factory methods
        MarkAsChild()
        With dr
            mUser = dr.GetString("UserName")
            mPassword = dr.GetString("Password")
        End With
        ' Records the loaded name as the key that Update and DeleteSelf use.
        mOldUser = mUser
        MarkOld()
    End Sub

#End Region

#Region " Data Access Methods "

    ''' <summary>
    ''' Returns without touching the database when the object has no changes.
    ''' </summary>
    Friend Sub Insert(ByVal cn As SqlCeConnection)
        If Not IsDirty Then Exit Sub
        Using cmd As SqlCeCommand = cn.CreateCommand
            cmd.CommandText = "INSERT INTO USERS(UserName, Password) values(@UserName, @Password)"

            cmd.CommandType = CommandType.Text

            cmd.Parameters.AddWithValue("@UserName", mUser)
            cmd.Parameters.AddWithValue("@Password", mPassword)

            cmd.ExecuteNonQuery()
            ' From now on the stored key is the inserted name, so a later rename followed by
            ' Update matches this row.
            mOldUser = mUser

            'Commits the changes
            MarkOld()
        End Using
    End Sub


    ''' <summary>
    ''' For example, a user loaded as "ann" and renamed to "anna" runs SET UserName='anna' WHERE
    ''' UserName='ann'. After that, mOldUser becomes "anna".
    ''' </summary>
    Friend Sub Update(ByVal cn As SqlCeConnection)
        If Not IsDirty Then Exit Sub
        Using cmd As SqlCeCommand = cn.CreateCommand

            cmd.CommandType = CommandType.Text
            cmd.CommandText = "Update Users Set UserName=@UserName, Password=@Password where UserName=@OldUserName"

            cmd.Parameters.AddWithValue("@UserName", mUser)
            cmd.Parameters.AddWithValue("@Password", mPassword)
            cmd.Parameters.AddWithValue("@OldUserName", mOldUser)

            cmd.ExecuteNonQuery()
            mOldUser = mUser
            MarkOld()
        End Using
    End Sub

    ''' <summary>
    ''' Acts only when the object is both dirty and already stored. It deletes by mOldUser, the
    ''' stored key, not by the edited name.
    ''' </summary>
    Friend Sub DeleteSelf(ByVal cn As SqlCeConnection)
        If Not IsDirty Then Exit Sub
        'Check if New object
        If IsNew Then Exit Sub
        DeleteUser(cn, mOldUser)
        ' Marks the object as unsaved again, because its row no longer exists.
        MarkNew()
    End Sub

    ''' <summary>
    ''' Shared, so a row can be deleted by name without an instance. It removes every row with that
    ''' name and raises no error when none match.
    ''' </summary>
    Friend Shared Sub DeleteUser(ByVal cn As SqlCeConnection, ByVal id As String)
        Using cmd As SqlCeCommand = cn.CreateCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "Delete From Users Where UserName=@User"

            cmd.Parameters.AddWithValue("@User", id)
            cmd.ExecuteNonQuery()

        End Using
    End Sub

#End Region

End Class
