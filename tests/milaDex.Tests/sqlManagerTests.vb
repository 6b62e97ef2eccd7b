Imports ARQUITECTURA

Public Class sqlManagerTests
    <Fact>
    Public Sub insertEscribeCadaTipoDeDato()
        Dim s As New sqlManager("T")
        s.add("A", tipoDatos.tdTexto, "O'Brien")
        s.add("B", tipoDatos.tdNumericoEntero, 7)
        s.add("C", tipoDatos.tdFecha, #3/5/2024#)
        s.add("D", tipoDatos.tdNumericoDecimal, 3.25D)
        s.add("E", tipoDatos.tdFechaSql, #3/5/2024#)
        Assert.Equal("insert into T (A,B,C,D,E) values ('O Brien',7,#2024/03/05#,3.25,'20240305')", s.toSql())
    End Sub

    <Fact>
    Public Sub updateConValoresNulosUsaLosPorDefecto()
        Dim s As New sqlManager("T")
        s.accion = sqlManager.tipoAccion.update
        s.add("A", tipoDatos.tdTexto, Nothing)
        s.add("B", tipoDatos.tdNumericoEntero, DBNull.Value)
        s.add("C", tipoDatos.tdFecha, Nothing)
        s.add("D", tipoDatos.tdNumericoDecimal, DBNull.Value)
        s.add("E", tipoDatos.tdFechaSql, "")
        s.add("ID", tipoDatos.tdNumericoEntero, 4, True)
        s.add("K", tipoDatos.tdTexto, "x", True)
        Assert.Equal("UPDATE T SET A = '',B = 0,C = #1950/01/01#,D = 0,E = '19500101' WHERE ID = 4 and K = 'x'", s.toSql())
    End Sub
End Class
