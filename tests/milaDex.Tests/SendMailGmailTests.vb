Imports System.IO
Imports Dalravik.Comunicaciones

Public Class SendMailGmailTests
    <Fact>
    Public Sub EnvioConAdjuntoADosDestinatarios()
        Correo.Arrancar()
        Dim marca = Guid.NewGuid().ToString()
        Dim adjunto = Path.Combine(Path.GetTempPath(), marca & ".txt")
        File.WriteAllText(adjunto, "contenido del adjunto")
        Dim m As New SendMailGmail()
        m.Subject = "Prueba " & marca
        m.Body = "Cuerpo con ñ"
        m.DestinatarioAdd("uno@correo.example")
        m.DestinatarioAdd("dos@correo.example")
        m.AttachAdd(adjunto)
        m.Envio()
        File.WriteAllText(adjunto, "el adjunto ya no está abierto")
        Dim recibido = Correo.Buscar(marca)
        Assert.Contains("Subject: Prueba " & marca & vbCrLf, recibido)
        Assert.Contains("To: uno@correo.example, dos@correo.example" & vbCrLf, recibido)
        Assert.Contains("Cuerpo con ñ", recibido)
        Assert.Contains("filename=" & marca & ".txt" & vbCrLf & vbCrLf & "contenido del adjunto", recibido)
    End Sub
End Class
