Imports System.Configuration
Imports System.IO
Imports System.Net.Sockets
Imports System.Text.RegularExpressions

''' <summary>
''' Mail received by the SMTP stand-in (stubs/smtp/servidor.py on 127.0.0.1:2525, as app.config says).
''' </summary>
Public Module Correo
    Public ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "miladex-correo")

    Private Function Escucha() As Boolean
        Try
            Call New TcpClient("127.0.0.1", 2525).Close()
            Return True
        Catch ex As SocketException
            Return False
        End Try
    End Function

    ''' <summary>Points My.Settings at the stand-in and starts it unless one listens; it ends itself after 60 s without connections.</summary>
    Public Sub Arrancar()
        Ajustes.aplicar(GetType(Dalravik.Comunicaciones.SendMailGmail))
        If Escucha() Then Return
        Dim dir = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(dir, "stubs/smtp/servidor.py"))
            dir = Path.GetDirectoryName(dir)
        Loop
        Directory.CreateDirectory(Carpeta)
        Process.Start(New ProcessStartInfo("/bin/sh", $"-c 'exec /usr/bin/python3 ""{dir}/stubs/smtp/servidor.py"" ""{Carpeta}"" 2525 60 </dev/null >>""{Carpeta}/servidor.log"" 2>&1'") With {.UseShellExecute = False})
        For i = 1 To 50
            If Escucha() Then Exit For
            Threading.Thread.Sleep(200)
        Next
    End Sub

    ''' <summary>The received message holding marca, its base64 parts decoded; Nothing if none.</summary>
    Public Function Buscar(marca As String) As String
        Return Directory.GetFiles(Carpeta, "*.eml").Select(Function(f) Regex.Replace(File.ReadAllText(f), "(?i)(transfer-encoding: base64\r\n(?:.+\r\n)*\r\n)([A-Za-z0-9+/=\r\n]+)",
            Function(m) m.Groups(1).Value & Text.Encoding.UTF8.GetString(Convert.FromBase64String(m.Groups(2).Value)))).SingleOrDefault(Function(t) t.Contains(marca))
    End Function
End Module
