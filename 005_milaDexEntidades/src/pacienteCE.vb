' Plain data fields on the base entity with no initializers, so strings start as Nothing, dates as
' the default Date and numbers as zero until a caller fills them.
Imports ARQUITECTURA
Public Class pacienteCE
    Inherits entidadBase
    Public nombre As String
    Public apellido1 As String
    Public apellido2 As String
    Public direccion As String
    Public codigoPostal As String
    Public Poblacion As String
    Public Provincia As String
    Public telefono As String
    Public email As String
    Public dni As String
    Public numIns As String
    Public activo As Boolean
    Public doctor As Integer
    Public agrupacion As Integer
    Public notas As String
    Public fechaAlta As Date
    Public usuarioAlta As Integer
    Public fechaBaja As Date
    Public usuarioBaja As Integer
End Class
