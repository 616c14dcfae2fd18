Namespace My

    'NOTA: impostazioni dell'applicazione, lette da Update.exe.config (sezione applicationSettings).
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared ReadOnly defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://downloads.example/TafMis")>
        Public ReadOnly Property IndirizzoDownload() As String
            Get
                Return CType(Me("IndirizzoDownload"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Update.My.MySettings
            Get
                Return Global.Update.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
