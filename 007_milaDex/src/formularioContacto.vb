Public Class formularioContacto

    Private Sub btnEnviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviar.Click
        Try
            If txtSolicitud.Text.Trim = "" Then
                MsgBox("Escriba su solicitud antes de enviarla")
                Exit Sub
            End If
            Dim correo As New Dalravik.Comunicaciones.SendMailGmail
            correo.Subject = "Solicitud presupuesto/información milaDex"
            correo.Body = "Nombre : " & txtNombre.Text & vbCrLf & "Contacto : " & txtContacto.Text & vbCrLf & vbCrLf & txtSolicitud.Text
            correo.DestinatarioAdd("soporte@correo.example")
            correo.Envio()
            MsgBox("Su solicitud se ha enviado, gracias")
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "formularioContacto.VB", True)
        End Try
    End Sub
End Class
