Imports SolroVia.Library

Public NotInheritable Class CertificateTypeEditor

    Private workingObjectMy As CertificateTypes

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf CertificateTypeEditor_Load
        ' Subscribes to the base class's CloseRequested event rather than overriding a base
        ' method.
        AddHandler Me.CloseRequested, AddressOf CertificateTypeEditor_CloseRequested
    End Sub

End Class
