''' <summary>
''' Returns the application's shared default settings instance, so callers need not reference it
''' directly.
''' </summary>
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.Microsoft.VisualBasic.HideModuleName()> _
Friend Module SettingsAccess
    Friend Function GetSettings() As My.MySettings
        Return My.MySettings.Default
    End Function
End Module
