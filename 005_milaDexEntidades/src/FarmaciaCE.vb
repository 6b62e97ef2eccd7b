' Carries name, telephone and address strings on the shared base entity.
Imports ARQUITECTURA
Public Class FarmaciaCE
    Inherits entidadBase
    Public nombre As String
    Public telefono As String
    Public direccion As String
End Class
