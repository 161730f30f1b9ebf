' Base for panes hosted by a frame, carrying the save, close and principal-change events and
' deriving identity from GetIdValue, so Equals, GetHashCode and ToString follow the pane's object.
' Close raises CloseRequested before Closed, which lets a pane discard unfinished edits before the
' frame's Closed handler runs; the control is not disposed here.
Partial Public Class BaseUserControl
    Inherits System.Windows.Forms.UserControl

    Public Event Saved As EventHandler
    Public Event CloseRequested As EventHandler
    Public Event Closed As EventHandler
    Public Event CurrentPrincipalChanged As EventHandler

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The pane's business object (or key); panes override it.
    ''' </summary>
    Protected Overridable Function GetIdValue() As Object
        Return Nothing
    End Function

    ''' <summary>
    ''' Each call adds the handler again, so hooking up the same frame twice makes its handler run
    ''' twice per close.
    ''' </summary>
    Public Sub HookUpFrameEventhandlers(ByVal closedHandler As EventHandler)
        AddHandler Closed, closedHandler
    End Sub

    ''' <summary>
    ''' The frame calls this when the user changes; the pane re-checks its rights.
    ''' </summary>
    Public Sub RaiseCurrentPrincipalChanged(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent CurrentPrincipalChanged(sender, e)
    End Sub

    Protected Sub AddCurrentPrincipalChangedHandler(ByVal handler As EventHandler)
        AddHandler CurrentPrincipalChanged, handler
    End Sub

    Public Sub Close()
        RaiseEvent CloseRequested(Me, EventArgs.Empty)
        RaiseEvent Closed(Me, EventArgs.Empty)
    End Sub

    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        If Me.DesignMode Then
            Return MyBase.Equals(obj)
        End If
        Dim id As Object = GetIdValue()
        ' Outside the designer, two panes are equal only if they have the same runtime type and
        ' equal non-null ids; a pane whose id is Nothing equals nothing, not even itself.
        Return obj IsNot Nothing AndAlso Me.GetType().Equals(obj.GetType()) AndAlso id IsNot Nothing AndAlso id.Equals(DirectCast(obj, BaseUserControl).GetIdValue())
    End Function

    Public Overrides Function GetHashCode() As Integer
        Dim id As Object = GetIdValue()
        If id IsNot Nothing Then
            Return id.GetHashCode()
        End If
        Return MyBase.GetHashCode()
    End Function

    Public Overrides Function ToString() As String
        Dim id As Object = GetIdValue()
        If id IsNot Nothing Then
            Return id.ToString()
        End If
        Return MyBase.ToString()
    End Function

End Class
