' Holds medicine data, and every text field starts empty and every integer at zero, so no field
' begins as Nothing.
Imports ARQUITECTURA
Public Class medicamentosCE
    Inherits entidadBase
    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    Public Sub New()

    End Sub

    Public descripcion As String = ""
    Public composicion As String = ""
    Public apariencia As String = ""
    Public forma As Integer = 0
    Public color As Integer = 0
    Public codigoAuxiliar As String = ""
End Class
