''' <summary>
''' Points UTILITIES' licence client at the stand-in as app.config says, and starts the stand-in
''' (stubs/licencias/servidor.py) on 127.0.0.1:8089 unless it is already running.
''' </summary>
Public Class servidorLicencias
    Private Shared proceso As Process

    Public Sub New()
        Ajustes.aplicar(GetType(UTILITIES.HardDisk))
        SyncLock GetType(servidorLicencias)
            If proceso IsNot Nothing Then Return
            proceso = Servidores.arrancar("licencias/servidor.py", 8089, "8089")
            ' One stand-in for every test class, ended with the test domain.
            If proceso IsNot Nothing Then AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() proceso.Kill()
        End SyncLock
    End Sub
End Class

Public Class registroTests
    Implements IClassFixture(Of servidorLicencias)

    ' Shows the registration dialog as the program does, picks offline (code) or online (name), types the text, clicks OK.
    Private Shared Function aceptar(sinConexion As Boolean, texto As String, ByRef resultado As DialogResult) As List(Of String)
        Dim frm As New UTILITIES.registro With {.app = "SPD", .titulo = "milaDex", .niveles = {"Gratuita", "Basica", "Gold"}}
        frm.Show()
        CType(frm.Controls.Find(If(sinConexion, "rNoConexion", "rConexion"), True)(0), RadioButton).Checked = True
        frm.Controls.Find(If(sinConexion, "tCodigoLicencia", "tNombre"), True)(0).Text = texto
        Using d As New Dialogos()
            CType(frm.Controls.Find("OK_Button", True)(0), Button).PerformClick()
            resultado = frm.DialogResult
            frm.Close()
            Return d.textos
        End Using
    End Function

    <Fact>
    Public Sub registroSinConexionPideCodigoYRechazaUnoNoValido()
        Dim r As DialogResult
        Assert.Equal({"Introduzca un código de licencia"}, aceptar(True, "", r))
        Assert.Equal({"Código de validación no válido"}, aceptar(True, "ABCD1234", r))
        Assert.NotEqual(DialogResult.OK, r)
    End Sub

    <Fact>
    Public Sub registroEnLineaPideNombreYElServidorRechaza()
        Dim r As DialogResult
        Assert.Equal({"Introduzca un nombre para el registro online"}, aceptar(False, "", r))
        Assert.Equal({"Código de validación no válido"}, aceptar(False, "Farmacia Central", r))
        Assert.NotEqual(DialogResult.OK, r)
    End Sub
End Class
