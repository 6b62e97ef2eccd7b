' A type number, a description and a codAux string on the base entity.
Imports ARQUITECTURA

Public Class tablasAuxiliaresCE
    Inherits entidadBase
    Public tipo As Integer
    Public descripcion As String
    Public codAux As String
End Class
