Namespace My

    ' The program's settings. TranslationAddress is the web service the reading practice asks;
    ' app.config (SollaNo.exe.config) can point it elsewhere.
    <Global.System.Configuration.SettingsProvider(GetType(Global.System.Configuration.LocalFileSettingsProvider))> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSetting(), _
         Global.System.Configuration.DefaultSettingValue("http://ajax.googleapis.com/ajax/services/language/translate")> _
        Public ReadOnly Property TranslationAddress() As String
            Get
                Return CType(Me("TranslationAddress"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.SollaNo.My.MySettings
            Get
                Return Global.SollaNo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
