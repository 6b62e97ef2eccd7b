Imports ARQUITECTURA
Imports milaDex.negocio
Imports milaDex.Entidades
Imports milaDex.drarotec
''' <summary>
''' Main window that shows one maintenance control at a time inside TableLayoutPanel1 and enables or
''' disables the Agrupaciones, Usuarios and Consultas buttons and menu items according to the
''' licence level.
''' </summary>
Public Class frmPrincipal

    ''' <summary>
    ''' True when the licence level is "0" or "-0". It is set by cambiarEstadoApp and registrar and
    ''' copied into each new mantenimientoPacientes.
    ''' </summary>
    Private gratuita As Boolean
    ''' <summary>
    ''' Raw level string from the most recent cambiarEstadoApp call; registrar works with its own
    ''' local of the same name instead.
    ''' </summary>
    Private nivel As String
#Region "botones de mantenimiento"
    Private Sub cBotonPacientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBotonPacientes.Click
        Try
            Dim pacientes As New mantenimientoPacientes()
            ' Set before cargaControl so the control already has the flag when it is shown.
            pacientes.gratuita = gratuita
            cargaControl(pacientes)
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Every handler follows the same pattern: show the message to the user, then send the
            ' exception to the log tagged with this file name.
            general.errores.envioLog.envioEx(ex, "FRMPRINCIPAL.VB", True)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the controlBase currently in the panel with oControl, asking for confirmation when
    ''' there are pending changes. Children that are not controlBase are left alone. If the panel
    ''' holds no controlBase, nothing is added, so the panel needs one already in place for the swap
    ''' to happen.
    ''' </summary>
    Private Sub cargaControl(ByVal oControl As controlBase)
        ' Combined with Or across every daily-dosage child, so a single child with changes is
        ' enough to trigger the prompt.
        Dim existencambios As Boolean = False
        For Each cControl As Object In TableLayoutPanel1.Controls
            If TypeOf cControl Is controlBase Then
                Dim cControlActivo As controlBase = cControl

                If TypeOf cControl Is mantenimientoPacientes Then
                    Dim padre As mantenimientoPacientes = cControl
                    ' Every child of listaControles is treated as a posologiaDiaria by the typed
                    ' loop variable.
                    For Each hijo As posologiaDiaria In padre.listaControles.Controls
                        existencambios = existencambios Or hijo.hayCambios
                    Next
                End If

                ' The prompt appears if either the control's own form reports changes or any
                ' dosage child does.
                If cControlActivo.frmCtrl.hayCambios Or existencambios Then
                    Dim resultado As MsgBoxResult = MsgBox("Seguro que quiere salir? Si sigue, perderá todos los cambios", MsgBoxStyle.OkCancel)

                    ' On Cancel the current control stays and oControl is never added.
                    If resultado = MsgBoxResult.Ok Then
                        TableLayoutPanel1.Controls.Remove(cControl)
                        ' cPrincipal is the event source for cPrincipal_informarBarraMensaje, so
                        ' assigning it routes help-bar messages to whichever control is now shown.
                        cPrincipal = oControl
                        ' Dock is set before Add so the control fills its cell as soon as it
                        ' appears.
                        oControl.Dock = DockStyle.Fill
                        TableLayoutPanel1.Controls.Add(oControl)
                    End If
                Else
                    TableLayoutPanel1.Controls.Remove(cControl)
                    cPrincipal = oControl
                    oControl.Dock = DockStyle.Fill
                    TableLayoutPanel1.Controls.Add(oControl)
                End If
            End If
        Next
    End Sub
    Private Sub cBotonDoctores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBotonDoctores.Click
        Try
            Dim doctores As New mantenimientoDoctores()
            cargaControl(doctores)
        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "FRMPRINCIPAL.VB", True)

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Shows text raised by the active control, the one held in cPrincipal, in the help bar.
    ''' </summary>
    Private Sub cPrincipal_informarBarraMensaje(ByVal eTexto As String) Handles cPrincipal.informarBarraMensaje
        Try
            cbarraAyuda.Text = eTexto
        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "FRMPRINCIPAL.VB", True)
        End Try
    End Sub
    Private Sub cBotonPacientes_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBotonPacientes.MouseEnter
        ' MouseEnter handlers like this one fill the help bar with a description of the button
        ' under the pointer.
        cbarraAyuda.Text = "Mantenimiento de clientes/pacientes"
    End Sub

    Private Sub GroupBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox1.MouseEnter
        ' Clears the help text when the pointer moves onto the group box background.
        cbarraAyuda.Text = ""
    End Sub

    Private Sub cBotonAgrupaciones_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBotonAgrupaciones.MouseEnter
        cbarraAyuda.Text = "Mantenimiento agrupación de clientes"
    End Sub

    Private Sub cBotonUsuarios_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBotonUsuarios.MouseEnter
        cbarraAyuda.Text = "Mantenimiento de usuarios de la aplicación"
    End Sub

    Private Sub cBotonMedicamentos_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBotonMedicamentos.MouseEnter
        cbarraAyuda.Text = "Mantenimiento de medicamentos"
    End Sub

    Private Sub cBotonConsultas_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBotonConsultas.MouseEnter
        cbarraAyuda.Text = "Consultas y generación de informes"
    End Sub

    Private Sub cBotonDoctores_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBotonDoctores.MouseEnter
        cbarraAyuda.Text = "Mantenimiento doctores"
    End Sub

    Private Sub PacientesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PacientesToolStripMenuItem.Click
        ' Menu items reuse the button handlers and pass Nothing, since those handlers never read
        ' sender or e.
        cBotonPacientes_Click(Nothing, Nothing)
    End Sub

    Private Sub cBotonMedicamentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBotonMedicamentos.Click

        Try
            Dim medicamentos As New matenimientoMedicamentos
            cargaControl(medicamentos)
        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "FRMPRINCIPAL.VB", True)

        End Try

    End Sub


    ''' <summary>
    ''' Makes sure the local database file exists, downloading it if needed, stores its path in the
    ''' shared parameters, and only then applies the licence state.
    ''' </summary>
    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim carpeta As String
            Dim fichero As String
            Dim tipo As tablasAuxiliaresCN
            carpeta = "c:\MILADEX\"
            fichero = "miladex.mdb"
            tipo = New tablasAuxiliaresCN()
            ' The download happens only when the file is missing, so an existing local database is
            ' never overwritten.
            If Not System.IO.File.Exists(carpeta & fichero) Then
                If Not System.IO.Directory.Exists(carpeta) Then
                    ' The folder is created first so the download has a target location to write
                    ' to.
                    System.IO.Directory.CreateDirectory(carpeta)
                End If
                Dim ftp As New Dalravik.Comunicaciones.FTPclient(My.Settings.servidorFTP, "FTP_USER_PLACEHOLDER", "FTP_PASSWORD_PLACEHOLDER")
                ftp.Download("data/miladex.mdb", carpeta & fichero, False)
            End If
            ' The stored path here is "c:\MILADEX\miladex.mdb".
            GENERAL.SINGELTONE.PARAMETROS.MILADEX.instancia.baseDatos = carpeta & fichero

            cambiarEstadoApp()

        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "FRMPRINCIPAL.VB", True)

        End Try
    End Sub

    Private Sub EtiquetasTorvetixToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetasTorvetixToolStripMenuItem.Click
        Try
            Dim etiquetas As New impresionEtiquetas
            cargaControl(etiquetas)
        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "FRMPRINCIPAL.VB", True)

        End Try
    End Sub

    Private Sub MedicamentosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MedicamentosToolStripMenuItem.Click
        cBotonMedicamentos_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens the registration dialog with application code "SPD" and three level names. Only an OK
    ''' result passes the entered serial to registrar. Errors here are logged without showing a
    ''' message box.
    ''' </summary>
    Private Sub RegistroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistroToolStripMenuItem1.Click
        Try
            Dim frm As New UTILITIES.registro

            Dim array_nombre(3) As String
            array_nombre(0) = "Gratuita"
            array_nombre(1) = "Basica"
            array_nombre(2) = "Gold"

            frm.app = "SPD"
            frm.titulo = "milaDex"
            frm.niveles = array_nombre
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                registrar(frm.serial)
            End If
        Catch ex As Exception
            general.errores.envioLog.envioEx(ex, "EnvioRegistro", True)
        End Try
    End Sub
    ''' <summary>
    ''' Validates the serial under "SPD". For level "0" or "-0" it only marks the app as free and
    ''' stores nothing. For any other level it saves the serial as the type 7 auxiliary row and then
    ''' recalculates the UI state.
    ''' </summary>
    Private Sub registrar(ByVal serial As String)
        Dim dec As New talmetix.client.Decrypt
        Dim nivel As String = dec.validarLicencia("SPD", serial)
        If nivel.Equals("0") Or nivel.Equals("-0") Then
            gratuita = True
        Else
            Dim aux_negocio As New tablasAuxiliaresCN
            Dim aux_entidad As New tablasAuxiliaresCE
            Dim drId As DataSet
            Dim fila As DataRow
            aux_entidad.tipo = 7
            aux_entidad.descripcion = serial
            ' Saves the serial as the description of the type 7 row.
            aux_negocio.actualiza(aux_entidad)
            drId = aux_negocio.listaId(7)
            If Not drId.Tables(0).Rows.Count = 0 Then
                fila = drId.Tables(0).Rows(0)
                aux_entidad.id = CInt(fila("TAB_ID"))
            End If
            cambiarEstadoApp()
        End If

    End Sub
    ''' <summary>
    ''' Reads the type 7 row, then asks the licence validator for this machine's series using the
    ''' hard-disk serial and computer name. It records the maintenance version in the type 8 row,
    ''' validates the returned server number under "SPD", and maps the resulting level to the UI.
    ''' </summary>
    Private Sub cambiarEstadoApp()

        Dim ultimoServer As String = ""
        Dim dec As New talmetix.client.Decrypt
        Dim aux_negocio As New tablasAuxiliaresCN
        Dim aux_entidad As New tablasAuxiliaresCE

        Dim drId As DataSet
        Dim fila As DataRow
        drId = aux_negocio.listaId(7)
        If Not drId.Tables(0).Rows.Count = 0 Then
            fila = drId.Tables(0).Rows(0)
            ultimoServer = CStr(fila("TAB_DESCRIPCION"))
        End If

        Dim licencia As New drarotec.licencias.Talmetix_licence
        Dim res As New UTILITIES.HardDisk
        Dim serie As drarotec.licencias.miladex_Series
        serie = licencia.validacion(res.SerialHD(), "Nueva instalacion " & My.Computer.Name, 0)
        ' The value validated further down is the server number returned by this call.
        ultimoServer = serie.numeroServidor

        'buscamos los servers
        Dim version As Integer = serie.version_Mantenimiento
        ' After the loop, id holds the TAB_ID of the last type 8 row, so actualiza targets that
        ' row. With no rows, id keeps its default.
        For Each row As DataRow In aux_negocio.listaId(8).Tables(0).Rows
            aux_entidad.id = CInt(row("TAB_ID"))
        Next
        aux_entidad.tipo = 8
        ' The maintenance version is stored as text, for example 3 becomes "3".
        aux_entidad.descripcion = CStr(version)
        aux_negocio.actualiza(aux_entidad)

        Dim serial As String = "0"
        serial = dec.validarLicencia("SPD", ultimoServer)
        ' The level string returned by validarLicencia is kept in the field.
        nivel = serial

        ' "0"/"-0" and "1" both disable the three buttons and three menu items, and differ only in
        ' gratuita (True vs False). "2" enables all six and clears gratuita. Any other value
        ' leaves the controls and gratuita unchanged.
        If serial.Equals("0") Or serial.Equals("-0") Then
            cBotonAgrupaciones.Enabled = False
            cBotonUsuarios.Enabled = False
            cBotonConsultas.Enabled = False
            AgrupacionesToolStripMenuItem.Enabled = False
            UsuariosToolStripMenuItem.Enabled = False
            ConsultasYGeneraciónDeInformesToolStripMenuItem.Enabled = False
            gratuita = True
            'garantizamos gratuita
        ElseIf serial.Equals("1") Then

            cBotonAgrupaciones.Enabled = False
            cBotonUsuarios.Enabled = False
            cBotonConsultas.Enabled = False
            AgrupacionesToolStripMenuItem.Enabled = False
            UsuariosToolStripMenuItem.Enabled = False
            ConsultasYGeneraciónDeInformesToolStripMenuItem.Enabled = False
            gratuita = False

            '------ licencia gold--------
        ElseIf serial.Equals("2") Then
            cBotonAgrupaciones.Enabled = True
            cBotonUsuarios.Enabled = True
            cBotonConsultas.Enabled = True
            AgrupacionesToolStripMenuItem.Enabled = True
            UsuariosToolStripMenuItem.Enabled = True
            ConsultasYGeneraciónDeInformesToolStripMenuItem.Enabled = True
            gratuita = False
        End If

    End Sub

    Private Sub DoctoresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoctoresToolStripMenuItem.Click
        cBotonDoctores_Click(Nothing, Nothing)
    End Sub

    Private Sub FarmaciaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FarmaciaToolStripMenuItem.Click

        Try
            Dim farmacia As New matenimientoFarmacia
            cargaControl(farmacia)
        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "FRMPRINCIPAL.VB", True)

        End Try
    End Sub

    Private Sub AgrupacionesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgrupacionesToolStripMenuItem.Click

    End Sub

    Private Sub AcercaDeMilaDexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercaDeMilaDexToolStripMenuItem.Click
        Dim acerca As New acercade
        ' The About dialog shows the text of the cVersion label.
        acerca.version = cVersion.Text
        acerca.ShowDialog()
    End Sub

    Private Sub SolicitudPresupuestoinformaciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SolicitudPresupuestoinformaciónToolStripMenuItem.Click
        ' Opens the contact form modally and ignores its result.
        Dim contacto As New formularioContacto
        contacto.ShowDialog()
    End Sub
End Class
