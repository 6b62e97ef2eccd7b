Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' Mail received by the tests' SMTP stand-in (stubs/smtp/servidor.py on 127.0.0.1, on the port of its
''' own that app.config gives, so that another stand-in, such as start.sh's on 2525, does not take it).
''' </summary>
Public Module Correo
    Public ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "miladex-correo")

    ''' <summary>Points My.Settings at the stand-in and starts it unless one listens; it ends itself after 60 s without connections.</summary>
    Public Sub Arrancar()
        Dim puerto As Integer = Ajustes.aplicar(GetType(Dalravik.Comunicaciones.SendMailGmail))("puertoSmtp")
        Directory.CreateDirectory(Carpeta)
        Servidores.arrancar("smtp/servidor.py", puerto, Carpeta, puerto, "60")
    End Sub

    ''' <summary>The received message holding marca, its base64 parts decoded; Nothing if none.</summary>
    Public Function Buscar(marca As String) As String
        Return Directory.GetFiles(Carpeta, "*.eml").Select(Function(f) Regex.Replace(File.ReadAllText(f), "(?i)(transfer-encoding: base64\r\n(?:.+\r\n)*\r\n)([A-Za-z0-9+/=\r\n]+)",
            Function(m) m.Groups(1).Value & Text.Encoding.UTF8.GetString(Convert.FromBase64String(m.Groups(2).Value)))).SingleOrDefault(Function(t) t.Contains(marca))
    End Function
End Module
