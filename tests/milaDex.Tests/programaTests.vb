Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Public Class programaTests
    ' Starts the FTP stand-in (stubs/ftp/servidor.py) on a free port, serving raiz.
    Friend Shared Function servidorFtp(raiz As String, ByRef puerto As Integer) As Process
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start() : puerto = CType(l.LocalEndpoint, IPEndPoint).Port : l.Stop()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(dir, "stubs/ftp/servidor.py"))
            dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
        Loop
        Dim p As Process = Process.Start("/usr/bin/python3", Path.Combine(dir, "stubs/ftp/servidor.py") & " " & raiz & " " & puerto)
        For i As Integer = 1 To 50
            Try
                Using c As New TcpClient("127.0.0.1", puerto)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return p
    End Function

    <Fact>
    Public Sub ftpDescargaElFicheroYAvisaDelQueFalta()
        Dim raiz As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(raiz, "data"))
        File.WriteAllText(Path.Combine(raiz, "data/miladex.mdb"), "base")
        Dim puerto As Integer
        Dim p As Process = servidorFtp(raiz, puerto)
        Try
            Dim ftp As New Dalravik.Comunicaciones.FTPclient("127.0.0.1:" & puerto, "FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER")
            ftp.Download("data/miladex.mdb", Path.Combine(raiz, "local.mdb"), False)
            Assert.Equal("base", File.ReadAllText(Path.Combine(raiz, "local.mdb")))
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
