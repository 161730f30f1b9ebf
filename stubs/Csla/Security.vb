' Stand-in for the CSLA .NET framework, written from this project's callers: principal and user context.

Namespace Csla.Security

  <Serializable()> _
  Public Class BusinessPrincipalBase
    Implements IPrincipal

    Private mIdentity As IIdentity

    Protected Sub New(ByVal identity As IIdentity)
      mIdentity = identity
    End Sub

    Public ReadOnly Property Identity() As IIdentity Implements IPrincipal.Identity
      Get
        Return mIdentity
      End Get
    End Property

    ' The base principal holds no roles.
    Public Overridable Function IsInRole(ByVal role As String) As Boolean Implements IPrincipal.IsInRole
      Return False
    End Function

  End Class

End Namespace

Namespace Csla

  Public NotInheritable Class ApplicationContext

    Private Shared mUser As IPrincipal

    Private Sub New()
    End Sub

    ''' <summary>The signed-in principal; once set it also serves threads started later.</summary>
    Public Shared Property User() As IPrincipal
      Get
        If mUser Is Nothing Then Return Thread.CurrentPrincipal
        Return mUser
      End Get
      Set(ByVal value As IPrincipal)
        mUser = value
        Thread.CurrentPrincipal = value
      End Set
    End Property

    ''' <summary>appSettings "CslaAuthentication" of the program's config file; "Csla" when absent.</summary>
    Public Shared ReadOnly Property AuthenticationType() As String
      Get
        Dim value As String = System.Configuration.ConfigurationManager.AppSettings("CslaAuthentication")
        If String.IsNullOrEmpty(value) Then Return "Csla"
        Return value
      End Get
    End Property

  End Class

End Namespace
