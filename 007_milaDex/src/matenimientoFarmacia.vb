Option Explicit On
Public Class matenimientoFarmacia
    Inherits controlBase
    Dim mNegocio As New milaDex.negocio.farmaciaCN
    ''' <summary>
    ''' Set from the TAB_ID of the name row while loading; it stays 0 if no such row exists, and it
    ''' is what tells the update which record to write.
    ''' </summary>
    Private mIdFarmacia As Integer

#Region "Carga de control"
    Private Sub matenimientoFarmacia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers each input and button with the form controller, along with the help text it
        ' shows for that control.
        With frmCtrl
            .anyadeControl(cNombre, "Nombre de la farmacia")
            .anyadeControl(cDireccion, "Dirección de la farmacia (calle número y piso)")
            .anyadeControl(cTelefono, "Telefono de contacto de la farmacia")
            .anyadeControl(cGrabar, "Grabar los datos de la farmacia")
            .anyadeControl(cLimpiar, "Limpiar los datos y preparar para introducir nuevos datos de la farmacia")
        End With

        ' The load is given an empty entity, and each returned row is matched by TAB_COD_AUX: "0"
        ' is the name, "1" the phone and "2" the address; rows with any other code are ignored.
        Dim dsFarmacia As DataSet = mNegocio.load(New milaDex.Entidades.FarmaciaCE)
        For Each dr As DataRow In dsFarmacia.Tables(0).Rows
            Select Case dr.Item("TAB_COD_AUX")
                Case "0"
                    cNombre.Text = dr.Item("TAB_DESCRIPCION")
                    mIdFarmacia = dr.Item("TAB_ID")
                Case "1"
                    cTelefono.Text = dr.Item("TAB_DESCRIPCION")
                Case "2"
                    cDireccion.Text = dr.Item("TAB_DESCRIPCION")
            End Select
        Next
        ' The stored values just loaded are no unsaved changes.
        frmCtrl.ActivaControlCambios()
    End Sub
#End Region

#Region "Control campos"
    Private Sub mantenimientoFarmacia_validarCampos(ByVal eControl As System.Windows.Forms.Control, _
                                                    ByRef eValidar As Boolean, _
                                                    ByRef eMensaje As String) Handles Me.validarCampos
        ' Only ever sets eValidar to False, never to True, so a field passes by leaving the
        ' caller's value as it was.
        Try
            Select Case eControl.Name
                Case cNombre.Name
                    If cNombre.Text = "" Then
                        eValidar = False
                        eMensaje = "Debe especificarse un nombre"
                    End If
                Case cDireccion.Name
                    If cDireccion.Text = "" Then
                        eValidar = False
                        eMensaje = "Debe especificarse la dirección"
                    End If

                Case cTelefono.Name
                    If cTelefono.Text = "" Then
                        eValidar = False
                        ' Unlike the name and address, an empty phone goes through the Catch
                        ' block, which shows a message box and logs the error instead of handing
                        ' back eMensaje.
                        Throw New Exception("Debe especificarse el telefono")
                    End If
            End Select
        Catch ex As Exception
            eValidar = False
            MsgBox(ex.Message)
            general.errores.envioLog.envioEx(ex, "MANTENIMIENTOFARMACIA.VB", True)
        End Try
    End Sub
#End Region

#Region "Grabar "
    Private Sub cGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cGrabar.Click
        ' Nothing is saved unless every registered field passes validation.
        If frmCtrl.validacionGeneral Then
            Dim eFarmacia As New milaDex.Entidades.FarmaciaCE
            ' Reuses the id read at load, so the save updates the loaded record rather than adding
            ' a new one.
            eFarmacia.id = mIdFarmacia
            eFarmacia.nombre = cNombre.Text
            eFarmacia.direccion = cDireccion.Text
            eFarmacia.telefono = cTelefono.Text
            mNegocio.actualiza(eFarmacia)
            MsgBox("Se han grabado correctamente los datos de farmacia")
            ' The saved values are no unsaved changes.
            frmCtrl.ActivaControlCambios()
        End If
    End Sub
#End Region


#Region "limpiar"
    Private Sub cLimpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cLimpiar.Click
        ' Clears only the fields on screen; mIdFarmacia keeps its value, so a later save still
        ' targets the same record.
        frmCtrl.limpiaDatosPantalla(1)
    End Sub
#End Region
End Class
