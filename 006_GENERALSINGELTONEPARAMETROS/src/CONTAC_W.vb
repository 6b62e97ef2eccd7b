Public Class CONTAC_W

#Region "Miembros Privados"

  Private mDatos As DataSet                     ' Conjunto de datos

  Private mRelease As Boolean = False ' TRUE => Compilación para dar a un cliente
                                      ' FALSE => Compilación para uso interno (desarrollo)

#End Region

#Region "Métodos y propiedades Públicas"

  Public Property esRelease As Boolean
    Get
      esRelease = mRelease
    End Get
    Set(ByVal value As Boolean)
      mRelease = value
    End Set
  End Property

  ' Propiedad instancia publica
  Private Shared mObj As CONTAC_W
  ''' <summary>
  ''' Assigning Nothing makes the next read build a new one, with esRelease back to False.
  ''' </summary>
  Public Shared Property instancia() As CONTAC_W
    Get
      'Crea la instancia si no existe
      If mObj Is Nothing Then
        mObj = New CONTAC_W
      End If
      instancia = mObj
    End Get
    Set(ByVal value As CONTAC_W)
      mObj = value
    End Set
  End Property

  ' Indica si ya existe una instancia 
  Public Shared ReadOnly Property existeInstancia() As Boolean
    Get
      ' Lets callers test for an instance without creating one, since reading instancia always
      ' creates it.
      existeInstancia = Not (mObj Is Nothing)
    End Get
  End Property

#End Region

End Class
