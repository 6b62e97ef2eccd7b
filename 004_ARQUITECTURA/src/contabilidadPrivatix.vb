''' <summary>
''' An empty class with no members or behaviour.
''' </summary>
Public Class contabilidadPrivatix

End Class
