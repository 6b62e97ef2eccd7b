Imports System.Reflection
Imports milaDex.negocio
Imports milaDex.Entidades

<Collection("basedatos")>
Public Class mantenimientosTests
    Implements IClassFixture(Of servidorLicencias)

    Private Shared Function abre(f As milaDex.frmPrincipal, boton As String) As milaDex.controlBase
        If boton.StartsWith("c") Then CType(f.Controls.Find(boton, True)(0), Button).PerformClick() Else Principal.miembro(Of ToolStripMenuItem)(f, boton).PerformClick()
        Return f.Controls.Find("TableLayoutPanel1", True)(0).Controls.OfType(Of milaDex.controlBase).Single()
    End Function

    <Fact>
    Public Sub doctorAnyadidoEnLaRejillaYBajaRehusadaConPacientes()
        Using f = Principal.abrir(), d As New Dialogos()
            Dim g = Principal.miembro(Of DataGridView)(abre(f, "cBotonDoctores"), "oGrdDoctores")
            ' Mono's grid shows one more empty row above a row added to its DataTable (no such row on Windows).
            For Each nombre In {"Dra. Puig", "Dra. Puig Soler"}
                g.CurrentCell = If(g.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) "Dra. Puig".Equals(r.Cells("NOM").Value)), g.Rows(g.NewRowIndex)).Cells("NOM")
                g.BeginEdit(True)
                g.EditingControl.Text = nombre
                g.EndEdit()
            Next
            Assert.Equal({"Doctor actualizado", "Doctor actualizado"}, d.textos)
            Dim doctores = New tablasAuxiliaresCN().listaId(1).Tables(0)
            Assert.Equal("Dra. Puig Soler", doctores.Rows.Cast(Of DataRow).Single()("tab_descripcion"))
            Call New pacientesCN().actualiza(New pacienteCE With {.nombre = "Ana", .apellido1 = "Puig", .codigoPostal = "08001", .Poblacion = "Barcelona", .Provincia = "Barcelona", .activo = True, .doctor = CInt(doctores.Rows(0)("tab_id"))})
            ' Mono's grid deletes on the Delete key without raising UserDeletingRow: the event is raised as Windows does.
            Dim fila = g.Rows.Cast(Of DataGridViewRow).Single(Function(r) "Dra. Puig Soler".Equals(r.Cells("NOM").Value))
            GetType(DataGridView).GetMethod("OnUserDeletingRow", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewRowCancelEventArgs(fila)})
            Assert.Equal({"Seguro que desea dar de baja el doctor Dra. Puig Soler?", "No se puede dar de baja, tiene pacientes asignados"}, d.textos.Skip(2))
            Assert.Equal(1, New tablasAuxiliaresCN().listaId(1).Tables(0).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub medicamentoGrabadoBuscadoYBorradoConSusPosologias()
        Using f = Principal.abrir(), d As New Dialogos(), reloj As New Timer With {.Interval = 50}
            Dim aux As New tablasAuxiliaresCN
            aux.actualiza(New tablasAuxiliaresCE With {.tipo = 4, .descripcion = "Comprimido", .codAux = ""})
            aux.actualiza(New tablasAuxiliaresCE With {.tipo = 5, .descripcion = "Blanco", .codAux = ""})
            Dim m = abre(f, "cBotonMedicamentos")
            Principal.miembro(Of Button)(m, "cGrabar").PerformClick()
            Principal.miembro(Of TextBox)(m, "cDescripcion").Text = "Ibuprofeno 600"
            Principal.miembro(Of Button)(m, "cGrabar").PerformClick()
            Principal.miembro(Of TextBox)(m, "cApariencia").Text = "Redonda"
            Principal.miembro(Of Button)(m, "cGrabar").PerformClick()
            Assert.Equal({"La descripción es obligatoria", "La apariencia es obligatoria", "El medicamento se ha creado correctamente"}, d.textos)
            Dim med = New medicamentosCN().lista(Nothing).Tables(0).Rows(0)
            Assert.Equal({"Ibuprofeno 600", "Redonda", "Comprimido", "Blanco"}, {med("MED_DESCRIPCION"), med("MED_APARIENCIA"), aux.loadId(CInt(med("MED_FORMA"))).Tables(0).Rows(0)("TAB_DESCRIPCION"), aux.loadId(CInt(med("MED_COLOR"))).Tables(0).Rows(0)("TAB_DESCRIPCION")})
            Call New posologiaCN().actualiza(New posologiaCE With {.idPaciente = 1, .medicamento = CInt(med("MED_ID")), .periodicidad = "E", .fechaIni = #3/1/2024#, .fechaFin = #3/31/2024#, .cantManyana = 1, .fueraBlister = "N"})
            ' The search dialog is modal: typed into and its row double-clicked while it is open.
            AddHandler reloj.Tick, Sub()
                                       Dim b = Application.OpenForms.OfType(Of ARQUITECTURA.busqueda).SingleOrDefault()
                                       If b Is Nothing Then Return
                                       reloj.Stop()
                                       Principal.miembro(Of TextBox)(b, "cTextoBuscar").Text = "ibu"
                                       Principal.miembro(Of Button)(b, "cBuscar").PerformClick()
                                       GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Principal.miembro(Of DataGridView)(b, "cDatos"), {New DataGridViewCellEventArgs(0, 0)})
                                   End Sub
            reloj.Start()
            Principal.miembro(Of Button)(m, "cBuscar").PerformClick()
            Assert.Equal("Redonda", Principal.miembro(Of TextBox)(m, "cApariencia").Text)
            Assert.False(m.frmCtrl.hayCambios)
            Principal.miembro(Of Button)(m, "cBorrar").PerformClick()
            Assert.Equal("Se ha borrado el medicamento correctamente.", d.textos.Last())
            Assert.Equal(0, New medicamentosCN().lista(Nothing).Tables(0).Rows.Count)
            Assert.Equal(0, New posologiaCN().loadPorPaciente(1, #3/10/2024#).Tables(0).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub farmaciaGrabadaYLeidaDeNuevo()
        Using f = Principal.abrir(), d As New Dialogos()
            Dim c = abre(f, "FarmaciaToolStripMenuItem")
            Principal.miembro(Of TextBox)(c, "cNombre").Text = "Farmacia Puig"
            Principal.miembro(Of TextBox)(c, "cDireccion").Text = "C/ Major, 1"
            Principal.miembro(Of Button)(c, "cGrabar").PerformClick()
            Principal.miembro(Of TextBox)(c, "cTelefono").Text = "931234567"
            Principal.miembro(Of Button)(c, "cGrabar").PerformClick()
            ' The saved values are no unsaved changes: leaving the screen asks nothing.
            abre(f, "cBotonDoctores")
            Assert.Equal({"Debe especificarse el telefono", "Se han grabado correctamente los datos de farmacia"}, d.textos)
            c = abre(f, "FarmaciaToolStripMenuItem")
            Assert.Equal({"Farmacia Puig", "931234567", "C/ Major, 1"}, {"cNombre", "cTelefono", "cDireccion"}.Select(Function(n) Principal.miembro(Of TextBox)(c, n).Text))
            Dim farmacia = New tablasAuxiliaresCN().loadFarmacia()
            Assert.Equal({"Farmacia Puig", "931234567", "C/ Major, 1"}, {farmacia.nombre, farmacia.telefono, farmacia.direccion})
            ' Loaded values are no unsaved changes: leaving the screen asks nothing.
            Dim avisos = d.textos.Count
            abre(f, "cBotonDoctores")
            Assert.Equal(avisos, d.textos.Count)
        End Using
    End Sub
End Class
