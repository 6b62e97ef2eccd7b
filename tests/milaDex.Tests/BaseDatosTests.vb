Imports System.IO
Imports milaDex.negocio
Imports milaDex.Entidades
Imports CAD.Base.conexiones

<Collection("basedatos")>
Public Class BaseDatosTests
    Implements IDisposable
    Private ReadOnly fichero As String = BaseDatos.nueva()

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(fichero)
    End Sub

    <Fact>
    Public Sub tablasAuxiliaresAltaCambioYBaja()
        Dim cn As New tablasAuxiliaresCN
        Assert.ThrowsAny(Of Exception)(Sub() cn.objetoDatos.iSqlEjecuta("DELETE FROM NO_EXISTE"))
        cn.actualiza(New tablasAuxiliaresCE With {.tipo = 1, .descripcion = "Dr. O'Brien", .codAux = ""})
        Dim fila As DataRow = cn.listaId(1).Tables(0).Rows(0)
        Assert.Equal("Dr. O'Brien", fila("TAB_DESCRIPCION"))
        cn.actualiza(New tablasAuxiliaresCE With {.id = CInt(fila("TAB_ID")), .descripcion = "Dra. Puig"})
        Assert.Equal("Dra. Puig", cn.listaId(1).Tables(0).Rows(0)("TAB_DESCRIPCION"))
        cn.delete(New tablasAuxiliaresCE With {.id = CInt(fila("TAB_ID"))})
        Assert.Equal(0, cn.listaId(1).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub farmaciaAltaYCambio()
        Dim cn As New farmaciaCN
        cn.actualiza(New FarmaciaCE With {.nombre = "Farmacia L'Eixample", .telefono = "930000000", .direccion = "Calle 1"})
        cn.actualiza(New FarmaciaCE With {.id = 1, .nombre = "Farmacia Nova", .telefono = "931111111", .direccion = "Calle 2"})
        Dim f As FarmaciaCE = New tablasAuxiliaresCN().loadFarmacia()
        Assert.Equal({"Farmacia Nova", "931111111", "Calle 2"}, {f.nombre, f.telefono, f.direccion})
    End Sub

    <Fact>
    Public Sub posologiaPorFechaYSemana()
        Dim med As New medicamentosCN
        med.actualiza(New medicamentosCE With {.descripcion = "A"})
        med.actualiza(New medicamentosCE With {.descripcion = "B"})
        Dim cn As New posologiaCN
        cn.actualiza(New posologiaCE With {.idPaciente = 1, .medicamento = 1, .periodicidad = "E", .fechaIni = #3/1/2024#, .fechaFin = #3/31/2024#, .cantManyana = 1.5D, .fueraBlister = "N"})
        cn.actualiza(New posologiaCE With {.idPaciente = 1, .medicamento = 2, .periodicidad = "E", .fechaIni = #3/5/2024#, .fechaFin = #3/7/2024#, .cantNoche = 1, .fueraBlister = "N"})
        Assert.Equal(2, cn.loadPorPaciente(1, #3/5/2024#).Tables(0).Rows.Count)
        Assert.Equal(2, cn.loadPorPaciente(1, #3/7/2024#).Tables(0).Rows.Count)
        Dim leida As New posologiaCE
        leida.recibeRow(cn.loadPorPaciente(1, #3/8/2024#).Tables(0).Rows.Cast(Of DataRow).Single())
        Assert.Equal(1.5D, leida.cantManyana)
        med.actualiza(New medicamentosCE With {.descripcion = "C"})
        med.actualiza(New medicamentosCE With {.descripcion = "D"})
        cn.actualiza(New posologiaCE With {.idPaciente = 1, .medicamento = 3, .periodicidad = "L", .fechaIni = #3/1/2024#, .fechaFin = #3/31/2024#, .cantTarde = 1, .fueraBlister = "N"})
        cn.actualiza(New posologiaCE With {.idPaciente = 1, .medicamento = 4, .periodicidad = "P", .numeroDias = 2, .fechaIni = #3/1/2024#, .fechaFin = #3/31/2024#, .cantTarde = 1, .fueraBlister = "N"})
        ' Medicine A every day of the week shows no days; B from Tuesday to Thursday; C on Mondays;
        ' D every two days from Friday 1st: the 5th, 7th and 9th.
        Assert.Equal({"A:", "C:L", "B:MXJ", "D:MJS"}, cn.semana(1, #3/6/2024#).detalle.Select(Function(r) r.Descripcion & ":" & r.DiasSemana))
    End Sub

    <Fact>
    Public Sub spdMismoPacienteYFechaMismoId()
        Dim cn As New etiquetasCN
        Dim id As Integer = cn.actualizaSpd(1, #3/4/2024#)
        Assert.Equal(id, cn.actualizaSpd(1, #3/4/2024#))
        Assert.NotEqual(id, cn.actualizaSpd(1, #3/11/2024#))
        Assert.Equal(#3/4/2024#, cn.loadPorId(id).Tables(0).Rows(0)("SPD_FECHA_SPD"))
    End Sub
End Class

Public Class ClassDatosCSVTests
    <Fact>
    Public Sub csvCompletoYFiltrado()
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(carpeta)
        File.WriteAllLines(Path.Combine(carpeta, "datos.csv"), {"ISIN,COD_PROD,NOMBRE", "ES01,7,""Uno, dos""", "ES02,,Tres", ",9,Cuatro"})
        ' The class splits its path at the last "\": folder and file name are joined with one.
        Dim csv As New ClassDatosCSV
        Dim todo As DataTable = csv.cargaDataset(carpeta & "\datos.csv").Tables("datos.csv")
        Assert.Equal(3, todo.Rows.Count)
        Assert.Equal("Uno, dos", todo.Rows(0)("NOMBRE"))
        Assert.Equal(7L, csv.cargaDataset_DaD(carpeta & "\datos.csv").Tables(0).Rows.Cast(Of DataRow).Single()("COD_PROD"))
        Directory.Delete(carpeta, True)
    End Sub
End Class
