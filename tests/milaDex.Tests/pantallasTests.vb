Imports System.IO
Imports milaDex.negocio
Imports milaDex.Entidades

' Each test works on a new database made from the schema (BaseDatos.nueva, over the Jet stand-in).
<Collection("basedatos")>
Public Class pantallasTests
    <Fact>
    Public Sub fichaDeUnSpdGuardado()
        Dim fichero As String = BaseDatos.nueva()
        Try
            Call New pacientesCN().actualiza(New pacienteCE With {.nombre = "Ana", .apellido1 = "Puig", .apellido2 = "Soler", .codigoPostal = "08001", .Poblacion = "Barcelona", .Provincia = "Barcelona", .activo = True, .doctor = 1})
            Dim med As New medicamentosCN
            med.actualiza(New medicamentosCE With {.descripcion = "A"})
            med.actualiza(New medicamentosCE With {.descripcion = "B"})
            Dim pos As New posologiaCN
            pos.actualiza(New posologiaCE With {.idPaciente = 1, .medicamento = 1, .periodicidad = "E", .fechaIni = #3/1/2024#, .fechaFin = #3/31/2024#, .cantManyana = 1, .fueraBlister = "N"})
            pos.actualiza(New posologiaCE With {.idPaciente = 1, .medicamento = 2, .periodicidad = "E", .fechaIni = #3/1/2024#, .fechaFin = #3/31/2024#, .cantNoche = 2, .fueraBlister = "S"})
            Dim id As Integer = New etiquetasCN().actualizaSpd(1, #3/4/2024#)
            Using f As New milaDex.impresionFichaEtiquetas With {.idEtiqueta = id}
                f.Show()
                Assert.Equal("Paciente : Puig Soler, Ana", f.Controls("oLblPaciente").Text)
                Assert.Equal(7, CType(f.Controls("oGrdLineas"), DataGridView).Rows.Count)
                Assert.Equal(1, CType(f.Controls("oGrdMedicamentos"), DataGridView).Rows.Count)
            End Using
        Finally
            File.Delete(fichero)
        End Try
    End Sub
End Class
