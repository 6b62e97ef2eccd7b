Imports GENERAL.SINGELTONE.PARAMETROS

<Collection("ficheros")>
Public Class parametrosTests
    <Fact>
    Public Sub CONTACCompruebaElMesUnaVezYLoGuardaEnPARAM()
        IO.File.Delete("PARAM.XML")
        Assert.True(New CONTAC().mesDescuadrado())
        Assert.True(IO.File.ReadAllText("PARAM.XML").Contains(Format(Now, "MM/yyyy")))
        Assert.False(New CONTAC().mesDescuadrado())
        IO.File.Delete("PARAM.XML")
    End Sub

    <Fact>
    Public Sub GECOVEGuardaServidorYCentroEnSuFicheroDeInfo()
        Dim g As New GECOVE
        g.bdd = "servidor1"
        g.centro = 7
        g.usuario = "ana"
        g.actualizaInfo()
        Dim leido As New GECOVE
        Assert.Equal("servidor1", leido.bdd)
        Assert.Equal(7, leido.centro)
        Assert.Equal("Gecove 0.9.0 2012.01 EJERCICIO (" & Now.Year & ") (ana)", g.textoTitulo)
        GECOVE.instancia = Nothing
        Assert.Equal(Today, CDate(g.fechaPorDefecto).Date)
        GECOVE.instancia.ejercicio = "2000"
        Assert.Equal("", g.fechaPorDefecto)
        GECOVE.instancia = Nothing
    End Sub
End Class
