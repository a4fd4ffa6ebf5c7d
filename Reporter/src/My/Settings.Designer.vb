Option Strict On
Option Explicit On


Namespace My

    Partial Friend NotInheritable Class MySettings
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("//fileserver.example/Users/jdoe/Backup/Configuration/Reporter")> _
        Public ReadOnly Property ConfigurationPath() As String
            Get
                Return CType(Me("ConfigurationPath"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Reporter.My.MySettings
            Get
                Return Global.Reporter.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
