' Searches for patients with a dosage schedule and prints their dose labels, four label slots to a
' sheet. The search fills the grid, and printing then uses that grid as a queue. Each PrintPage
' call takes patients from the grid one at a time, gets a label number for each, and draws a
' header followed by dosage rows, moving down the slots. The current patient, slot and vertical
' position are kept in fields so that a patient split across pages carries on from where it
' stopped. Once printing ends, one ficha form can be opened for each label number collected.
Imports general.utilidades
Imports milaDex.negocio

Public Class impresionEtiquetas
  Dim objPaciente As pacientesCN = New pacientesCN
  ''' <summary>
  ''' Patient being printed. Zero means the next page or slot must take a new patient from the grid.
  ''' </summary>
  Dim prnPaciente As Integer = 0
  Dim prnNPaciente As pacientesCN = New pacientesCN
  Dim prnNTablasAux As tablasAuxiliaresCN = New tablasAuxiliaresCN
  Dim prnNPosolojia As posologiaCN = New posologiaCN
  Dim prnNEtiqueta As etiquetasCN = New etiquetasCN
  Dim prnDsPaciente As Data.DataSet
  ''' <summary>
  ''' Dosage rows of the current patient that are still pending. Rows are removed as they are
  ''' printed, so whatever is left carries over to the next page.
  ''' </summary>
  Dim prnDsPosolojia As posolojia
  ''' <summary>
  ''' Label numbers collected while printing, used afterwards to open one ficha form each.
  ''' </summary>
  Dim prmListaEtiquetas As List(Of Integer) = New List(Of Integer)
  Dim prnFarmacia As Entidades.FarmaciaCE = New Entidades.FarmaciaCE
  ''' <summary>
  ''' Slot on the sheet, from 1 to MAX_ETIQUETA. A value above MAX_ETIQUETA means the page is full.
  ''' </summary>
  Dim prnPuntEtiqueta As Integer = 1
  ''' <summary>
  ''' Vertical position of the next line to draw.
  ''' </summary>
  Dim prnPosicionInicial As Integer = 0
  Dim prnFuente As Font = New Font("Courier New", 8)
  Dim prnFuenteTitulo As Font = New Font("Courier New", 8, FontStyle.Bold)
  ''' <summary>
  ''' Slot n starts at PRIMERA + LONGITUDETIQUETA * (n - 1), so the four slots start at 102, 337,
  ''' 572 and 807. The column widths are counts of padded characters.
  ''' </summary>
  Const POSICIONX As Integer = 129
  Const INTERLINEA As Integer = 10
  Const MAX_ETIQUETA As Integer = 4
  Const LONGITUDETIQUETA As Integer = 235
  Const PRIMERA As Integer = 102
  Const COL_DESCRIPCION As Integer = 45
  Const COL_DOSIS As Integer = 6
  ''' <summary>
  ''' Each checkbox enables its combo, and the search uses a combo's value only while its checkbox
  ''' is checked.
  ''' </summary>
  Private Sub oChkPaciente_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles oChkPaciente.CheckedChanged
    Try
      oCboPaciente.Enabled = oChkPaciente.Checked
    Catch ex As Exception
      MsgBox(ex.Message)
      Call general.errores.envioLog.envioEx(ex, "impresionEtiquetas.VB", True)
    End Try
  End Sub

  Private Sub oChkDoctor_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles oChkDoctor.CheckedChanged
    Try
      oCboDoctor.Enabled = oChkDoctor.Checked
    Catch ex As Exception
      MsgBox(ex.Message)
      Call general.errores.envioLog.envioEx(ex, "impresionEtiquetas.VB", True)
    End Try
  End Sub

  Private Sub oChkAgrupacion_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles oChkAgrupacion.CheckedChanged
    Try
      oCboAgrupacion.Enabled = oChkAgrupacion.Checked
    Catch ex As Exception
      MsgBox(ex.Message)
      Call general.errores.envioLog.envioEx(ex, "impresionEtiquetas.VB", True)
    End Try
  End Sub

  Private Sub impresionEtiquetas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    Try
      oCboPaciente.DisplayMember = "NOMBRE_COMPLETO"
      oCboPaciente.ValueMember = "PAC_ID"
      oCboPaciente.DataSource = objPaciente.lista(Nothing).Tables(0)


      ' The same filter object is reused: tipo 1 feeds the doctor combo and tipo 2 the grouping
      ' combo. Each list is loaded before tipo changes.
      Dim objTablasAux As Entidades.tablasAuxiliaresCE = New Entidades.tablasAuxiliaresCE
      Dim nTablasAux As tablasAuxiliaresCN = New tablasAuxiliaresCN
      objTablasAux.tipo = 1

      oCboDoctor.DisplayMember = "TAB_DESCRIPCION"
      oCboDoctor.ValueMember = "TAB_ID"
      oCboDoctor.DataSource = nTablasAux.lista(objTablasAux).Tables(0)

      objTablasAux.tipo = 2

      oCboAgrupacion.DisplayMember = "TAB_DESCRIPCION"
      oCboAgrupacion.ValueMember = "TAB_ID"
      oCboAgrupacion.DataSource = nTablasAux.lista(objTablasAux).Tables(0)

      frmCtrl.anyadeControl(oCboAgrupacion, "Agrupación de la que quiere listarse etiquetas")
      frmCtrl.anyadeControl(oCboDoctor, "Doctor del que se quiere listar las etiquetas")
      frmCtrl.anyadeControl(oCboPaciente, "Paciente sobre el que se quiere listar las etiquetas")
      frmCtrl.anyadeControl(oChkAgrupacion, "Selección de etiquetas por agrupación")
      frmCtrl.anyadeControl(oChkDoctor, "Selección de etiquetas por doctor")
      frmCtrl.anyadeControl(oChkPaciente, "Selección de etiquetas de un paciente")
      frmCtrl.anyadeControl(oDteFecha, "Fecha inicial de generación de la etiqueta")
      frmCtrl.anyadeControl(oGrdLista, "Lista de etiquetas generables")
      frmCtrl.anyadeControl(oBtnBuscar, "Buscar etiquetas generables")

    Catch ex As Exception
      MsgBox(ex.Message)
      Call general.errores.envioLog.envioEx(ex, "impresionEtiquetas.VB", True)
    End Try
  End Sub

  Private Sub oBtnBuscar_Click(sender As System.Object, e As System.EventArgs) Handles oBtnBuscar.Click
    Try
      ' Only the columns defined in the designer are shown.
      oGrdLista.AutoGenerateColumns = False
      ' These locals hide the field prnPaciente, so running a search does not change the print
      ' state. Zero means no filter on that criterion.
      Dim prnPaciente As Integer = 0
      Dim prnDoctor As Integer = 0
      Dim prnAgrupacion As Integer = 0

      If oChkPaciente.Checked Then prnPaciente = oCboPaciente.SelectedValue
      If oChkDoctor.Checked Then prnDoctor = oCboDoctor.SelectedValue
      If oChkAgrupacion.Checked Then prnAgrupacion = oCboAgrupacion.SelectedValue

      ' The table bound here also serves as the print queue, which obtienePacienteLista empties
      ' row by row.
      oGrdLista.DataSource = objPaciente.listaConPosologia(prnPaciente, prnDoctor, prnAgrupacion, oDteFecha.Value).Tables(0)
      If oGrdLista.Rows.Count = 0 Then
        MsgBox("No hay etiquetas para imprimir con estos criterios de selección")
      End If


    Catch ex As Exception
      MsgBox(ex.Message)
      Call general.errores.envioLog.envioEx(ex, "impresionEtiquetas.VB", True)
    End Try
  End Sub

  Private Sub etiquetas_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles etiquetas.PrintPage
    Try
      ' Mono's DrawString takes page units (hundredths of an inch) as points: scaled as on Windows.
      ' Mono hands each page the previous page's transform, so the scale is set from the identity.
      If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.ResetTransform() : e.Graphics.ScaleTransform(0.72F, 0.72F)
      ' The first page starts at the slot chosen in etiquetaInicial (set before printing; the
      ' designer limits it to 1 to 4). Every later page is a fresh sheet and starts at slot 1.
      ' Writing starts at the top of that slot.
      If prnPuntEtiqueta > MAX_ETIQUETA Then prnPuntEtiqueta = 1
      ' Puts y at the top of the current slot.
      getEtiquetaPos()

      Do While prnPuntEtiqueta <= MAX_ETIQUETA
        Dim eliminables As List(Of System.Data.DataRow) = New List(Of System.Data.DataRow)
        ' A header is drawn only for a new patient. A patient continued from a previous page goes
        ' straight on to its remaining rows.
        If prnPaciente = 0 Then
          prnPaciente = obtienePacienteLista()
          Dim idEtiqueta As Integer = prnNEtiqueta.actualizaSpd(prnPaciente, prnNPosolojia.fechaSpd(oDteFecha.Value))
          If oChkFichaEtiquetas.Checked Then prmListaEtiquetas.Add(idEtiqueta)
          prnDsPaciente = prnNPaciente.loadPorId(prnPaciente)
          prnDsPosolojia = prnNPosolojia.semana(prnPaciente, oDteFecha.Value)
          Dim prnDsDoctor As Data.DataSet = prnNTablasAux.loadId(prnDsPaciente.Tables(0).Rows(0).Item("DOC_ID"))
          'imprimo la cabecera de la etiqueta con los datos del paciente
          getEtiquetaPos()
          e.Graphics.DrawString(prnDsPaciente.Tables(0).Rows(0).Item("NOMBRE_COMPLETO") & " NRO.SPD : " & Format(idEtiqueta, "0000000000"), prnFuenteTitulo, Brushes.Black, New PointF(POSICIONX, prnPosicionInicial))
          prnPosicionInicial = prnPosicionInicial + INTERLINEA
          If Not prnDsDoctor.Tables(0).Rows.Count = 0 Then
            e.Graphics.DrawString("Dr./a : " & prnDsDoctor.Tables(0).Rows(0).Item("TAB_DESCRIPCION"), prnFuente, Brushes.Black, New PointF(POSICIONX, prnPosicionInicial))
            prnPosicionInicial += INTERLINEA
          End If
          e.Graphics.DrawString("Farmacia : " & prnFarmacia.nombre & " (Telf.:" & prnFarmacia.telefono & ")", prnFuente, Brushes.Black, New PointF(POSICIONX, prnPosicionInicial))
          prnPosicionInicial += INTERLINEA
          e.Graphics.DrawString("Fecha de inicio : " & oDteFecha.Value.ToShortDateString(), prnFuente, Brushes.Black, New PointF(POSICIONX, prnPosicionInicial))
          prnPosicionInicial += INTERLINEA
          e.Graphics.DrawString(New String("-"c, 80), prnFuente, Brushes.Black, New PointF(POSICIONX, prnPosicionInicial))
          prnPosicionInicial += INTERLINEA
          ' Padding to fixed widths keeps the columns aligned in the monospaced font.
          e.Graphics.DrawString(cadena.rpad("Descripción  ", COL_DESCRIPCION) & cadena.rpad(" Mañ.", COL_DOSIS) & cadena.rpad(" Med.", COL_DOSIS) & cadena.rpad(" Tarde", COL_DOSIS) & cadena.rpad(" Noche", COL_DOSIS), prnFuenteTitulo, Brushes.Black, New PointF(POSICIONX, prnPosicionInicial))
          prnPosicionInicial += INTERLINEA
          ' A first pass checks for out-of-SPD rows so their heading is drawn only when at least
          ' one exists.
          Dim tieneFueraSPD As Boolean = False
          For Each rowDetalle As posolojia.detalleRow In prnDsPosolojia.detalle.Rows
            If rowDetalle.FueraSPD = "S" Then
              tieneFueraSPD = True
              Exit For
            End If
          Next
          If tieneFueraSPD Then
            e.Graphics.DrawString(" * Recuerde que, además, hay que administrar : ", prnFuenteTitulo, Brushes.Black, New PointF(POSICIONX, prnPosicionInicial))
            prnPosicionInicial += INTERLINEA
            For Each rowDetalle As posolojia.detalleRow In prnDsPosolojia.detalle.Rows
              If rowDetalle.FueraSPD = "S" Then
                ' These lines are drawn only while they fit in the current slot. They are not
                ' carried over to the next slot.
                If prnPosicionInicial < getTopeEtiqueta() Then
                  Dim linea As String = " -" & cadena.rpad(rowDetalle.Descripcion, COL_DESCRIPCION)
                  linea += cadena.rpad(rowDetalle.Manyana.ToString(), COL_DOSIS)
                  linea += cadena.rpad(rowDetalle.MedioDia.ToString(), COL_DOSIS)
                  linea += cadena.rpad(rowDetalle.Tarde.ToString(), COL_DOSIS)
                  linea += cadena.rpad(rowDetalle.Noche.ToString(), COL_DOSIS)

                  e.Graphics.DrawString(linea, prnFuente, Brushes.Black, New PointF(POSICIONX, prnPosicionInicial))
                  prnPosicionInicial += INTERLINEA
                End If
              End If
            Next
          End If
          ' Moves to the next slot when the header block has filled the current one.
          If prnPosicionInicial > getTopeEtiqueta() Then
            prnPuntEtiqueta += 1
            getEtiquetaPos()
          End If
        End If


        ' imprimimos el componente del SPD de la tanda
        e.Graphics.DrawString(" * Contenido del SPD : ", prnFuenteTitulo, Brushes.Black, New PointF(POSICIONX, prnPosicionInicial))
        prnPosicionInicial += INTERLINEA
        ' Rows marked N are drawn with their weekdays. Every row reached here is queued for
        ' removal, whatever its flag, because any row not marked N was already handled in the
        ' header.
        For Each row As posolojia.detalleRow In prnDsPosolojia.detalle.Rows
          If row.FueraSPD = "N" Then
            Dim linea As String = " -" & cadena.rpad(row.Descripcion, COL_DESCRIPCION)
            linea += cadena.rpad(row.Manyana.ToString(), COL_DOSIS)
            linea += cadena.rpad(row.MedioDia.ToString(), COL_DOSIS)
            linea += cadena.rpad(row.Tarde.ToString(), COL_DOSIS)
            linea += cadena.rpad(row.Noche.ToString(), COL_DOSIS)
            linea += " " & row.DiasSemana.ToString()

            e.Graphics.DrawString(linea, prnFuente, Brushes.Black, New PointF(POSICIONX, prnPosicionInicial))
            prnPosicionInicial += INTERLINEA
            eliminables.Add(row)
          Else
            eliminables.Add(row)
          End If
          ' After each row, an overflow moves writing to the next slot. Once past slot 4 the loop
          ' stops, and rows not yet reached stay for the next page.
          If prnPosicionInicial > getTopeEtiqueta() Then
            prnPuntEtiqueta += 1
            getEtiquetaPos()
          End If
          If prnPuntEtiqueta > MAX_ETIQUETA Then Exit For
        Next
        ' Rows are removed after the loop because removing them while enumerating Rows would break
        ' the For Each.
        For Each rowEliminable As DataRow In eliminables
          prnDsPosolojia.detalle.RemovedetalleRow(rowEliminable)
        Next

        ' Once all of a patient's rows are printed, the next patient takes the next slot, or the
        ' slot the last line already moved to, which is still empty. An empty grid forces the loop
        ' to end.
        If prnDsPosolojia.detalle.Rows.Count = 0 Then
          prnPaciente = 0
          If oGrdLista.Rows.Count = 0 Then
            prnPuntEtiqueta = MAX_ETIQUETA + 1
          ElseIf prnPosicionInicial > PRIMERA + (LONGITUDETIQUETA * (prnPuntEtiqueta - 1)) Then
            prnPuntEtiqueta += 1
          End If
        End If
      Loop
      ' The grid works as the queue of pending patients, so more pages follow while rows remain
      ' or while the current patient still has rows to print.
      If oGrdLista.Rows.Count > 0 Or prnPaciente <> 0 Then
        ' Another PrintPage call follows, continuing from the field state left here.
        e.HasMorePages = True
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  Private Function getTopeEtiqueta() As Integer
    ' Lowest usable y in the current slot. For slot 1 it is 102 + 235 - 12 = 325, and a line
    ' starting below it counts as overflow.
    Return PRIMERA + (LONGITUDETIQUETA * prnPuntEtiqueta) - 12
  End Function

  Private Sub getEtiquetaPos()
    ' Top of the current slot. For example, slot 3 gives 102 + 470 = 572.
    prnPosicionInicial = PRIMERA + (LONGITUDETIQUETA * (prnPuntEtiqueta - 1))
  End Sub

  Private Function obtienePacienteLista() As Integer
    Dim idPaciente As Integer = 0
    If oGrdLista.Rows.Count > 0 Then
      ' Row 0 is removed once read, so each search result can be printed only once. The search
      ' must be run again to reprint. It is read and removed in the bound table, which the grid follows.
      Dim tabla As DataTable = oGrdLista.DataSource
      idPaciente = tabla.Rows(0)("PAC_ID")
      tabla.Rows.RemoveAt(0)
    End If
    Return idPaciente
  End Function


  Private Sub oBtnImprimir_Click(sender As System.Object, e As System.EventArgs) Handles oBtnImprimir.Click
    Try
      ' With an empty grid there is no patient to print.
      If Me.oGrdLista.Rows.Count = 0 Then
        Exit Sub
      End If
      ' State is reset before printing so the first page starts with a new patient, at the chosen
      ' slot, and an empty list of ids.
      prmListaEtiquetas.Clear()
      prnPaciente = 0
      ' The first page starts at the slot chosen on screen.
      prnPuntEtiqueta = Convert.ToInt32(etiquetaInicial.Value)
      ' Pharmacy name and phone, shown in every label header.
      prnFarmacia = prnNTablasAux.loadFarmacia()
      Dim dlgImpresion As PrintDialog = New PrintDialog()

      If dlgImpresion.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
        Exit Sub
      End If
      etiquetas.DefaultPageSettings.PrinterSettings = dlgImpresion.PrinterSettings
      etiquetas.Print()

      ' Print returns only after every page has run, so by this point the list of label numbers is
      ' complete.
      If oChkFichaEtiquetas.Checked Then
        MsgBox("Ha finalizado la impresión de etiquetas, coloque papel blanco para la ficha de las etiquetas. Aparecera una pantalla de impresión por etiqueta.")
        ' Opens one modal form per label number, in print order, each waiting to be closed before
        ' the next.
        For Each id As Integer In prmListaEtiquetas
          Dim Frm As impresionFichaEtiquetas = New impresionFichaEtiquetas()
          Frm.idEtiqueta = id
          Frm.ShowDialog(Me)
        Next
      End If
    Catch ex As Exception
      Call general.errores.envioLog.envioEx(ex, "", True)
      MsgBox(ex.Message)
    End Try
  End Sub
End Class
