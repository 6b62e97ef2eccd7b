''' <summary>
''' Holds a byte array by reference and exposes it three ways: as is, decoded as UTF-16
''' little-endian text, or as Base64. Each property call re-reads the array, so later changes to it
''' show through.
''' </summary>
Public Class RSAResult

    Private _Data As Byte()

    Public Sub New(ByVal Data As Byte())
        _Data = Data
    End Sub

    Public ReadOnly Property AsBytes() As Byte()
        Get
            Return _Data
        End Get
    End Property

    Public ReadOnly Property AsString() As String
        Get
            Dim enc As New System.Text.UnicodeEncoding
            Return enc.GetString(_Data)
        End Get
    End Property
    Public ReadOnly Property AsBase64String() As String
        Get
            AsBase64String = System.Convert.ToBase64String(_Data)
        End Get
    End Property

End Class
