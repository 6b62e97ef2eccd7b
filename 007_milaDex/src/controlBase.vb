' A base control that creates a frmCtrlVnet on load and re-raises its three events as its own, so
' containers subscribe here rather than to frmCtrl.
Imports ARQUITECTURA

Public Class controlBase

    ''' <summary>
    ''' Assigned only in the Load handler, so the MouseEnter and relay handlers depend on Load
    ''' having run first.
    ''' </summary>
    Public WithEvents frmCtrl As frmCtrlVnet

    Public oNegocio As claseBase

    Public Event limpiarPantalla(ByVal origen As Integer)
    Public Event informarBarraMensaje(ByVal eTexto As String)
    Public Event validarCampos(ByVal eControl As Control, ByRef eValidar As Boolean, ByRef eMensaje As String)

    Private Sub controlBase_Load(sender As System.Object, _
                                 e As System.EventArgs) Handles MyBase.Load

        frmCtrl = New frmCtrlVnet()

        frmCtrl.inicio()

    End Sub

    Private Sub controlBase_MouseEnter(sender As Object, e As System.EventArgs) _
        Handles MyBase.MouseEnter

        ' Sends an empty text to frmCtrl whenever the pointer enters this control.
        frmCtrl.informaTexto("")
    End Sub

    Private Sub frmCtrl_informarBarraMensaje(ByVal eTexto As String) _
        Handles frmCtrl.informarBarraMensaje

        RaiseEvent informarBarraMensaje(eTexto)

    End Sub


    Private Sub frmCtrl_limpiarPantalla(ByVal origen As Integer) _
        Handles frmCtrl.limpiarPantalla

        RaiseEvent limpiarPantalla(origen)
    End Sub

    Private Sub frmCtrl_validaCampo(ByVal eCampo As Control, _
                                    ByRef eValidado As Boolean, _
                                    ByRef eMensaje As String) _
        Handles frmCtrl.validaCampo

        ' Arguments stay ByRef, so whatever a subscriber sets in eValidado and eMensaje flows back
        ' to frmCtrl.
        RaiseEvent validarCampos(eCampo, eValidado, eMensaje)
    End Sub
End Class
