Imports System.IO

<Collection("basedatos")>
Public Class principalTests
    Implements IClassFixture(Of servidorLicencias)

    <Fact>
    Public Sub primerArranqueDescargaLaBaseYQuedaEnEdicionGratuita()
        Using f As milaDex.frmPrincipal = Principal.abrir()
            Assert.True(File.Exists("c:\MILADEX\miladex.mdb"))
            Assert.Equal("c:\MILADEX\miladex.mdb", GENERAL.SINGELTONE.PARAMETROS.MILADEX.instancia.baseDatos)
            For Each nombre In {"cBotonAgrupaciones", "cBotonUsuarios", "cBotonConsultas"}
                Assert.False(f.Controls.Find(nombre, True)(0).Enabled)
            Next
            For Each nombre In {"AgrupacionesToolStripMenuItem", "UsuariosToolStripMenuItem", "ConsultasYGeneraciónDeInformesToolStripMenuItem"}
                Assert.False(Principal.miembro(Of ToolStripMenuItem)(f, nombre).Enabled)
            Next
            Assert.True(f.Controls.Find("cBotonPacientes", True)(0).Enabled)
            CType(f.Controls.Find("cBotonPacientes", True)(0), Button).PerformClick()
            Assert.True(f.Controls.Find("TableLayoutPanel1", True)(0).Controls.OfType(Of milaDex.mantenimientoPacientes).Single().gratuita)
        End Using
    End Sub

    <Fact>
    Public Sub cadaPantallaAbreDesdeSuBotonYSuMenu()
        Using f As milaDex.frmPrincipal = Principal.abrir(), d As New Dialogos()
            Dim panel As Control = f.Controls.Find("TableLayoutPanel1", True)(0)
            Dim abiertas As New List(Of Type)
            For Each boton In {"cBotonPacientes", "cBotonDoctores", "cBotonMedicamentos"}
                CType(f.Controls.Find(boton, True)(0), Button).PerformClick()
                abiertas.Add(panel.Controls.OfType(Of milaDex.controlBase).Single().GetType())
            Next
            For Each menu In {"PacientesToolStripMenuItem", "DoctoresToolStripMenuItem", "MedicamentosToolStripMenuItem", "FarmaciaToolStripMenuItem", "EtiquetasTorvetixToolStripMenuItem"}
                Principal.miembro(Of ToolStripMenuItem)(f, menu).PerformClick()
                abiertas.Add(panel.Controls.OfType(Of milaDex.controlBase).Single().GetType())
            Next
            Assert.Empty(d.textos)
            Assert.Equal({GetType(milaDex.mantenimientoPacientes), GetType(milaDex.mantenimientoDoctores), GetType(milaDex.matenimientoMedicamentos),
                          GetType(milaDex.mantenimientoPacientes), GetType(milaDex.mantenimientoDoctores), GetType(milaDex.matenimientoMedicamentos),
                          GetType(milaDex.matenimientoFarmacia), GetType(milaDex.impresionEtiquetas)}, abiertas.ToArray())
        End Using
    End Sub
End Class
