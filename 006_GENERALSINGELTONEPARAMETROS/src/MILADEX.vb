''' <summary>
'''  Singeltone para los Parametoari
''' </summary>
Public Class MILADEX

  Private Shared mObj As GESPROY

  'BASES DE DATOS GESPROY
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
  ''' Returns a GESPROY kept in this class's own shared field, separate from the one
  ''' GESPROY.instancia returns.
  ''' </summary>
  Public Shared Property instancia() As GESPROY
    Get
      ' Built on first read; assigning Nothing makes the next read build a new one.
      If mObj Is Nothing Then
        mObj = New GESPROY
      End If
      Return mObj
    End Get
    Set(ByVal value As GESPROY)
      mObj = value
    End Set
  End Property

  Public Shared ReadOnly Property existeInstancia() As Boolean
    Get
      Return Not (mObj Is Nothing)
    End Get
  End Property

End Class
