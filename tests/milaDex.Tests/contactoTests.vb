<Collection("basedatos")>
Public Class contactoTests
    Implements IClassFixture(Of servidorLicencias)

    <Fact>
    Public Sub contactoEnviaLaSolicitudRellenada()
        Correo.Arrancar()
        Dim marca = Guid.NewGuid().ToString()
        Using f = Principal.abrir(), d As New Dialogos(), reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick, Sub()
                                       Dim c = Application.OpenForms.OfType(Of milaDex.formularioContacto).SingleOrDefault()
                                       If c Is Nothing Then Return
                                       reloj.Stop()
                                       c.Controls("txtNombre").Text = "Ana Puig"
                                       c.Controls("txtContacto").Text = "ana@correo.example"
                                       c.Controls("txtSolicitud").Text = "Presupuesto " & marca
                                       CType(c.Controls("btnEnviar"), Button).PerformClick()
                                   End Sub
            reloj.Start()
            Principal.miembro(Of ToolStripMenuItem)(f, "SolicitudPresupuestoinformaciónToolStripMenuItem").PerformClick()
            Assert.Equal({"Su solicitud se ha enviado, gracias"}, d.textos)
        End Using
        Dim recibido = Correo.Buscar(marca)
        Assert.Contains("To: soporte@correo.example", recibido)
        Assert.Contains("Nombre : Ana Puig" & vbCrLf & "Contacto : ana@correo.example", recibido)
    End Sub
End Class
