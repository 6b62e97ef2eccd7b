Imports System.Drawing.Printing
Imports milaDex.negocio
Imports milaDex.Entidades

' Needs a CUPS printer (the PDF printer stand-in, README): without one Mono's PrintDialog says "No printers are installed." and cancels.
<Collection("basedatos")>
Public Class etiquetasTests
    Implements IClassFixture(Of servidorLicencias)

    <Fact>
    Public Sub buscaLosPacientesConPosologiaEImprimeSusEtiquetas()
        Using f = Principal.abrir(), d As New Dialogos(), reloj As New Timer With {.Interval = 50}
            Call New tablasAuxiliaresCN().actualiza(New tablasAuxiliaresCE With {.tipo = 1, .descripcion = "Dra. Puig", .codAux = ""})
            Call New farmaciaCN().actualiza(New FarmaciaCE With {.nombre = "Farmacia Puig", .telefono = "931234567", .direccion = "C/ Major, 1"})
            For Each nombre In {"Ana", "Berta"}
                Call New pacientesCN().actualiza(New pacienteCE With {.nombre = nombre, .apellido1 = "Puig", .apellido2 = "Soler", .codigoPostal = "08001", .Poblacion = "Barcelona", .Provincia = "Barcelona", .activo = True, .doctor = 1})
            Next
            Call New medicamentosCN().actualiza(New medicamentosCE With {.descripcion = "Ibuprofeno 600"})
            For paciente = 1 To 2
                Call New posologiaCN().actualiza(New posologiaCE With {.idPaciente = paciente, .medicamento = 1, .periodicidad = "E", .fechaIni = #3/1/2024#, .fechaFin = #3/31/2024#, .cantManyana = 1, .fueraBlister = "N"})
            Next
            Principal.miembro(Of ToolStripMenuItem)(f, "EtiquetasTorvetixToolStripMenuItem").PerformClick()
            Dim c = f.Controls.Find("TableLayoutPanel1", True)(0).Controls.OfType(Of milaDex.impresionEtiquetas).Single()
            Principal.miembro(Of DateTimePicker)(c, "oDteFecha").Value = #3/6/2024#
            Principal.miembro(Of Button)(c, "oBtnBuscar").PerformClick()
            Dim lista = Principal.miembro(Of DataGridView)(c, "oGrdLista"), etiquetas = Principal.miembro(Of PrintDocument)(c, "etiquetas")
            Assert.Equal({"Puig Soler, Ana", "Puig Soler, Berta"}, lista.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("NOMBRE_COMPLETO").Value))
            ' The print dialog (a form on Mono) is accepted with its own OK button; each label's sheet is closed.
            Dim fichas As New List(Of String)
            AddHandler reloj.Tick, Sub()
                                       For Each v In Application.OpenForms.Cast(Of Form).ToList()
                                           If v.GetType().Name = "DialogForm" Then CType(v.AcceptButton, Button).PerformClick()
                                           If TypeOf v Is milaDex.impresionFichaEtiquetas Then fichas.Add(CType(v, milaDex.impresionFichaEtiquetas).idEtiqueta & " " & Principal.miembro(Of Label)(v, "oLblPaciente").Text) : v.Close()
                                       Next
                                   End Sub
            reloj.Start()
            etiquetas.PrintController = New PreviewPrintController()
            Principal.miembro(Of Button)(c, "oBtnImprimir").PerformClick()
            Assert.Single(CType(etiquetas.PrintController, PreviewPrintController).GetPreviewPageInfo())
            Assert.Equal({"Ha finalizado la impresión de etiquetas, coloque papel blanco para la ficha de las etiquetas. Aparecera una pantalla de impresión por etiqueta."}, d.textos)
            Assert.Empty(lista.Rows)
            ' One SPD per patient, recorded by the print; each sheet names its own patient.
            Dim spd = {1, 2}.Select(Function(p) New etiquetasCN().loadPorId(New etiquetasCN().actualizaSpd(p, #3/4/2024#)).Tables(0).Rows(0)).ToList()
            Assert.Equal({spd(0)("SPD_ID") & " Paciente : Puig Soler, Ana", spd(1)("SPD_ID") & " Paciente : Puig Soler, Berta"}, fichas)
            Assert.Equal(Date.Today, spd(1)("SPD_FECHA"))
            ' Berta alone from the last slot with 20 pack rows: 16 fit there, the other 4 go on a second page, inside its labels.
            For cantidad = 2 To 20
                Call New posologiaCN().actualiza(New posologiaCE With {.idPaciente = 2, .medicamento = 1, .periodicidad = "E", .fechaIni = #3/1/2024#, .fechaFin = #3/31/2024#, .cantManyana = cantidad, .fueraBlister = "N"})
            Next
            Principal.miembro(Of CheckBox)(c, "oChkPaciente").Checked = True
            Principal.miembro(Of ComboBox)(c, "oCboPaciente").SelectedValue = 2L
            Principal.miembro(Of NumericUpDown)(c, "etiquetaInicial").Value = 4
            Principal.miembro(Of Button)(c, "oBtnBuscar").PerformClick()
            etiquetas.PrintController = New PreviewPrintController()
            Principal.miembro(Of Button)(c, "oBtnImprimir").PerformClick()
            Dim paginas = CType(etiquetas.PrintController, PreviewPrintController).GetPreviewPageInfo()
            Assert.Equal(2, paginas.Length)
            ' The first page fills the last label to its end; the second prints nothing lower.
            Dim ultimaLinea = Function(p As PreviewPageInfo) As Integer
                                  Dim imagen = CType(p.Image, Bitmap)
                                  For y = imagen.Height - 1 To 0 Step -1
                                      For x = 0 To imagen.Width - 1
                                          If imagen.GetPixel(x, y).A > 128 AndAlso imagen.GetPixel(x, y).GetBrightness() < 0.5 Then Return y
                                      Next
                                  Next
                                  Return -1
                              End Function
            Assert.InRange(ultimaLinea(paginas(1)), 0, ultimaLinea(paginas(0)))
        End Using
    End Sub
End Class
