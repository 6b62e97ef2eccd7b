''' <summary>
''' One field for sqlManager: column name, value, the tipoDatos that decides how getCampo renders
''' it, and whether it belongs to the WHERE part.
''' </summary>
Public Class sqlCampos
    Public nombreCampo As String
    Public tipoDato As tipoDatos
    Public valor As Object
    Public campoWhere As Boolean

    Public Sub New()
    End Sub


    Public Sub New(ByVal eNombreCampo As String, ByVal eTipo As tipoDatos, ByVal eValor As Object, Optional ByVal eCampoWhere As Boolean = False)
        nombreCampo = eNombreCampo
        tipoDato = eTipo
        valor = eValor
        campoWhere = eCampoWhere
    End Sub

End Class
