Imports UTILITIES

Public Class utilitiesTests
    <Fact>
    Public Sub ValidateEmailPideTextoAntesYDespuesDeLaArroba()
        Dim v As New Validator
        Assert.True(v.ValidateEmail("ana@farmacia.es"))
        Assert.False(v.ValidateEmail("anafarmacia.es"))
        Assert.False(v.ValidateEmail("@farmacia.es"))
        Assert.False(v.ValidateEmail("ana@"))
    End Sub

    <Fact>
    Public Sub RSAResultDaLosBytesComoUtf16YBase64()
        Dim r As New RSAResult(System.Text.Encoding.Unicode.GetBytes("Sí"))
        Assert.Equal("Sí", r.AsString)
        Assert.Equal("UwDtAA==", r.AsBase64String)
    End Sub
End Class
