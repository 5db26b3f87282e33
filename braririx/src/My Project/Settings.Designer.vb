' My.Settings of the program (from Settings.settings): the addresses of the outside services and files
' it uses, application-scoped, read from the section applicationSettings/_braririx.My.MySettings of the
' program's config; the defaults are the local stand-ins (stubs/WebServices).
Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared ReadOnly defaultInstance As MySettings = CType(Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>The SMS-code web service (yunmessage1.Message).</summary>
        <Global.System.Configuration.ApplicationScopedSetting(),
         Global.System.Configuration.SpecialSetting(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValue("http://127.0.0.1:8056/message.asmx")>
        Public ReadOnly Property braririx_yunmessage1_Message() As String
            Get
                Global._lanteFen.ProgramConfig.KeepProgramConfig()
                Return CStr(Me("braririx_yunmessage1_Message"))
            End Get
        End Property

        ''' <summary>The order-import template (YunDemo.xls) the track admin's link downloads.</summary>
        <Global.System.Configuration.ApplicationScopedSetting(),
         Global.System.Configuration.DefaultSettingValue("http://127.0.0.1:8056/work/filesave/YunDemo.xls")>
        Public ReadOnly Property YunDemoUrl() As String
            Get
                Return CStr(Me("YunDemoUrl"))
            End Get
        End Property

        ''' <summary>The folder of the client's installer (软件下载 menu), without the trailing slash.</summary>
        <Global.System.Configuration.ApplicationScopedSetting(),
         Global.System.Configuration.DefaultSettingValue("http://127.0.0.1:8056/yun/download")>
        Public ReadOnly Property ClientDownloadUrl() As String
            Get
                Return CStr(Me("ClientDownloadUrl"))
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global._braririx.My.MySettings
            Get
                Return Global._braririx.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
