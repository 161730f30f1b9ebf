' A sealed DevExpress scheduler appointment form controller whose change check reports the base
' controller's answer unchanged.
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraScheduler

Public NotInheritable Class AppointmentFormChangeDetector
    Inherits AppointmentFormController

    Public Sub New(ByVal control As SchedulerControl, ByVal apt As Appointment)
        MyBase.New(control, apt)
    End Sub

    ''' <summary>
    ''' Gives the same result as the base check, since neither branch adds a condition of its own.
    ''' </summary>
    Public Overrides Function IsAppointmentChanged() As Boolean
        If MyBase.IsAppointmentChanged Then
            Return True
        End If

        Return False
    End Function

End Class
