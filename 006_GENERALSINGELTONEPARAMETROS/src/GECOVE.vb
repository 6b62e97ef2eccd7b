''' <summary>
''' Keeps one shared GECOVE with the connection settings: server, centre, user and exercise year.
''' The constructor reads the server and centre from a two-line file in a fixed folder.
''' actualizaInfo writes them back in the same order. The title and default date are built from
''' these values.
''' </summary>
Public Class GECOVE

  Private Shared mObj As GECOVE

  ' Para almacenar las propiedades
  Private mEjercicio As String
  Private Const rutaInfo As String = "c:\PRM_INFO"
  Private Const ficheroInfo As String = "\GECOVE.INF"

  Private mServidor As String = ""
  Private mCentro As Integer = 0

  Private mUsuario As String

  Public Sub New()


    Dim ruta As String
    Dim lineas As String()

    Dim blnPrueba As Boolean

    ' The exercise starts as the current calendar year in text form, so fechaPorDefecto gives a
    ' date until a caller changes ejercicio.
    mEjercicio = DateTime.Now.Year.ToString

    blnPrueba = Not IO.Directory.Exists(rutaInfo)

    ' When the folder is missing it is only created and no file is read, so the server stays ""
    ' and the centre stays 0.
    If blnPrueba Then
      IO.Directory.CreateDirectory(rutaInfo)
    Else
      ruta = rutaInfo & ficheroInfo
      blnPrueba = IO.File.Exists(ruta)
      If blnPrueba Then
        lineas = IO.File.ReadAllLines(ruta)
        ' Line one is the server and line two the centre. A file with fewer than two lines, or a
        ' non-numeric second line, makes this throw.
        mServidor = lineas(0)
        mCentro = CInt(lineas(1))
      End If
    End If

  End Sub

  Public Shared Property instancia() As GECOVE
    Get
      If mObj Is Nothing Then
        mObj = New GECOVE
      End If
      Return mObj
    End Get
    Set(ByVal value As GECOVE)
      mObj = value
    End Set
  End Property


  Public Shared ReadOnly Property existeInstancia() As Boolean
    Get
      Return Not (mObj Is Nothing)
    End Get
  End Property

  Public Property usuario As String
    Get
      Return mUsuario
    End Get
    Set(ByVal value As String)
      mUsuario = value
    End Set
  End Property

  Public Property bdd As String
    Get
      Return mServidor
    End Get
    Set(ByVal value As String)
      mServidor = value
    End Set
  End Property

  Public Property centro As Integer
    Get
      Return mCentro
    End Get
    Set(ByVal value As Integer)
      mCentro = value
    End Set
  End Property


  Public ReadOnly Property textoTitulo As String
    Get
      Return "Gecove 0.9.0 2012.01" & " EJERCICIO (" & ejercicio & ") (" & mUsuario & ")"
    End Get
  End Property

  Public ReadOnly Property fechaPorDefecto
    Get
      ' Checks the shared instance's ejercicio, not this object's. It returns "" for any other
      ' year, otherwise the current date and time, so the untyped property yields an Object.
      If (DateTime.Now.Year.ToString <> instancia.ejercicio) Then
        Return ""
      Else
        Return DateTime.Now
      End If
    End Get
  End Property

  Public Property ejercicio() As String
    Get
      Return mEjercicio
    End Get
    Set(ByVal value As String)
      mEjercicio = value
    End Set
  End Property

  Public Sub actualizaInfo()

    Dim ruta As String
    Dim lineas(1) As String

    Try

      lineas(0) = mServidor
      lineas(1) = mCentro.ToString

      ruta = rutaInfo & ficheroInfo
      ' Overwrites the file with the same line layout the constructor reads.
      IO.File.WriteAllLines(ruta, lineas)
    Catch ex As Exception
      Throw (ex)
    End Try

  End Sub

End Class
