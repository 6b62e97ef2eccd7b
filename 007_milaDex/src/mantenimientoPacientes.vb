' A patient maintenance screen that loads one patient into its fields, shows and edits that
' patient's dosage schedules for a chosen calendar date, and saves, searches or deletes patients
' through the business objects held in its fields. Assigning a nonzero id to idPaciente loads
' everything: it fills the fields, rebuilds the schedule controls for the selected date and binds
' the schedule grid. Assigning zero disables the schedule buttons. The search button is the way in
' to an existing patient, and the limpiarPantalla handler resets to zero. When the gratuita flag
' is set, saving is only allowed while fewer than ten patients exist.
Imports ARQUITECTURA
Imports milaDex.negocio
Imports milaDex.Entidades
Imports general.errores

Public Class mantenimientoPacientes

    ''' <summary>
    ''' Backing field for idPaciente, read by every handler as the current patient. Writing it
    ''' directly skips the loading done by the property setter.
    ''' </summary>
    Public mIdPaciente As Integer
    Public Property idPaciente As Integer
        Get
            Return mIdPaciente
        End Get
        Set(value As Integer)
            mIdPaciente = value
            ' The getter now returns the value just stored, so zero means no patient is loaded. In
            ' that case the fields are left as they are and only the schedule buttons are
            ' disabled.
            If idPaciente = 0 Then
                cGrabarPosologias.Enabled = False
                cMasMedicamento.Enabled = False
            Else
                cGrabarPosologias.Enabled = True
                cMasMedicamento.Enabled = True
                ' Rows(0) throws if loadPorId returns no row for the id, so the id must belong to
                ' an existing patient.
                Dim lDatos As DataSet = mNegocio.loadPorId(value)
                Dim lfila As DataRow = lDatos.Tables(0).Rows(0)
                cNombre.Text = lfila("PAC_NOMBRE")
                cApellido1.Text = lfila("PAC_APELLIDO1")
                cApellido2.Text = lfila("PAC_APELLIDO2")
                cDireccion.Text = lfila("PAC_DIRECCION")
                cCodigoPostal.Text = lfila("POB_CODPOS")
                cPoblacion.Text = lfila("POB_DESCRIPCION")
                cProvincia.Text = lfila("POB_PROVINCIA")
                cTelefono.Text = lfila("PAC_TELEFONO")
                cCorreoElectronico.Text = lfila("pac_email")
                cDni.Text = lfila("pac_dni")
                cNumSS.Text = lfila("pac_num_ins")
                ' The column holds "S" for an active patient; any other value leaves the box
                ' unchecked.
                cActivo.Checked = lfila("PAC_ACTIVO") = "S"
                ' A DOC_ID of zero means no doctor, so the selection is cleared instead of being
                ' set to a value that is not in the list.
                If lfila("DOC_ID") <> 0 Then
                    cDoctor.SelectedValue = lfila("DOC_ID")
                Else
                    cDoctor.SelectedItem = Nothing
                End If
                If lfila("AGR_ID") <> 0 Then
                    cAgrupacion.SelectedValue = lfila("AGR_ID")
                Else
                    cAgrupacion.SelectedItem = Nothing
                End If
                cNotas.Text = lfila("PAC_NOTAS")

                'rellenando las posologias
                cargaPosolojias()
                ' With AutoGenerateColumns off, the grid shows only the columns defined on it, not
                ' every column of the table.
                oPosologia.AutoGenerateColumns = False
                oPosologia.DataSource = mPosolojia.listaPosologia(mIdPaciente).Tables(0)

            End If
        End Set
    End Property

    ''' <summary>
    ''' Business objects for patients, schedules and lookup tables, created with the form and shared
    ''' by all handlers.
    ''' </summary>
    Dim mNegocio As New milaDex.negocio.pacientesCN
    Dim mPosolojia As New milaDex.negocio.posologiaCN
    Dim mTablas As New milaDex.negocio.tablasAuxiliaresCN

    ''' <summary>
    ''' Rebuilds the schedule list for mIdPaciente on the calendar's selected start date. It loads
    ''' the patient's schedules and keeps only the rows that validaFecha accepts for that date,
    ''' given their start date, periodicity and number of days. Each kept row becomes a
    ''' posologiaDiaria control wired to bajaPosolojia.
    ''' </summary>
    Private Sub cargaPosolojias()

        Dim lPosologias As DataSet = mPosolojia.loadPorPaciente(mIdPaciente, cSeleccionFecha.SelectionStart)
        ' The list is cleared first, so changing the date replaces the schedules instead of
        ' appending to them. The old schedule controls are disposed.
        For lIndice As Integer = listaControles.Controls.Count - 1 To 0 Step -1
            ' The loop runs from the last index down because disposing a child control removes it
            ' from its parent's collection, so going forward would skip every other control.
            listaControles.Controls(lIndice).Dispose()
        Next
        listaControles.Controls.Clear()
        For Each lFila As DataRow In lPosologias.Tables(0).Rows
            If mPosolojia.validaFecha(lFila("POS_FECHA_INI"), cSeleccionFecha.SelectionStart, lFila("POS_PERIODICIDAD"), lFila("POS_NUMERO_DIAS")) Then
                Dim lControl As New posologiaDiaria
                ' The control gets the selected date before cargaDesdeRow fills it from the row.
                lControl.fechaInicial = cSeleccionFecha.SelectionStart
                lControl.cargaDesdeRow(lFila)
                AddHandler lControl.bajaPosolojia, AddressOf bajaPosolojia
                listaControles.Controls.Add(lControl)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Rebinds the doctor list to lookup table 1 and the grouping list to lookup table 2, both
    ''' keyed by TAB_ID. It also empties the schedule panel and marks the screen as having no
    ''' patient.
    ''' </summary>
    Private Sub mantenimientoPacientes_limpiarPantalla(ByVal origen As Integer) Handles Me.limpiarPantalla
        cActivo.Checked = True

        cDoctor.ValueMember = "TAB_ID"
        cDoctor.DisplayMember = "TAB_DESCRIPCION"
        cDoctor.DataSource = mTablas.listaId(1).Tables(0)

        cAgrupacion.ValueMember = "TAB_ID"
        cAgrupacion.DisplayMember = "TAB_DESCRIPCION"
        cAgrupacion.DataSource = mTablas.listaId(2).Tables(0)
        listaControles.Controls.Clear()
        ' The setter runs only when a patient was loaded; setting zero there disables the schedule
        ' buttons.
        If idPaciente <> 0 Then
            idPaciente = 0
        End If
    End Sub

    ''' <summary>
    ''' Registers each input and button with frmCtrl along with its help text, then applies the
    ''' free-version save limit.
    ''' </summary>
    Private Sub mantenimientoPacientes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.frmCtrl.anyadeControl(Me.cAgrupacion, "Agrupacion a la que pertenece el paciente")
        Me.frmCtrl.anyadeControl(Me.cNombre, "Nombre del paciente (solo el nombre)")
        Me.frmCtrl.anyadeControl(Me.cApellido1, "Primer apellido del paciente")
        Me.frmCtrl.anyadeControl(Me.cApellido2, "Segundo apellido del paciente")
        Me.frmCtrl.anyadeControl(Me.cNotas, "Notas")
        Me.frmCtrl.anyadeControl(Me.cDireccion, "Dirección del paciente (calle número y piso)")
        Me.frmCtrl.anyadeControl(Me.cDoctor, "Doctor al que esta asignado el paciente")
        Me.frmCtrl.anyadeControl(Me.cTelefono, "Telefono de contacto del paciente")
        Me.frmCtrl.anyadeControl(Me.cCorreoElectronico, "Correo electronico (formato nombre@servidor)")
        Me.frmCtrl.anyadeControl(Me.cCodigoPostal, "Código postal")
        Me.frmCtrl.anyadeControl(Me.cPoblacion, "Población en la que reside el paciente")
        Me.frmCtrl.anyadeControl(Me.cProvincia, "Provincia en la que reside el paciente")
        Me.frmCtrl.anyadeControl(Me.cDni, "Documento nacional de identidad")
        Me.frmCtrl.anyadeControl(Me.cNumSS, "Número identificativo sanidad publica")
        Me.frmCtrl.anyadeControl(Me.cActivo, "Si el paciente esta activo o no")
        Me.frmCtrl.anyadeControl(Me.cGrabar, "Grabar el paciente")
        Me.frmCtrl.anyadeControl(Me.cBorrar, "Borrar el paciente")
        Me.frmCtrl.anyadeControl(Me.cLimpiar, "Limpiar los datos y preparar para añadir un nuevo paciente")
        Me.frmCtrl.anyadeControl(Me.cBuscar, "Buscar un paciente")
        Me.frmCtrl.anyadeControl(Me.oPosologia, "Posologia recetada para el paciente")

        controlAppGratuita()
    End Sub

    ''' <summary>
    ''' Counts every patient by listing with an empty pacienteCE. With gratuita set, 9 existing rows
    ''' leave Save enabled and 10 or more disable it. Without gratuita, the button is left
    ''' unchanged.
    ''' </summary>
    Private Sub controlAppGratuita()
        Dim lNegocio As New milaDex.negocio.pacientesCN
        Dim lEntidad As New milaDex.Entidades.pacienteCE
        Dim lDatos = lNegocio.lista(lEntidad)
        If gratuita Then
            If lDatos.Tables(0).Rows.Count < 10 Then
                cGrabar.Enabled = True
            Else
                cGrabar.Enabled = False
            End If
        Else

        End If
    End Sub

    Private Sub cLimpiar_Click(sender As System.Object, e As System.EventArgs) Handles cLimpiar.Click
        Me.frmCtrl.limpiaDatosPantalla(1)
    End Sub

    ''' <summary>
    ''' Called once per control with ByRef flags. Name and first surname report their problem
    ''' through eMensaje. Doctor and email raise an exception instead, which the Catch block turns
    ''' into a message box and a log entry; eValidar ends up False either way.
    ''' </summary>
    Private Sub mantenimientoPacientes_validarCampos(ByVal eControl As Control, ByRef eValidar As Boolean, ByRef eMensaje As String) Handles Me.validarCampos
        Try
            Select Case eControl.Name
                Case cNombre.Name
                    If cNombre.Text = "" Then
                        eValidar = False
                        eMensaje = "debe especificarse un nombre"
                    End If
                Case cApellido1.Name
                    If cApellido1.Text = "" Then
                        eValidar = False
                        eMensaje = "Debe especificarse al menos un apellido"
                    End If
                Case cDoctor.Name
                    If cDoctor.SelectedItem Is Nothing Then
                        eValidar = False
                        Throw New Exception("Es obligatorio especificar el doctor que receto la medicación")
                    End If
                Case cCorreoElectronico.Name
                    ' An empty email is accepted; only a non-empty one is checked for format.
                    If cCorreoElectronico.Text <> "" Then
                        Dim lValidator As New UTILITIES.Validator
                        If Not lValidator.ValidateEmail(cCorreoElectronico.Text) Then
                            eValidar = False
                            Throw New Exception("El formato del correo electrónico es incorrecto")
                        End If
                    End If
                Case Else
            End Select
        Catch ex As Exception
            eValidar = False
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "MANTENIMIENTOPACIENTES.VB", True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves only when frmCtrl.validacionGeneral passes. It copies every field into a pacienteCE
    ''' and passes it to actualiza. It then rechecks the free-version limit, because the patient
    ''' count may have changed, and clears the screen.
    ''' </summary>
    Private Sub cGrabar_Click(sender As System.Object, e As System.EventArgs) Handles cGrabar.Click
        Try

            If Me.frmCtrl.validacionGeneral() Then
                Dim lEntidad As New milaDex.Entidades.pacienteCE
                ' The entity carries mIdPaciente, which is zero when no patient has been loaded.
                lEntidad.id = mIdPaciente
                lEntidad.nombre = cNombre.Text
                lEntidad.apellido1 = cApellido1.Text
                lEntidad.apellido2 = cApellido2.Text
                lEntidad.direccion = cDireccion.Text
                lEntidad.Poblacion = cPoblacion.Text
                lEntidad.codigoPostal = cCodigoPostal.Text
                lEntidad.Provincia = cProvincia.Text
                lEntidad.dni = cDni.Text
                lEntidad.numIns = cNumSS.Text
                lEntidad.activo = cActivo.Checked
                ' SelectedValue returns TAB_ID because of the ValueMember set in the
                ' limpiarPantalla handler.
                lEntidad.doctor = cDoctor.SelectedValue
                lEntidad.agrupacion = cAgrupacion.SelectedValue
                lEntidad.notas = cNotas.Text
                lEntidad.email = cCorreoElectronico.Text
                lEntidad.telefono = cTelefono.Text
                mNegocio.actualiza(lEntidad)
                MsgBox("Se ha actualizado el paciente correctamente.")
                controlAppGratuita()
                Me.frmCtrl.limpiaDatosPantalla(1)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "MANTENIMIENTOPACIENTES.VB", True)
        End Try
    End Sub

    ''' <summary>
    ''' When True, the form limits how many patients can be saved; the value is read by
    ''' controlAppGratuita.
    ''' </summary>
    Public gratuita As Boolean

    Private Sub cMasMedicamento_Click(sender As System.Object, e As System.EventArgs) Handles cMasMedicamento.Click
        Try

            'validamos que este validada la transacción anterior
            Dim lControl As New posologiaDiaria
            ' No new schedule is added while any existing schedule control reports validado() as
            ' False.
            For Each lControlPosologia As Control In listaControles.Controls
                If TypeOf (lControlPosologia) Is posologiaDiaria Then

                    If Not CType(lControlPosologia, posologiaDiaria).validado() Then
                        MsgBox("Debe acabar de rellenar la posología en curso")
                        Exit Sub
                    End If

                End If
            Next

            ' The new control gets the current patient, the selected date and periodicity index 7
            ' before it is shown.
            lControl.idPaciente = mIdPaciente
            lControl.fechaInicial = cSeleccionFecha.SelectionStart
            lControl.cPeriodicidad.SelectedIndex = 7
            AddHandler lControl.bajaPosolojia, AddressOf bajaPosolojia
            listaControles.Controls.Add(lControl)
        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "MANTENIMIENTOPACIENTES.VB", True)
        End Try
    End Sub

    ''' <summary>
    ''' Public so it can be attached to each schedule control's bajaPosolojia event; it takes the
    ''' control out of the panel.
    ''' </summary>
    Public Sub bajaPosolojia(ByVal oControl As Control)
        listaControles.Controls.Remove(oControl)
    End Sub

    ''' <summary>
    ''' Saves each schedule control that passes validado() and shows one message per control. It
    ''' then rebinds the grid from the database, while the daily panel stays as it is.
    ''' </summary>
    Private Sub cGrabarPosologias_Click(sender As System.Object, e As System.EventArgs) Handles cGrabarPosologias.Click
        Try
            For Each lControlPosologia As Control In listaControles.Controls
                If TypeOf (lControlPosologia) Is posologiaDiaria Then

                    If CType(lControlPosologia, posologiaDiaria).validado() Then
                        If Not CType(lControlPosologia, posologiaDiaria).guardar() Then
                            MsgBox("Se ha producido un error al guardar los datos")
                        Else
                            MsgBox("Se ha guardado correctamente la posologia")
                        End If
                    Else
                        MsgBox("Faltan datos para guardar los datos")
                    End If

                End If
            Next

            oPosologia.AutoGenerateColumns = False
            oPosologia.DataSource = mPosolojia.listaPosologia(mIdPaciente).Tables(0)

        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "MANTENIMIENTOPACIENTES.VB", True)
        End Try
    End Sub

    Private Sub cBuscar_Click(sender As System.Object, e As System.EventArgs) Handles cBuscar.Click
        Try
            Dim lBuscador As New ARQUITECTURA.busqueda
            lBuscador.procedimiento = False
            ' Opens a search dialog over the PACIENTE table. It matches the typed text against
            ' name and both surnames, sorts by first surname and returns the ID column.
            lBuscador.iniciar(Me.mNegocio.objetoDatos, "SELECT PAC_NOMBRE AS NOMBRE, PAC_APELLIDO1 AS [PRIMER APELLIDO], PAC_APELLIDO2 AS [SEGUNDO APELLIDO], PAC_ID AS ID FROM PACIENTE WHERE PAC_NOMBRE LIKE '%@TEXTO%' OR PAC_APELLIDO1 LIKE '%@TEXTO%' OR PAC_APELLIDO2 LIKE '%@TEXTO%' ORDER BY PAC_APELLIDO1", "ID")
            lBuscador.ShowDialog()
            If lBuscador.valorEncontrado Then
                ' Assigning through the property loads the chosen patient and its schedules.
                Me.idPaciente = lBuscador.valorRetornado
                Me.frmCtrl.ActivaControlCambios()
            End If
            lBuscador.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "MANTENIMIENTOPACIENTES.VB", True)
        End Try
    End Sub

    ''' <summary>
    ''' Picking another date rebuilds the schedule panel for that date; errors are shown and logged.
    ''' </summary>
    Private Sub cSeleccionFecha_DateChanged(sender As System.Object, e As System.Windows.Forms.DateRangeEventArgs) Handles cSeleccionFecha.DateChanged
        Try
            cargaPosolojias()
        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "MANTENIMIENTOPACIENTES.VB", True)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when a patient is loaded and the user confirms. The patient's schedules are
    ''' deleted before the patient itself. The screen is then cleared and the patient limit is
    ''' checked again.
    ''' </summary>
    Private Sub cBorrar_Click(sender As System.Object, e As System.EventArgs) Handles cBorrar.Click
        Dim lEntidad As New pacienteCE
        Try
            If Not Me.idPaciente = 0 Then
                lEntidad.id = Me.idPaciente
                Dim lAlerta As MsgBoxResult = MsgBox("¿Está seguro que quiere borrar el paciente?. Esta acción eliminará también todas sus posologias.", MsgBoxStyle.OkCancel)
                If lAlerta = MsgBoxResult.Ok Then
                    Me.mPosolojia.deletePorPaciente(Me.idPaciente)
                    Me.mNegocio.delete(lEntidad)
                    MsgBox("Se ha borrado el paciente correctamente.")
                    Me.frmCtrl.limpiaDatosPantalla(1)
                    controlAppGratuita()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "MANTENIMIENTOPACIENTES.VB", True)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the name and both surname boxes, so the header label follows any change. For
    ''' example, "Ana" with empty surnames gives "Ana" followed by two spaces.
    ''' </summary>
    Private Sub cNombre_TextChanged(sender As System.Object, e As System.EventArgs) Handles cNombre.TextChanged, cApellido1.TextChanged, cApellido2.TextChanged
        Me.oNombrePaciente.Text = cNombre.Text & " " & cApellido1.Text & " " & cApellido2.Text
    End Sub

End Class
