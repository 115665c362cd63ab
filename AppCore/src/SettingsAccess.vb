''' <summary>
''' Exposes the project's shared settings instance everywhere as Settings, without needing the
''' module name.
''' </summary>
<Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Module SettingsAccess

    <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
    Friend ReadOnly Property Settings() As Global.AppCore.My.MySettings
        Get
            ' Returns the one shared Default instance.
            Return Global.AppCore.My.MySettings.Default
        End Get
    End Property
End Module
