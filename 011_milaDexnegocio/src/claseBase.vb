' Base class for the business classes below. The constructor hands the base the database from the
' shared parameters instance and the fixed string "Talmetix". Subclasses inherit empty update and
' delete overrides and lista and load overrides that return Nothing, so each subclass replaces
' only what it uses.
Imports ARQUITECTURA
Imports GENERAL.SINGELTONE.PARAMETROS

Public MustInherit Class claseBase : Inherits ARQUITECTURA.claseBase
    ''' <summary>
    ''' Year-first pattern that subclasses use to write dates inside #...# literals in their SQL
    ''' text.
    ''' </summary>
    Public Const FORMATO_FECHA As String = "yyyy/MM/dd"
    Public Sub New()
        ' Every subclass connects to the database held by the shared parameters instance.
        MyBase.New(GENERAL.SINGELTONE.PARAMETROS.MILADEX.instancia.baseDatos, "Talmetix")
    End Sub

    Public Overrides Sub actualiza(oEntidad As ARQUITECTURA.entidadBase)

    End Sub

    Public Overrides Sub delete(oEntidad As ARQUITECTURA.entidadBase)

    End Sub

    Public Overrides Function lista(oEntidad As ARQUITECTURA.entidadBase) As System.Data.DataSet
        Return Nothing
    End Function

    Public Overrides Function load(oEntidad As ARQUITECTURA.entidadBase) As System.Data.DataSet
        Return Nothing
    End Function
End Class
