''' <summary>
''' Required-column rule of a grid column and its message.
''' </summary>
Public Class gridValidacion
    Public campoObligatorio As Boolean
    Public mensajeObligatorio As String
End Class
