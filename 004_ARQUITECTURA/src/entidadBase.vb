''' <summary>
''' Entity of a screen: its id, and whether the last load found its record.
''' </summary>
Public Class entidadBase
    Public id As Integer
    Public registroEncontrado As Boolean

    Public Sub New()
    End Sub

    Public Sub New(ByVal id As Integer)
        Me.id = id
    End Sub
End Class
