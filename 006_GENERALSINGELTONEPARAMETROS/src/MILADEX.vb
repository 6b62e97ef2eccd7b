''' <summary>
'''  Singleton de los parámetros de milaDex
''' </summary>
Public Class MILADEX

  Private Shared mObj As MILADEX

  'BASE DE DATOS MILADEX
  Private mDataBase As String

  Public Property baseDatos As String
    Get
      Return mDataBase
    End Get
    Set(ByVal value As String)
      mDataBase = value
    End Set
  End Property

  ''' <summary>
  ''' Returns the one MILADEX, whose baseDatos holds the program's database.
  ''' </summary>
  Public Shared Property instancia() As MILADEX
    Get
      ' Built on first read; assigning Nothing makes the next read build a new one.
      If mObj Is Nothing Then
        mObj = New MILADEX
      End If
      Return mObj
    End Get
    Set(ByVal value As MILADEX)
      mObj = value
    End Set
  End Property

  Public Shared ReadOnly Property existeInstancia() As Boolean
    Get
      Return Not (mObj Is Nothing)
    End Get
  End Property

End Class
