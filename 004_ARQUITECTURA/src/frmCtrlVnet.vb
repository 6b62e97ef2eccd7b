''' <summary>
''' Controlador de pantalla: guarda los controles de entrada de una pantalla con su texto de ayuda,
''' informa la barra de mensajes, limpia y valida los controles y anota si hay cambios sin grabar.
''' </summary>
Public Class frmCtrlVnet
    Inherits System.ComponentModel.Component

    Public Event informarBarraMensaje(ByVal eTexto As String)
    Public Event limpiarPantalla(ByVal origen As Integer)
    Public Event validaCampo(ByVal eCampo As Control, ByRef eValidado As Boolean, ByRef eMensaje As String)

    Public Property hayCambios As Boolean

    Private controles As New List(Of Control)
    Private ayudas As New Dictionary(Of Control, String)

    Public Sub anyadeControl(ByVal eControl As Control, ByVal eTextoAyuda As String)
        controles.Add(eControl)
        ayudas(eControl) = eTextoAyuda
        AddHandler eControl.MouseEnter, AddressOf entraControl
        AddHandler eControl.Enter, AddressOf entraControl
        If TypeOf eControl Is CheckBox Then
            AddHandler CType(eControl, CheckBox).CheckedChanged, AddressOf cambiaControl
        ElseIf TypeOf eControl Is ComboBox Then
            AddHandler CType(eControl, ComboBox).SelectedIndexChanged, AddressOf cambiaControl
        ElseIf TypeOf eControl Is DateTimePicker Then
            AddHandler CType(eControl, DateTimePicker).ValueChanged, AddressOf cambiaControl
        Else
            AddHandler eControl.TextChanged, AddressOf cambiaControl
        End If
    End Sub

    Private Sub entraControl(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent informarBarraMensaje(ayudas(CType(sender, Control)))
    End Sub

    Private Sub cambiaControl(ByVal sender As Object, ByVal e As EventArgs)
        hayCambios = True
    End Sub

    Public Sub informaTexto(ByVal eTexto As String)
        RaiseEvent informarBarraMensaje(eTexto)
    End Sub

    Public Sub inicio()
        RaiseEvent limpiarPantalla(0)
        hayCambios = False
    End Sub

    Public Sub limpiaDatosPantalla(ByVal origen As Integer)
        For Each c As Control In controles
            If TypeOf c Is TextBoxBase Then
                c.Text = ""
            ElseIf TypeOf c Is ComboBox Then
                CType(c, ComboBox).SelectedIndex = -1
            ElseIf TypeOf c Is CheckBox Then
                CType(c, CheckBox).Checked = False
            End If
        Next
        RaiseEvent limpiarPantalla(origen)
        hayCambios = False
    End Sub

    ''' <summary>
    ''' Pide validar cada control en el orden en que se añadió; en el primero que no valida muestra su
    ''' mensaje, si lo hay, le pone el foco y devuelve False.
    ''' </summary>
    Public Function validacionGeneral() As Boolean
        For Each c As Control In controles
            Dim validado As Boolean = True
            Dim mensaje As String = ""
            RaiseEvent validaCampo(c, validado, mensaje)
            If Not validado Then
                If mensaje <> "" Then MsgBox(mensaje)
                c.Focus()
                Return False
            End If
        Next
        Return True
    End Function

    Public Sub ActivaControlCambios()
        hayCambios = False
    End Sub
End Class
