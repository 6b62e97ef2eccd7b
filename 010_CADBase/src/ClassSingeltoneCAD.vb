''' <summary>
''' Holds one shared set of connection settings as plain strings: user, password, server and
''' database. The instancia getter creates an empty object the first time it is read while iCad is
''' Nothing. Its setter can replace the object, or set it to Nothing so the next read builds a fresh
''' empty one. The fields start as Nothing until they are assigned.
''' </summary>
Public Class ClassSingeltoneCAD

    Private mUsuario As String
    Private mContrasenya As String
    Private mServidor As String
    Private mBdd As String
    Private Shared iCad As ClassSingeltoneCAD


    Sub New()

    End Sub

    Public Shared Property instancia() As ClassSingeltoneCAD
        Get
            If iCad Is Nothing Then
                iCad = New ClassSingeltoneCAD
            End If

            Return iCad
        End Get
        Set(ByVal value As ClassSingeltoneCAD)
            iCad = value
        End Set
    End Property

    ''' <summary>
    ''' Lets a caller check whether settings already exist without the side effect of reading
    ''' instancia, which would create them.
    ''' </summary>
    Public Shared ReadOnly Property existeInstancia() As Boolean
        Get
            Return iCad IsNot Nothing
        End Get
    End Property


    Property usuario() As String
        Get
            Return mUsuario
        End Get
        Set(ByVal value As String)
            mUsuario = value
        End Set
    End Property

    Property contrasenya() As String
        Get
            Return mContrasenya
        End Get
        Set(ByVal value As String)
            mContrasenya = value
        End Set
    End Property

    Property servidor() As String
        Get
            Return mServidor
        End Get
        Set(ByVal value As String)
            mServidor = value
        End Set
    End Property

    Property bdd() As String
        Get
            Return mBdd
        End Get
        Set(ByVal value As String)
            mBdd = value
        End Set
    End Property

End Class
