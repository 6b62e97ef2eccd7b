''' <summary>
''' Provides a Windows Forms screen for searching, editing, saving and deleting medicine records on
''' top of the shared controlBase. The id field is the screen's current record: setting
''' idMedicamento toggles the delete and save buttons and fills the inputs from oNegocio. Load
''' registers each input with frmCtrl and creates oNegocio, which every later handler relies on.
''' Search sets the id, save validates through frmCtrl and writes, delete removes posologies before
''' the medicine, and both save and delete then clear the screen.
''' </summary>
Public Class matenimientoMedicamentos
    Inherits milaDex.controlBase

    ''' <summary>
    ''' Backing value for idMedicamento and the key read by save and delete; assigning it directly
    ''' skips the button toggling and the field loading.
    ''' </summary>
    Public id As Integer

    Public Property idMedicamento() As Integer
        Get
            Return id
        End Get
        Set(ByVal Value As Integer)
            id = Value
            ' An id of 0 means no record is loaded, so delete and save stay disabled.
            If id = 0 Then
                cBorrar.Enabled = False
                cGrabar.Enabled = False
            Else
                cBorrar.Enabled = True
                cGrabar.Enabled = True

                ' Loads by id and reads the first row of the first table; an id with no row makes
                ' Rows(0) throw here, and the exception reaches the caller because this setter has
                ' no Try.
                Dim eRegistros As DataSet
                Dim oEntidad As New milaDex.Entidades.medicamentosCE()
                oEntidad.id = id
                eRegistros = oNegocio.load(oEntidad)

                With eRegistros.Tables(0).Rows(0)
                    cDescripcion.Text = eRegistros.Tables(0).Rows(0)("MED_DESCRIPCION")
                    cComposicion.Text = eRegistros.Tables(0).Rows(0)("MED_COMPOSICION")
                    cApariencia.Text = eRegistros.Tables(0).Rows(0)("MED_APARIENCIA")
                    cForma.SelectedValue = eRegistros.Tables(0).Rows(0)("MED_FORMA")
                    cColor.SelectedValue = eRegistros.Tables(0).Rows(0)("MED_COLOR")
                    cCodigoAux.Text = eRegistros.Tables(0).Rows(0)("MED_COD_AUX")
                End With
            End If
        End Set
    End Property


    Private Sub matenimientoMedicamentos_limpiarPantalla(ByVal origen As Integer) Handles Me.limpiarPantalla
        Try
            ' The combo lists are filled only when origen is 0; any other origen leaves the
            ' current lists and their bound tables in place.
            If origen = 0 Then
                Dim oNegocioTablasAux As New milaDex.negocio.tablasAuxiliaresCN()
                Dim oEntidadTablasAux As New milaDex.Entidades.tablasAuxiliaresCE()
                ' DisplayMember and ValueMember are set before DataSource so the combo shows
                ' TAB_DESCRIPCION and returns TAB_ID as SelectedValue, the value save later
                ' converts with CInt.
                cColor.DisplayMember = "TAB_DESCRIPCION"
                cColor.ValueMember = "TAB_ID"
                ' The same auxiliary entity is reused, changing only tipo between queries: type 5
                ' fills the color list and type 4 the form list.
                oEntidadTablasAux.tipo = 5
                cColor.DataSource = oNegocioTablasAux.lista(oEntidadTablasAux).Tables(0)

                cForma.DisplayMember = "TAB_DESCRIPCION"
                cForma.ValueMember = "TAB_ID"
                oEntidadTablasAux.tipo = 4
                cForma.DataSource = oNegocioTablasAux.lista(oEntidadTablasAux).Tables(0)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "MANTENIMIENTOMEDICAMENTOS.VB", True)
        End Try
    End Sub

    Private Sub matenimientoMedicamentos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmCtrl.anyadeControl(Me.cDescripcion, "Denominación del medicamento")
        frmCtrl.anyadeControl(Me.cComposicion, "Composición del medicamento")
        frmCtrl.anyadeControl(Me.cApariencia, "Apariencia que tiene el medicamento")
        frmCtrl.anyadeControl(Me.cForma, "Forma")
        frmCtrl.anyadeControl(Me.cColor, "Color")
        frmCtrl.anyadeControl(Me.cCodigoAux, "Código identificativo")
        frmCtrl.anyadeControl(Me.cBorrar, "Elimina el medicamento seleccionado, asi como las posologias asociadas")
        frmCtrl.anyadeControl(Me.cGrabar, "Grabar el medicamento")
        frmCtrl.anyadeControl(Me.cLimpiar, "Limpiar los datos y preparar para añadir un nuevo medicamento")
        frmCtrl.anyadeControl(Me.cBuscar, "Buscar un medicamento")
        ' oNegocio is created only here, so search, save and delete depend on Load having run
        ' first.
        oNegocio = New milaDex.negocio.medicamentosCN()
    End Sub

    Private Sub cLimpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cLimpiar.Click
        Me.frmCtrl.limpiaDatosPantalla(1)
    End Sub

    ''' <summary>
    ''' Checks one control per call: only description and appearance are required, and eValidar is
    ''' left as the caller passed it for every other control.
    ''' </summary>
    Private Sub matenimientoMedicamentos_validarCampos(eControl As System.Windows.Forms.Control, ByRef eValidar As Boolean, ByRef eMensaje As String) Handles MyBase.validarCampos
        Try
            ' ----------------------------------------
            ' Validaciones sobre los campos
            ' ----------------------------------------
            Select Case eControl.Name
                Case cDescripcion.Name
                    If cDescripcion.Text = "" Then
                        eValidar = False
                        eMensaje = "La descripción es obligatoria"
                    End If
                Case cApariencia.Name
                    If cApariencia.Text = "" Then
                        eValidar = False
                        eMensaje = "La apariencia es obligatoria"
                    End If
            End Select
        Catch ex As Exception
            ' Any error during validation counts as a failed check, so the save does not go ahead.
            eValidar = False
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "MANTENIMIENTOMEDICAMENTOS.VB", True)
        End Try
    End Sub

    Private Sub cBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBuscar.Click
        Try
            Dim eBuscar As New ARQUITECTURA.busqueda()

            eBuscar.procedimiento = False
            ' The search dialog receives the query text with the @TEXTO placeholder inside the
            ' LIKE pattern, and "ID" names the column whose value is handed back as
            ' valorRetornado.
            eBuscar.iniciar(oNegocio.objetoDatos, _
                            "SELECT " + _
                            "MED_DESCRIPCION AS DESCRIPCION, " + _
                            "MED_ID AS ID FROM MEDICAMENTOS WHERE MED_DESCRIPCION LIKE '%@TEXTO%' ORDER BY MED_DESCRIPCION", _
                            "ID")
            eBuscar.ShowDialog()
            If eBuscar.valorEncontrado Then
                ' Going through the property, not the field, enables the buttons and fills the
                ' inputs from the chosen record.
                idMedicamento = CInt(eBuscar.valorRetornado)
                ' The loaded values are no unsaved changes.
                Me.frmCtrl.ActivaControlCambios()
            End If
            eBuscar.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "MANTENIMIENTOMEDICAMENTOS.VB", True)
        End Try
    End Sub

    Private Sub cGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cGrabar.Click
        Try
            If Me.frmCtrl.validacionGeneral Then
                Dim oEntidad As New milaDex.Entidades.medicamentosCE()
                oEntidad.id = id
                oEntidad.descripcion = cDescripcion.Text
                oEntidad.composicion = cComposicion.Text
                oEntidad.apariencia = cApariencia.Text
                ' CInt of an empty SelectedValue gives 0, so a combo with nothing selected is
                ' saved as 0.
                oEntidad.forma = CInt(cForma.SelectedValue)
                oEntidad.color = CInt(cColor.SelectedValue)
                oEntidad.codigoAuxiliar = cCodigoAux.Text
                ' The entity carries the current id, so the same call handles a record loaded by
                ' search and one started from a cleared screen with id 0.
                oNegocio.actualiza(oEntidad)
                MsgBox("El medicamento se ha creado correctamente")
                Me.frmCtrl.limpiaDatosPantalla(1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "MANTENIMIENTOMEDICAMENTOS.VB", True)
        End Try
    End Sub

    Private Sub cBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBorrar.Click

        Dim oEntidad As New milaDex.Entidades.medicamentosCE()
        Dim oPosologiaNegocio As New milaDex.negocio.posologiaCN()

        Try
            ' With no record loaded the click does nothing, and choosing Cancel in the prompt also
            ' leaves everything unchanged.
            If id <> 0 Then
                Dim eResul As MsgBoxResult
                oEntidad.id = id


                eResul = MsgBox("¿Está seguro que quiere borrar el medicamento? Esta acción eliminará también todas sus posologias ya creadas.", MsgBoxStyle.OkCancel)
                If eResul = MsgBoxResult.Ok Then
                    ' Posologies for this medicine are removed before the medicine itself; if
                    ' either call throws, the Catch reports it and the screen is not cleared.
                    oPosologiaNegocio.deletePorMedicamento(oEntidad.id)
                    oNegocio.delete(oEntidad)

                    MsgBox("Se ha borrado el medicamento correctamente.")
                    Me.frmCtrl.limpiaDatosPantalla(1)
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "MANTENIMIENTOMEDICAMENTOS.VB", True)
        End Try
    End Sub


End Class
