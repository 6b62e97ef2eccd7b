Imports System.Net
Imports System.Net.Mail
Imports System.Text

Public Class SendMailGmail
  Private Msg As System.Net.Mail.MailMessage = New System.Net.Mail.MailMessage()
  Private Client As New System.Net.Mail.SmtpClient()

  Public Property Body() As String
    Get
      Return Msg.Body
    End Get
    Set(ByVal value As String)
      Msg.Body = value
      Msg.BodyEncoding = System.Text.Encoding.UTF8
      Msg.IsBodyHtml = False
    End Set
  End Property

  Public Property Subject() As String
    Get
      Return Msg.Subject
    End Get
    Set(ByVal value As String)
      Msg.Subject = value
      Msg.SubjectEncoding = System.Text.Encoding.UTF8
    End Set
  End Property

  Public Sub Envio()
    Try
      Client.Send(Msg)
    Catch Excepcion As Exception
      Throw Excepcion
    Finally
      ' Sent or not, the message, its attachment files and the client are released (Mono's
      ' MailMessage.Dispose leaves the attachments open, so they are disposed themselves).
      Msg.Attachments.Dispose()
      Msg.Dispose()
      Client.Dispose()
    End Try
  End Sub

  Public Sub AttachAdd(ByVal eFichero As String)
    ' The file is opened here, so a bad path fails at this call rather than in Envio.
    Try
      'Añade un fichero adjunto
      Msg.Attachments.Add(New System.Net.Mail.Attachment(eFichero))
    Catch Excepcion As Exception
      Throw Excepcion
    End Try
  End Sub

  Public Sub DestinatarioAdd(ByVal eDireccion As String)
    ' A malformed address throws FormatException here; a comma-separated list adds several
    ' recipients.
    Msg.To.Add(eDireccion)
  End Sub

  Public Sub New()
    Msg.From = New System.Net.Mail.MailAddress("batch.sender@mail.example", "Batch log", System.Text.Encoding.UTF8)
    'Credenciales de la cuenta
    Client.Credentials = New NetworkCredential("batch.sender@mail.example", "<PASSWORD>")
    'Defino el puerto
    Client.Port = My.MySettings.Default.puertoSmtp
    'Direccion del smtp
    Client.Host = My.MySettings.Default.servidorSmtp
    ' Port 587 starts in plain text; this makes the client upgrade with STARTTLS before sending
    ' credentials.
    Client.EnableSsl = My.MySettings.Default.sslSmtp
  End Sub
End Class
