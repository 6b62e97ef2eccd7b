''' <summary>
''' Keeps one shared GESPROY that holds the server, user and access text for its databases. Reading
''' instancia builds it on first use. Assigning it replaces or clears the object.
''' </summary>
Public Class GESPROY
  Private Shared mObj As GESPROY

  'BASES DE DATOS GESPROY
  Private mUsuario As String
  Private mServidor As String
  Private mAcceso As String

  Public Property servidor As String
    Get
      Return mServidor
    End Get
    Set(ByVal value As String)
      mServidor = value
    End Set
  End Property

  Public Property USUARIO As String
    Get
      Return mUsuario
    End Get
    Set(ByVal value As String)
      mUsuario = value
    End Set
  End Property

  Public Property ACCESO As String
    Get
      Return mAcceso
    End Get
    Set(ByVal value As String)
      mAcceso = value
    End Set
  End Property


  ''' <summary>
  ''' Built on first read.
  ''' </summary>
  Public Shared Property instancia() As GESPROY
    Get
      ' After instancia is set to Nothing, the next read builds a new object whose three values
      ' are all Nothing.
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
      ' Only reports whether the object exists and never creates it.
      Return Not (mObj Is Nothing)
    End Get
  End Property

End Class
