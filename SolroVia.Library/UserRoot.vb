Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Validation
Imports System.Security
Imports Csla.Data


#Region "System"

''' <summary>
''' Root editable object for one user row, created, fetched, saved and deleted through the CSLA
''' DataPortal. Unlike User, each data method opens its own SqlCeConnection from
''' Database.SecurityConnection. Its validation combines required and length rules with a database
''' uniqueness check and a password confirmation check.
''' </summary>
<Serializable()> _
Public Class UserRoot
    Inherits BusinessBase(Of UserRoot)


#Region "Business Methods"

#Region "System"

    'Single Properties
#Region "Properties Editables"

    Private mUserName As String = String.Empty
    Public Property UserName() As String
        Get
            CanReadProperty("UserName", True)
            Return mUserName
        End Get
        Set(ByVal value As String)
            CanWriteProperty("UserName", True)
            ' Nothing is turned into an empty string, so the Equals call below never runs on
            ' Nothing and StringRequired sees an empty value.
            If value Is Nothing Then value = String.Empty
            If Not mUserName.Equals(value) Then
                mUserName = value
                PropertyHasChanged("UserName")
            End If
        End Set
    End Property

    Private mPassword As String = String.Empty
    Public Property Password() As String
        Get
            CanReadProperty("Password", True)
            Return mPassword
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Password", True)
            If value Is Nothing Then value = String.Empty
            If Not mPassword.Equals(value) Then
                mPassword = value
                PropertyHasChanged("Password")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Name as last loaded or saved. DataPortal_Update uses it as the key in its WHERE clause.
    ''' </summary>
    Private mOldUserName As String = String.Empty
    ''' <summary>
    ''' Only compared by CheckPasswords and checked by the rules. It is never read from or written
    ''' to the database.
    ''' </summary>
    Private mPasswordConfirmation As String = String.Empty
    Public Property PasswordConfirmation() As String
        Get
            CanReadProperty("PasswordConfirmation", True)
            Return mPasswordConfirmation
        End Get
        Set(ByVal value As String)
            CanWriteProperty("PasswordConfirmation", True)
            If value Is Nothing Then value = String.Empty
            If Not mPasswordConfirmation.Equals(value) Then
                mPasswordConfirmation = value
                PropertyHasChanged("PasswordConfirmation")
            End If
        End Set
    End Property
#End Region

    'Single Properties Biz
#Region "Properties Business Rules"

#End Region

#Region "System"

#End Region


#End Region

#Region "Collection"

#End Region


    'Single Virtual Properties
#Region "Properties Virtuals"

    ''' <summary>
    ''' Both overrides simply return the base result.
    ''' </summary>
    Public Overrides ReadOnly Property IsValid() As Boolean
        Get
            Return MyBase.IsValid

        End Get
    End Property

    Public Overrides ReadOnly Property IsDirty() As Boolean
        Get
            Return MyBase.IsDirty
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Identity is the current UserName.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return mUserName
    End Function

#End Region

#Region "Business Properties and Methods"

#Region "Authorization"

#End Region

