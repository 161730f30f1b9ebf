Imports SolroVia.Library
Imports DevExpress.Utils

Public NotInheritable Class AppointmentScheduler

#Region "Fields"

    Dim objAppointments As Appointments
    Dim imageCollection1 As ImageCollection = New ImageCollection()

#End Region

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf AppointmentDaySelect_Load
    End Sub

    Public Overrides Function ToString() As String
        ' Replaces the identifier-based text from BaseUserControl with a fixed resource string, so
        ' every instance shows the same caption.
        Return ResourceStrings.GetString(-1516743986)
    End Function

End Class 'form class
