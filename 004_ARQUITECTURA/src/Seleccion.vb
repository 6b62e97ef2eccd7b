''' <summary>
''' Lets the user pick one row: iniciar binds the first table of the DataSet to the list and sets
''' the caption, and a double-click records the chosen value and closes the form.
''' </summary>
Public Class Seleccion

    Private mDS As DataSet
    ''' <summary>
    ''' Stays -1 if the form is closed by cancel or otherwise without a double-click, so callers can
    ''' tell no choice was made.
    ''' </summary>
    Public valorSeleccionado As Integer = -1

    Public Sub iniciar(ByVal eDs As DataSet, ByVal eCampoDisplay As String, ByVal eCampoValor As String, ByVal eTexto As String)
        Try
            Me.Text = eTexto

            mDS = eDs
            listaSeleccion.DisplayMember = eCampoDisplay
            listaSeleccion.ValueMember = eCampoValor
            listaSeleccion.DataSource = eDs.Tables(0)
        Catch Err As Exception
            Throw Err
        End Try
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub listaSeleccion_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles listaSeleccion.DoubleClick
        valorSeleccionado = CInt(listaSeleccion.SelectedValue)
        Me.Close()

    End Sub
End Class
