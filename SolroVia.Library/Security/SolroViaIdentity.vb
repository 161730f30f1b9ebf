Imports System.Security.Principal
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

Namespace Security

    ''' <summary>
    ''' Read-only identity checked against the Users table of the security database. No roles are
    ''' stored, so IsInRole is always False.
    ''' </summary>
    <Serializable()> _
    Public Class SolroViaIdentity
        Inherits ReadOnlyBase(Of SolroViaIdentity)
        Implements IIdentity

        Private mName As String = String.Empty
        Private mIsAuthenticated As Boolean

        Public ReadOnly Property AuthenticationType() As String Implements IIdentity.AuthenticationType
            Get
                Return "Csla"
            End Get
        End Property

        Public ReadOnly Property IsAuthenticated() As Boolean Implements IIdentity.IsAuthenticated
            Get
                Return mIsAuthenticated
            End Get
        End Property

        Public ReadOnly Property Name() As String Implements IIdentity.Name
            Get
                Return mName
            End Get
        End Property

        ''' <summary>
        ''' Friend only, so it is not reached through the IIdentity interface. Callers inside the
        ''' library get False for every role.
        ''' </summary>
        Friend Function IsInRole(ByVal role As String) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' The identity value is the user name, which stays empty until a login succeeds.
        ''' </summary>
        Protected Overrides Function GetIdValue() As Object
            Return mName
        End Function

        ''' <summary>
        ''' Gives the same state as a failed login: Name is empty and IsAuthenticated is False.
        ''' </summary>
        Friend Shared Function UnauthenticatedIdentity() As SolroViaIdentity
            Return New SolroViaIdentity()
        End Function

        Friend Shared Function GetIdentity(ByVal username As String, ByVal password As String) As SolroViaIdentity
            ' The data portal creates the object through the private constructor and runs the
            ' DataPortal_Fetch overload that takes this Criteria.
            Return DataPortal.Fetch(Of SolroViaIdentity)(New Criteria(username, password))
        End Function

        Private Sub New()
        End Sub

        <Serializable()> _
        Private Class Criteria
            Public Username As String
            Public Password As String
            Public Sub New(ByVal username As String, ByVal password As String)
                Me.Username = username
                Me.Password = password
            End Sub
        End Class

        Private Sub DataPortal_Fetch(ByVal criteria As Criteria)
            Using cn As New SqlCeConnection(Database.SecurityConnection)
                cn.Open()
                Using cmd As SqlCeCommand = cn.CreateCommand
                    cmd.CommandType = CommandType.Text
                    ' Both values are sent as parameters rather than pasted into the SQL text. A
                    ' user counts as authenticated only when one row matches name and password
                    ' together.
                    cmd.CommandText = "SELECT UserName FROM Users WHERE UserName=@UserName AND Password=@Password"
                    cmd.Parameters.AddWithValue("@UserName", criteria.Username)
                    cmd.Parameters.AddWithValue("@Password", criteria.Password)
                    Using dr As New SafeDataReader(cmd.ExecuteReader)
                        ' Read returns True only if a matching row exists. With no match, the
                        ' fields keep their defaults: an empty name and not authenticated.
                        mIsAuthenticated = dr.Read()
                        ' The name is taken from the stored row, not from the username argument.
                        If mIsAuthenticated Then mName = dr.GetString("UserName")
                    End Using
                End Using
            End Using
        End Sub

    End Class

End Namespace
