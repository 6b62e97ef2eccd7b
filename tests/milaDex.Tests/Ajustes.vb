''' <summary>
''' Mono's settings provider reads only the entry assembly's .config, and the test host has no entry
''' assembly: the values this project's app.config gives a part are copied into its My.Settings.
''' </summary>
Public Module Ajustes
    Public Function aplicar(ByVal tipoDeLaParte As Type) As Configuration.ApplicationSettingsBase
        Dim tipo = tipoDeLaParte.Assembly.GetTypes().First(Function(t) t.FullName.EndsWith(".My.MySettings"))
        Dim valores = CType(tipo.GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        Dim config = XDocument.Load(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
        For Each s In config.Root.<applicationSettings>.Elements(tipo.FullName).<setting>
            valores(s.@name) = Convert.ChangeType(s.<value>.Value, valores.Properties(s.@name).PropertyType)
        Next
        Return valores
    End Function
End Module
