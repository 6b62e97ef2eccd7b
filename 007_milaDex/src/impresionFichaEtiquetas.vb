Imports general.utilidades

''' <summary>
''' Preparation sheet of one SPD: the week's doses day by day and the medicines given out of the
''' pack. impresionEtiquetas shows one per printed label.
''' </summary>
Public Class impresionFichaEtiquetas
  Public idEtiqueta As Integer
  Dim datos As spd = New spd
  Dim prnFuente As Font = New Font("Courier New", 8)
  Dim prnFuenteTitulo As Font = New Font("Courier New", 8, FontStyle.Bold)
  Const COL_DIA As Integer = 4
  Const COL_TOMA As Integer = 22

  Private Sub impresionFichaEtiquetas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    Try
      datos.cargaId(idEtiqueta)
      oLblPaciente.Text = "Paciente : " & datos.detalles(0).paciente
      oLblSpd.Text = "NRO.SPD : " & Format(datos.detalles(0).nSpd, "0000000000")
      oGrdLineas.DataSource = New DataView(datos.LINEAS, "", "ORDEN, LINEA", DataViewRowState.CurrentRows)
      oGrdMedicamentos.DataSource = datos.medicamentos
    Catch ex As Exception
      MsgBox(ex.Message)
      Call general.errores.envioLog.envioEx(ex, "impresionFichaEtiquetas.VB", True)
    End Try
  End Sub

  Private Sub oBtnImprimir_Click(sender As System.Object, e As System.EventArgs) Handles oBtnImprimir.Click
    Try
      Dim dlgImpresion As PrintDialog = New PrintDialog()
      If dlgImpresion.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
        Exit Sub
      End If
      ficha.DefaultPageSettings.PrinterSettings = dlgImpresion.PrinterSettings
      ficha.Print()
    Catch ex As Exception
      Call general.errores.envioLog.envioEx(ex, "", True)
      MsgBox(ex.Message)
    End Try
  End Sub

  Private Function toma(fila As DataRow, medicamento As String, cantidad As String) As String
    If fila.IsNull(medicamento) Then Return cadena.rpad("", COL_TOMA)
    Return cadena.rpad(fila(cantidad).ToString() & " " & fila(medicamento).ToString(), COL_TOMA)
  End Function

  Private Sub ficha_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles ficha.PrintPage
    ' Mono's DrawString takes page units (hundredths of an inch) as points: scaled as on Windows.
    If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.ScaleTransform(0.72F, 0.72F)
    Dim x As Single = e.MarginBounds.Left
    Dim y As Single = e.MarginBounds.Top
    Dim interlinea As Single = prnFuente.GetHeight(e.Graphics)
    e.Graphics.DrawString(oLblPaciente.Text & "   " & oLblSpd.Text, prnFuenteTitulo, Brushes.Black, x, y)
    y += interlinea * 2
    e.Graphics.DrawString(cadena.rpad("Día", COL_DIA) & cadena.rpad("Mañana", COL_TOMA) & cadena.rpad("Mediodía", COL_TOMA) & cadena.rpad("Tarde", COL_TOMA) & "Noche", prnFuenteTitulo, Brushes.Black, x, y)
    y += interlinea
    For Each fila As DataRow In datos.LINEAS.Select("", "ORDEN, LINEA")
      e.Graphics.DrawString(cadena.rpad(fila("DIA").ToString(), COL_DIA) & toma(fila, "MANYANAM", "MANYANAC") & toma(fila, "MEDIODIAM", "MEDIODIAC") & toma(fila, "TARDEM", "TARDEC") & toma(fila, "NOCHEM", "NOCHEC"), prnFuente, Brushes.Black, x, y)
      y += interlinea
    Next
    If datos.medicamentos.Rows.Count > 0 Then
      y += interlinea
      e.Graphics.DrawString(" * Fuera del SPD : ", prnFuenteTitulo, Brushes.Black, x, y)
      y += interlinea
      For Each fila As spd.medicamentosRow In datos.medicamentos.Rows
        e.Graphics.DrawString(" -" & cadena.rpad(fila.Descripcion, 45) & fila.cantidad.ToString(), prnFuente, Brushes.Black, x, y)
        y += interlinea
      Next
    End If
  End Sub
End Class
