' My.Settings of lanteFen (from Settings.settings), application-scoped, read from the section
' applicationSettings/_lanteFen.My.MySettings of the program's config; the default is the local
' stand-in (stubs/WebServices).
Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared ReadOnly defaultInstance As MySettings = CType(Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>The IP web service (WebPublicFunction.PublicFunction).</summary>
        <Global.System.Configuration.ApplicationScopedSetting(),
         Global.System.Configuration.SpecialSetting(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValue("http://127.0.0.1:8056/publicfunction.asmx")>
        Public ReadOnly Property lanteFen_WebPublicFunction_PublicFunction() As String
            Get
                Global._lanteFen.ProgramConfig.KeepProgramConfig()
                Return CStr(Me("lanteFen_WebPublicFunction_PublicFunction"))
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global._lanteFen.My.MySettings
            Get
                Return Global._lanteFen.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
