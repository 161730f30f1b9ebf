' Holds the editable list of application users read from the security database, leaving out the
' row named Admin. GetUsers fetches through the CSLA data portal. Callers then add, remove or edit
' User children, and Save sends the changes back through DataPortal_Update. There, removed users
' are deleted first, and then each remaining user is inserted or updated according to IsNew. All
' of this runs on one connection inside a transaction scope.
Option Explicit On 

Imports System
Imports CSLA
<Serializable()> Public Class Users
    Inherits BusinessListBase(Of Users, User)

#Region " Business Methods "

    ''' <summary>
    ''' Removes the first user whose UserName equals id. An unknown id changes nothing, and the base
    ''' class tracks removed children in DeletedList for the next save.
    ''' </summary>
    Public Overloads Sub Remove(ByVal id As String)

        Dim user As User
        For Each user In Me
            If user.UserName = id Then
                ' Leaving the loop right after removing stops enumeration over a collection that
                ' has just changed.
                Me.Remove(user)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Linear search by UserName. Returns Nothing when no user matches.
    ''' </summary>
    Public Function GetUserById(ByVal id As String) As User
        For Each user As User In Me
            If user.UserName = id Then
                Return user
            End If
        Next
        Return Nothing
    End Function

#End Region

#Region " Add        "
    ''' <summary>
    ''' Serves data-binding AddNew, which the constructor enables through AllowNew, by creating a
    ''' User and appending it.
    ''' </summary>
    Protected Overrides Function AddNewCore() As Object
        Dim item As User = User.NewUser
        Me.Add(item)
        Return item
    End Function
#End Region

#Region " Authorization Rules "
    ''' <summary>
    ''' All four checks return True unconditionally, so the check in Save always passes.
    ''' </summary>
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
    <Serializable()> _
    Private Class Criteria

    End Class

    Public Shared Function GetUsers() As Users
        Return CSLA.DataPortal.Fetch(Of Users)(New Criteria())

    End Function
    Private Sub New()
        AllowNew = True
    End Sub
    Public Overloads Overrides Function Save() As Users
        If Not CanEditObject() Then
            Throw New System.Security.SecurityException( _
              "User not authorized to save Users")
        End If
        Return MyBase.Save()
    End Function
#End Region


#Region " Data Access "

    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)
        RaiseListChangedEvents = False
        Using cn = New System.Data.SqlServerCe.SqlCeConnection(Database.SecurityConnection)
            cn.Open()
            Using cm As System.Data.SqlServerCe.SqlCeCommand = cn.CreateCommand
                cm.CommandType = CommandType.Text
                ' The Admin account is filtered out here, so it is never part of this list.
                cm.CommandText = "Select UserName, Password From Users Where username<>'Admin'"
                Using dr As New CSLA.Data.SafeDataReader(cm.ExecuteReader)
                    Do While dr.Read
                        Me.Add(User.GetUser(dr))
                    Loop
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True
    End Sub

    ''' <summary>
    ''' TransactionScope wraps the deletes, inserts and updates, so they commit or roll back
    ''' together.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Update()
        RaiseListChangedEvents = False
        Using cn = New System.Data.SqlServerCe.SqlCeConnection(Database.SecurityConnection)
            cn.Open()
            ' Deletes run before inserts and updates. DeletedList is cleared only after every
            ' delete has returned.
            For Each user As User In DeletedList
                user.DeleteSelf(cn)
            Next
            DeletedList.Clear()
            For Each user As User In Me
                If user.IsNew Then
                    user.Insert(cn)
                Else
                    user.Update(cn)
                End If
            Next
        End Using
        RaiseListChangedEvents = True
    End Sub

#End Region

End Class
