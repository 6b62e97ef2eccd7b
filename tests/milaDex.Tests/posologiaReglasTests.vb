Imports milaDex.negocio

Public Class posologiaReglasTests
    <Fact>
    Public Sub reglasDeFechas()
        Dim cn As New posologiaCN
        Dim inicio As Date = #3/1/2024# ' viernes
        Assert.True(cn.validaFecha(inicio, #3/20/2024#, "E"))
        Assert.True(cn.validaFecha(inicio, #3/4/2024#, "L"))
        Assert.False(cn.validaFecha(inicio, #3/5/2024#, "L"))
        Assert.True(cn.validaFecha(inicio, #3/7/2024#, "P", 3))
        Assert.False(cn.validaFecha(inicio, #3/8/2024#, "P", 3))
        Assert.False(cn.validaFecha(inicio, #3/7/2024#, "P"))
        Assert.False(cn.validaFecha(inicio, inicio, "Z"))
        Assert.Equal(#3/4/2024#, cn.decideDia(#2/28/2024#, "L"))
        Assert.Equal(inicio, cn.decideDia(inicio, "V"))
        Assert.Equal(inicio, cn.decideDia(inicio, "Z"))
        Assert.Equal(#2/26/2024#, cn.fechaSpd(#3/3/2024#))
        Assert.Equal("X", cn.diaSemanaLetra(#2/28/2024#))
    End Sub
End Class
