Namespace My.Resources

    ''' <summary>
    ''' The program's resource strings, in their plainest form.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Friend Const AppointmentsTo As String = "Appointments "
        Friend Const CertificateHeader As String = "Certificates "
        Friend Const CompanyMsgBox3 As String = "Please enter the company information first (File menu)."
        Friend Const CompanyMsgBoxCaption As String = "Company Information"
        Friend Const DateTitleTo As String = " to "
        Friend Const PaymentList As String = "Payments "
        Friend Const TrafficSchoolRoster As String = "Traffic School Roster "
        Friend Const VoidCertificateFromTo As String = "Void Certificates "
        Friend Const ENTERTEXT_SEARCHFIELD As String = "Enter text to search"
        Friend Const NOTAVAILABLE As String = "N/A"
        Friend Const RECORDCOUNT As String = "Records: "
        Friend Const TELEPHONE_NL As String = "000-0000000"
        Friend Const MessageRunSave As String = "Saving..."
        Friend Const MessageTitleError As String = "Error"
    End Module

End Namespace
