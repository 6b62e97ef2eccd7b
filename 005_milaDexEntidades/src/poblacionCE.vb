' Postal code, town and province strings on the base entity.
Imports ARQUITECTURA
Public Class poblacionCE
    Inherits entidadBase
    Public codigoPostal As String
    Public poblacion As String
    Public provincia As String
End Class
