''' <summary>
''' F3 search of a grid column: the query, its key column and the parameter the typed text replaces.
''' </summary>
Public Class gridAuxiliar
    Public storedBusqueda As String
    Public campoClave As String
    Public nombreParametro As String = "@TEXTO"
End Class