#Region "Validations"

    Private Sub AddCustomRules()

    End Sub

    Private Sub AddSharedCustomRules()

    End Sub

    ''' <summary>
    ''' Runs the per-instance hook, then calls the base AddBusinessRules.
    ''' </summary>
    Protected Overrides Sub AddInstanceBusinessRules()
        AddCustomRules()
        MyBase.AddBusinessRules()
    End Sub

    ''' <summary>
    ''' StringRequired and StringMaxLength come from CSLA's CommonRules. Each rule runs when its
    ''' property changes through PropertyHasChanged, and all rules run on CheckRules.
    ''' </summary>
    Private Sub AddSharedCommonRules()

        ValidationRules.AddRule(AddressOf CommonRules.StringRequired, "UserName")
        ValidationRules.AddRule(AddressOf CommonRules.StringRequired, "Password")
        ValidationRules.AddRule(AddressOf CommonRules.StringRequired, "PasswordConfirmation")

        ' Limits UserName and Password to 30 characters. PasswordConfirmation has no length rule.
        ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("UserName", 30))
        ValidationRules.AddRule(AddressOf CommonRules.StringMaxLength, New CommonRules.MaxLengthRuleArgs("Password", 30))

        ' ExistOnDatabase runs a database query through the DataPortal each time it is evaluated.
        ' CheckPasswords is attached to PasswordConfirmation, so it reruns when that property
        ' changes or on CheckRules.
        ValidationRules.AddRule(Of UserRoot)(AddressOf ExistOnDatabase, "UserName")
        ValidationRules.AddRule(Of UserRoot)(AddressOf CheckPasswords, "PasswordConfirmation")

    End Sub

    Protected Overrides Sub AddBusinessRules()
        AddSharedCommonRules()
        AddSharedCustomRules()

        MyBase.AddBusinessRules()
    End Sub

#End Region

#Region "Authorization"

    Protected Overrides Sub AddAuthorizationRules()
    End Sub

    ''' <summary>
    ''' All four permission checks return True, so the guards in the factories and in Save never
    ''' throw as written.
    ''' </summary>
    Public Shared Function CanGetObject() As Boolean
        Return True
    End Function

    Public Shared Function CanAddObject() As Boolean
        Return True
    End Function

    Public Shared Function CanEditObject() As Boolean
        Return True
    End Function

    Public Shared Function CanDeleteObject() As Boolean
        Return True
    End Function

#End Region

#Region "Factory Methods"

    Private Sub New()
    End Sub

    ''' <summary>
    ''' DataPortal.Create calls DataPortal_Create, which is marked RunLocal and so runs on the
    ''' client.
    ''' </summary>
    Public Shared Function NewUserRoot() As UserRoot
        If Not CanAddObject() Then
            Throw New SecurityException("User not authorized to add a user.")
        End If
        Return DataPortal.Create(Of UserRoot)()
    End Function

    ''' <summary>
    ''' Goes to DataPortal_Fetch with a Criteria. If no row has that name, FetchObject throws
    ''' DataException.
    ''' </summary>
    Public Shared Function GetUserRoot(ByVal username As String) As UserRoot
        If Not CanGetObject() Then
            Throw New SecurityException("User not authorized to view a user.")
        End If
        Return DataPortal.Fetch(Of UserRoot)(New Criteria(username))
    End Function

    Public Shared Sub DeleteUserRoot(ByVal username As String)
        If Not CanDeleteObject() Then
            Throw New SecurityException("User not authorized to remove a user.")
        End If
        DataPortal.Delete(New Criteria(username))
    End Sub

    ''' <summary>
    ''' Deletion is checked first, then insertion. Because of the ElseIf chain, a new object that
    ''' passes CanAddObject still reaches the CanEditObject test, so saving a new user needs both
    ''' permissions.
    ''' </summary>
    Public Overrides Function Save() As UserRoot
        If Me.IsDeleted AndAlso Not CanDeleteObject() Then
            Throw New SecurityException("User not authorized to remove a user.")

        ElseIf Me.IsNew AndAlso Not CanAddObject() Then
            Throw New SecurityException("User not authorized to add a user.")

        ElseIf Not CanEditObject() Then
            Throw New SecurityException("User not authorized to update a user.")
        End If
        Return MyBase.Save()
    End Function

    <RunLocal()> _
    Protected Overrides Sub DataPortal_Create()
        ' On a blank object, the StringRequired rules for UserName, Password and
        ' PasswordConfirmation are broken, so IsValid is False until all three are filled in.
        ValidationRules.CheckRules()
    End Sub

#End Region

#Region "Data Access"

