Imports System.IO
Imports System.Net

''' <summary>
''' Client of an FTP server: downloads a file in passive, binary mode. servidor is a host name,
''' optionally with ":port" (ftp://servidor/fichero).
''' </summary>
Public Class FTPclient
  Private servidor As String
  Private usuario As String
  Private contrasenya As String

  Public Sub New(ByVal servidor As String, ByVal usuario As String, ByVal contrasenya As String)
    Me.servidor = servidor
    Me.usuario = usuario
    Me.contrasenya = contrasenya
  End Sub

  ''' <summary>
  ''' A missing remote file throws the server's WebException. With sobrescribir False an existing
  ''' local file is kept and an IOException is thrown.
  ''' </summary>
  Public Sub Download(ByVal ficheroRemoto As String, ByVal ficheroLocal As String, ByVal sobrescribir As Boolean)
    If Not sobrescribir AndAlso File.Exists(ficheroLocal) Then
      Throw New IOException("El fichero " & ficheroLocal & " ya existe")
    End If
    Dim peticion As FtpWebRequest = CType(WebRequest.Create("ftp://" & servidor & "/" & ficheroRemoto), FtpWebRequest)
    peticion.Method = WebRequestMethods.Ftp.DownloadFile
    peticion.Credentials = New NetworkCredential(usuario, contrasenya)
    peticion.UsePassive = True
    peticion.UseBinary = True
    peticion.KeepAlive = False
    ' The local file is created only once the server has answered, so a missing remote file
    ' leaves no empty local file behind.
    Using respuesta As FtpWebResponse = CType(peticion.GetResponse(), FtpWebResponse)
      Using origen As Stream = respuesta.GetResponseStream(), destino As FileStream = File.Create(ficheroLocal)
        origen.CopyTo(destino)
      End Using
    End Using
  End Sub
End Class
