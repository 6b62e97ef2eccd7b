' Keeps one shared AGVISITAS that carries a DataSet for other code to fill and read. Reading
' instancia builds the object the first time it is needed. Assigning instancia replaces it, and
' assigning Nothing clears it, so the next read builds a fresh object with an empty container.
Imports System.Xml

Public Class AGVISITAS

#Region "Miembros Privados"

  Private mDatos As DataSet                     ' Conjunto de datos

  Public Enum tipoCad
    xml = 0
  End Enum

#End Region

#Region "Campos Públicos"

  Private Shared mObj As AGVISITAS
  Public ReadOnly Property tipoCADenUso As tipoCad
    Get
      ' Always returns xml, the only member of tipoCad, whatever mDatos holds.
      Return tipoCad.xml
    End Get
  End Property

  Public Property contenedorDatos As DataSet
    Get
      Return mDatos
    End Get
    Set(ByVal value As DataSet)
      mDatos = value
    End Set
  End Property

  ''' <summary>
  ''' Propiedad instancia publica
  ''' </summary>
  Public Shared Property instancia() As AGVISITAS
    Get
      If mObj Is Nothing Then
        mObj = New AGVISITAS
      End If
      Return mObj
    End Get
    Set(ByVal value As AGVISITAS)
      mObj = value
    End Set
  End Property

  ''' <summary>
  ''' Indica si ya existe una instancia 
  ''' </summary>
  Public Shared ReadOnly Property existeInstancia() As Boolean
    Get
      ' Only inspects the shared field, so unlike reading instancia it never creates the object.
      Return Not (mObj Is Nothing)
    End Get
  End Property

#End Region

End Class
