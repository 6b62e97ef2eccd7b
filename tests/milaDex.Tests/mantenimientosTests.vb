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
            Dim g = Principal.miembro(Of DataGridView)(abre(f, "cBotonDoctores"), "DataGridView1")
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
End Class
