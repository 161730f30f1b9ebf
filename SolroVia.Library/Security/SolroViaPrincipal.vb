' Sets the CSLA application-wide user after checking credentials. Login asks SolroViaIdentity for
' an identity and installs a new principal only when that identity is authenticated. Logout always
' installs a principal that wraps the unauthenticated identity. Role checks are passed to the
' wrapped identity.
Imports System.Security.Principal
Imports Csla
Imports Csla.Security

Namespace Security

    <Serializable()> _
    Public Class SolroViaPrincipal

        Inherits BusinessPrincipalBase

#Region "  Constructor  "

        Private Sub New(ByVal identity As IIdentity)

            MyBase.New(identity)

        End Sub

#End Region

#Region "  Login, Logout and IsInRole  "

        Public Shared Function Login( _
                            ByVal username As String, _
                            ByVal password As String) As Boolean

            Dim identity As SolroViaIdentity = _
                    SolroViaIdentity.GetIdentity(username, password)

            ' A failed login leaves ApplicationContext.User as it was, so any earlier user stays
            ' in place.
            If identity.IsAuthenticated Then
                Dim principal As New SolroViaPrincipal(identity)
                ApplicationContext.User = principal
            End If

            ' Returns the same flag it tested, so callers know whether the user changed.
            Return identity.IsAuthenticated

        End Function

        Public Shared Sub Logout()

            Dim identity As SolroViaIdentity = _
                          SolroViaIdentity.UnauthenticatedIdentity
            ' Logout installs a principal rather than clearing the user, so later role checks
            ' still find a SolroViaIdentity to ask.
            Dim principal As New SolroViaPrincipal(identity)
            ApplicationContext.User = principal

        End Sub

        ''' <summary>
        ''' The constructor is private and only Login and Logout create principals, always from a
        ''' SolroViaIdentity, so this cast holds.
        ''' </summary>
        Public Overrides Function IsInRole(ByVal role As String) As Boolean

            Dim identity As SolroViaIdentity = CType(Me.Identity, SolroViaIdentity)
            Return identity.IsInRole(role)

        End Function

#End Region

    End Class

End Namespace
