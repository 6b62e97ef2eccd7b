' Dialog that registers a license in one of two ways. Offline, the typed code goes straight to
' Decrypt.validarLicencia. Online, the disk serial and a name go to the web service, and the
' numeroServidor it returns is then checked locally by the same validarLicencia. The caller must
' set app, niveles and titulo before showing the form. Only on success does it close with
' DialogResult.OK and the accepted code in serial. The radio buttons enable the text box for the
' chosen mode.
Imports talmetix.client

Public Class registro

    ''' <summary>
    ''' Level names indexed by a numeric reply from validarLicencia, so a reply of "2" shows
    ''' niveles(2); the caller fills this array.
    ''' </summary>
    Public niveles() As String
    ''' <summary>
    ''' Passed with each code to validarLicencia, so the same code can be checked against different
    ''' applications.
    ''' </summary>
    Public app As String
    Public titulo As String
    ''' <summary>
    ''' Assigned only on a successful validation, so the caller should read it after ShowDialog
    ''' returns OK.
    ''' </summary>
    Public serial As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim artD As New Decrypt
        Dim respuesta As String = ""
        Dim numeroServidor As String
        Dim ss As New talmetix.licencia.Talmetix_licence
        Dim lev As String
        Dim hd As HardDisk

        If rNoConexion.Checked Then
            If tCodigoLicencia.Text <> "" Then

                ' A reply of "-0" means rejection; any other reply counts as success, and a
                ' numeric one also picks the level name.
                respuesta = artD.validarLicencia(app, tCodigoLicencia.Text)
                numeroServidor = tCodigoLicencia.Text

                If respuesta = "-0" Then
                    MsgBox("Código de validación no válido")
                Else
                    ' When the reply is not numeric, lev stays Nothing and the success message
                    ' ends with no level text.
                    If IsNumeric(respuesta) Then lev = " Su licencia es la " + niveles(CInt(respuesta))
                    MsgBox("Se ha validado la licencia correctamente." + lev)
                    ' DialogResult and serial are set before Close so the caller of ShowDialog
                    ' sees both once the dialog returns.
                    Me.DialogResult = DialogResult.OK
                    serial = numeroServidor
                    Me.Close()
                End If
            Else
                MsgBox("Introduzca un código de licencia")
            End If
        Else
            'Existe conecxión
            If tNombre.Text <> "" Then
                hd = New HardDisk

                Try
                    ' Distributor id is always 0 here; the serial the server returns goes through
                    ' the same local check as an offline code.
                    numeroServidor = ss.validacion(hd.SerialHD(), tNombre.Text, 0).numeroServidor
                    respuesta = artD.validarLicencia(app, numeroServidor)

                    If respuesta = "-0" Then
                        MsgBox("Código de validación no válido")
                    Else
                        If IsNumeric(respuesta) Then lev = " Su licencia es la " + niveles(CInt(respuesta))
                        MsgBox("Se ha validado la licencia correctamente." + lev)
                        Me.DialogResult = DialogResult.OK
                        serial = numeroServidor
                        Me.Close()
                    End If

                Catch w As Net.WebException
                    MsgBox("Revise su conexión a internet. Si sigue con los problemas, pruebe la opción 'No tengo conexión a Internet'")
                End Try

            Else
                MsgBox("Introduzca un nombre para el registro online")
            End If
        End If
       
     
    End Sub

    ''' <summary>
    ''' Leaves serial untouched, so a cancelled dialog keeps whatever value it had before.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()


    End Sub

    Private Sub registro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim hd As New HardDisk
        ' Appended to the label's designer text, so the user sees the same disk identifier that
        ' the online path sends.
        hdText.Text += hd.SerialHD()

        Me.Text = titulo
    End Sub

    ''' <summary>
    ''' Only the text box of the selected mode can be edited; rConexion_CheckedChanged mirrors this
    ''' for the name box.
    ''' </summary>
    Private Sub rNoConexion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rNoConexion.CheckedChanged
        If rNoConexion.Checked Then
            tCodigoLicencia.Enabled = True
        Else
            tCodigoLicencia.Enabled = False
        End If
    End Sub

    Private Sub rConexion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rConexion.CheckedChanged
        If rConexion.Checked Then
            tNombre.Enabled = True
        Else
            tNombre.Enabled = False
        End If
    End Sub
End Class
