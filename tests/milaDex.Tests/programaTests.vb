Imports System.IO
Imports System.Net

Public Class programaTests
    <Fact>
    Public Sub ftpAvisaDelFicheroQueFalta()
        Dim raiz As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(raiz, "data"))
        Dim puerto As Integer = Servidores.puertoLibre()
        Dim p As Process = Servidores.arrancar("ftp/servidor.py", puerto, raiz, puerto)
        Try
            Dim ftp As New Dalravik.Comunicaciones.FTPclient("127.0.0.1:" & puerto, "FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER")
            Assert.Throws(Of WebException)(Sub() ftp.Download("data/no.mdb", Path.Combine(raiz, "no.mdb"), False))
            Assert.False(File.Exists(Path.Combine(raiz, "no.mdb")))
        Finally
            p.Kill() : Directory.Delete(raiz, True)
        End Try
    End Sub

    <Fact>
    Public Sub ftpNoSobrescribeElFicheroLocal()
        Dim local As String = Path.GetTempFileName()
        Dim ftp As New Dalravik.Comunicaciones.FTPclient("127.0.0.1:1", "u", "c")
        Assert.Throws(Of IOException)(Sub() ftp.Download("data/miladex.mdb", local, False))
    End Sub

    <Fact>
    Public Sub acercadeMuestraLaVersion()
        Using f As New milaDex.acercade()
            f.version = "v 0.1.021"
            f.Show()
            Assert.Equal("v 0.1.021", f.Controls("lblVersion").Text)
        End Using
    End Sub

    <Fact>
    Public Sub contactoNoEnviaUnaSolicitudVacia()
        Using d As New Dialogos(), f As New milaDex.formularioContacto()
            f.Show()
            CType(f.Controls("btnEnviar"), Button).PerformClick()
            Assert.Equal({"Escriba su solicitud antes de enviarla"}, d.textos)
            Assert.True(f.Visible)
        End Using
    End Sub
End Class
