''' <summary>
''' Under Mono, a SOAP proxy's base constructor starts System.Web, which points ConfigurationManager
''' at web.config files from then on: the program's connection strings and appSettings would be gone
''' after the first proxy. The My.Settings getters of the proxies' addresses (002 and 004), which run
''' right after that constructor, call KeepProgramConfig to put the program's own configuration
''' system back (nothing to do on .NET).
''' </summary>
Public Module ProgramConfig
    Public Sub KeepProgramConfig()
        Dim f = GetType(System.Configuration.ConfigurationManager).GetField("configSystem", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Static)
        If f Is Nothing OrElse f.GetValue(Nothing)?.GetType().Name <> "HttpConfigurationSystem" Then Return
        f.SetValue(Nothing, Activator.CreateInstance(f.FieldType.Assembly.GetType("System.Configuration.ClientConfigurationSystem"), True))
    End Sub
End Module
