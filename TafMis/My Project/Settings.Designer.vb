Namespace My

    'NOTA: impostazioni dell'applicazione, lette da TafMis.exe.config (sezione applicationSettings).
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared ReadOnly defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.agenziaentrate.gov.it/portale")>
        Public ReadOnly Property IndirizzoPortale() As String
            Get
                Return CType(Me("IndirizzoPortale"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.TafMis.My.MySettings
            Get
                Return Global.TafMis.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
