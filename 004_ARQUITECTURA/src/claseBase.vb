''' <summary>
''' Business class of a screen, over the Access database file servidor opened with contrasenya.
''' </summary>
Public MustInherit Class claseBase
    Public objetoDatos As CAD.Base.interficies.iBaseAccesoDatos

    Public Sub New(ByVal servidor As String, ByVal contrasenya As String)
        Dim oAcces As New CAD.Base.conexiones.ClassDatosAcces
        oAcces.mUbicacionBaseDatos = servidor
        oAcces.contrasenya = contrasenya
        objetoDatos = oAcces
    End Sub

    Public MustOverride Sub actualiza(oEntidad As entidadBase)
    Public MustOverride Sub delete(oEntidad As entidadBase)
    Public MustOverride Function lista(oEntidad As entidadBase) As DataSet
    Public MustOverride Function load(oEntidad As entidadBase) As DataSet
    Public MustOverride Function busqueda(oTexto As String) As DataSet
End Class
