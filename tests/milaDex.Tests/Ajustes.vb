Imports System.Configuration

''' <summary>
''' Mono's settings provider reads only the entry assembly's .config, and the test host has no entry
''' assembly: the values this project's app.config gives a part are copied into its My.Settings.
''' </summary>
Public Module Ajustes
    Public Sub aplicar(ByVal tipoDeLaParte As Type)
        Dim tipo = tipoDeLaParte.Assembly.GetTypes().First(Function(t) t.FullName.EndsWith(".My.MySettings"))
        Dim valores = CType(tipo.GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)
        For Each s As SettingElement In CType(ConfigurationManager.GetSection("applicationSettings/" & tipo.FullName), ClientSettingsSection).Settings
            valores(s.Name) = Convert.ChangeType(s.Value.ValueXml.InnerText, valores.Properties(s.Name).PropertyType)
        Next
    End Sub
End Module