#Region "Sql"

    ''' <summary>
    ''' Serializable so it can travel through the data portal to the fetch and delete methods.
    ''' </summary>
    <Serializable()> _
    Private Class Criteria
        Public username As String = String.Empty

        Public Sub New(ByVal username As String)
            Me.username = username
        End Sub

    End Class

    ''' <summary>
    ''' The data portal finds this private method by matching the Criteria type.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)
        Using cn As New SqlCeConnection(Database.SecurityConnection)
            cn.Open()
            ExecuteFetch(cn, criteria)
        End Using
    End Sub

    Private Sub ExecuteFetch(ByVal cn As SqlCeConnection, ByVal criteria As Criteria)

        Using cmd As SqlCeCommand = cn.CreateCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "Select UserName, Password From Users Where UserName=@UserName"
            cmd.Parameters.AddWithValue("@UserName", criteria.username)
            Using dr As New SafeDataReader(cmd.ExecuteReader)
                FetchObject(dr)
                ' PasswordConfirmation is not loaded, so after a fetch its required rule is broken
                ' and IsValid stays False until it is set. ExistOnDatabase and CheckPasswords pass
                ' because the object is no longer new.
                ValidationRules.CheckRules()
            End Using
        End Using
    End Sub

    Private Sub FetchObject(ByVal dr As SafeDataReader)
        ' Only the first matching row is read. With no row at all, the method throws before any
        ' field changes.
        If Not dr.Read() Then
            Throw New DataException("User not found")
        End If
        mUserName = dr.GetString("username")
        mPassword = dr.GetString("password")
        ' Sets the key that the next update matches against.
        mOldUserName = mUserName
        MarkOld()
    End Sub

    ''' <summary>
    ''' The TransactionScope attribute makes the data portal run this insert inside a
    ''' System.Transactions scope.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Insert()
        Using cn As New SqlCeConnection(Database.SecurityConnection)
            cn.Open()
            Using cmd As SqlCeCommand = cn.CreateCommand
                Dim insertSql As String = String.Empty
                cmd.CommandType = CommandType.Text
                insertSql = "INSERT INTO [Users] (UserName, Password)" & _
                    "VALUES(@UserName, @Password);"

                cmd.CommandText = insertSql
                cmd.Parameters.AddWithValue("@UserName", mUserName)
                cmd.Parameters.AddWithValue("@Password", mPassword)
                cmd.ExecuteNonQuery()
                ' Without this, a rename after the insert would update WHERE UserName='' and match
                ' nothing.
                mOldUserName = mUserName
            End Using
        End Using
    End Sub

    Protected Overrides Sub DataPortal_Update()
        Using cn As New SqlCeConnection(Database.SecurityConnection)
            cn.Open()
            ' A clean object opens the connection but sends no command.
            If MyBase.IsDirty Then
                Using cmd As SqlCeCommand = cn.CreateCommand
                    Dim updateSql As String = String.Empty
                    updateSql = "Update Users set UserName=@UserName, Password=@Password Where UserName=@OldUserName;"
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = updateSql
                    cmd.Parameters.AddWithValue("@UserName", mUserName)
                    cmd.Parameters.AddWithValue("@Password", mPassword)
                    cmd.Parameters.AddWithValue("@OldUserName", mOldUserName)
                    cmd.ExecuteNonQuery()
                    mOldUserName = mUserName
                End Using
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Deletes by the current mUserName, not mOldUserName. After an unsaved rename from "ann" to
    ''' "anna", it deletes rows named "anna".
    ''' </summary>
    Protected Overrides Sub DataPortal_DeleteSelf()
        DataPortal_Delete(New Criteria(mUserName))
    End Sub

    ''' <summary>
    ''' Used both by DeleteUserRoot, through DataPortal.Delete, and by DataPortal_DeleteSelf.
    ''' </summary>
    Private Sub DataPortal_Delete(ByVal criteria As Criteria)
        Using cn As New SqlCeConnection(Database.SecurityConnection)
            cn.Open()
            ExecuteDelete(cn, criteria)
        End Using
    End Sub

    Private Sub ExecuteDelete(ByVal cn As SqlCeConnection, ByVal criteria As Criteria)
        Using cmd As SqlCeCommand = cn.CreateCommand
            Dim deleteSql As String = String.Empty
            cmd.CommandType = CommandType.Text
            deleteSql = "Delete from Users Where UserName=@UserName"
            cmd.CommandText = deleteSql
            cmd.Parameters.AddWithValue("@UserName", criteria.username)
            ' Removes every row with the name and raises no error when none match.
            cmd.ExecuteNonQuery()
        End Using
    End Sub

#Region "Validations"

    ''' <summary>
    ''' The query runs wherever the data portal runs. The flag is read from the command object that
    ''' DataPortal.Execute returns, which carries mExists after execution.
    ''' </summary>
    Public Shared Function Exists(ByVal userName As String) As Boolean
        Dim Command = DataPortal.Execute(New ExistsCommand(userName))
        Return Command.Exists
    End Function

    ''' <summary>
    ''' Checks only new objects; existing objects always pass, even after a rename. Returning False
    ''' with Error severity records the rule as broken with the given description.
    ''' </summary>
    Private Shared Function ExistOnDatabase(Of T As UserRoot) _
        (ByVal target As T, ByVal e As RuleArgs) As Boolean
        If (target.IsNew) Then
            Dim itExists As Boolean = UserRoot.Exists(target.UserName)
            If itExists Then
                e.Description = "User Name already on the system!"
                e.Severity = Validation.RuleSeverity.Error

                Return False
            End If
            Return True
        Else
            Return True
        End If
    End Function

    Private Shared Function CheckPasswords(Of T As UserRoot) _
        (ByVal target As T, ByVal e As RuleArgs) As Boolean
        If (target.IsNew) Then
            ' And evaluates both sides. For example, Password "abc" with an empty confirmation is
            ' an error. Password "" with confirmation "x" passes here, leaving StringRequired on
            ' Password to report the problem.
            Dim passwordsDiffer As Boolean = ((target.Password <> target.PasswordConfirmation) And target.Password <> "")
            If passwordsDiffer Then
                e.Description = "Password doesn't match password confirmation ..."
                e.Severity = Validation.RuleSeverity.Error
                Return False
            End If
            Return True
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Serializable so it can go through the data portal and come back with mExists set.
    ''' </summary>
    <Serializable()> _
    Private Class ExistsCommand
        Inherits CommandBase

        Private mUName As String = String.Empty
        Private mExists As Boolean

        Public ReadOnly Property Exists() As Boolean
            Get
                Return mExists
            End Get
        End Property

        Public Sub New(ByVal userName As String)
            mUName = userName
        End Sub

        Protected Overrides Sub DataPortal_Execute()

            Using cn As New SqlCeConnection(Database.SecurityConnection)
                cn.Open()
                Using cmd As SqlCeCommand = cn.CreateCommand
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "SELECT COUNT(*) FROM Users WHERE UserName=@UserName"
                    cmd.Parameters.AddWithValue("@UserName", mUName)
                    ' COUNT(*) counts every row with the name, so any count above zero, duplicates
                    ' included, means the name exists.
                    Dim icount As Integer = CInt(cmd.ExecuteScalar)
                    mExists = (icount > 0)
                End Using
            End Using

        End Sub

    End Class

#End Region


#End Region

#End Region

#End Region

End Class

#End Region
