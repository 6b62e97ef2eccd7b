' Reads and writes rows of the TABLAS_AUXILIARES table through the inherited objetoDatos, building
' each SQL string from entity fields. The overridden methods first pass the incoming entity
' through convierte, so mEntidad holds the last entity given and must be set before its fields are
' read. loadFarmacia and loadMantenimiento build on lista for a fixed tipo and turn the rows into
' a FarmaciaCE or a single value.
Imports milaDex.Entidades
Imports ARQUITECTURA
Public Class tablasAuxiliaresCN
    Inherits claseBase
    Private mEntidad As tablasAuxiliaresCE


    ''' <summary>
    ''' The implicit narrowing assignment throws at run time if the entity is not a
    ''' tablasAuxiliaresCE.
    ''' </summary>
    Private Sub convierte(ByVal oEntidad As entidadBase)
        mEntidad = oEntidad
    End Sub

    Public Overrides Sub actualiza(oEntidad As entidadBase)
        convierte(oEntidad)
        Dim sSql As String
        ' An id of 0 marks a new row that takes tipo, description and codAux; an existing row only
        ' has its description changed.
        If mEntidad.id = 0 Then
            ' Doubling single quotes keeps the text inside the SQL literal, so O'Neil is sent as
            ' O''Neil.
            sSql = "INSERT INTO TABLAS_AUXILIARES (TAB_TIPO, TAB_DESCRIPCION, TAB_COD_AUX) VALUES (" & mEntidad.tipo & ",'" & Replace(mEntidad.descripcion, "'", "''") & "','" & Replace(mEntidad.codAux, "'", "''") & "')"
        Else
            sSql = "UPDATE TABLAS_AUXILIARES SET TAB_DESCRIPCION = '" & Replace(mEntidad.descripcion, "'", "''") & "' WHERE TAB_ID = " & mEntidad.id
        End If
        objetoDatos.iSqlEjecuta(sSql)
    End Sub
    Public Overrides Sub delete(oEntidad As entidadBase)
        objetoDatos.iSqlEjecuta("delete * from tablas_auxiliares where tab_id = " & oEntidad.id)
    End Sub
    Public Function listaId(ByVal id As Integer) As DataSet
        Return (objetoDatos.iSqlConsulta("select * from tablas_auxiliares where tab_tipo = " & id))
    End Function
    Public Overrides Function lista(oEntidad As entidadBase) As System.Data.DataSet
        convierte(oEntidad)
        Return (objetoDatos.iSqlConsulta("select * from tablas_auxiliares where tab_tipo = " & mEntidad.tipo))
    End Function
    Public Overrides Function load(oEntidad As entidadBase) As System.Data.DataSet
        convierte(oEntidad)
        Return (objetoDatos.iSqlConsulta("select * from tablas_auxiliares where tab_id = " & mEntidad.id))
    End Function
    Public Function loadId(ByVal id As Integer) As DataSet
        Return (objetoDatos.iSqlConsulta("select * from tablas_auxiliares where tab_id = " & id))
    End Function
    Public Overrides Function busqueda(oTexto As String) As System.Data.DataSet
        Return Nothing
    End Function

    Public Function loadFarmacia() As FarmaciaCE
        Dim oTabla As New tablasAuxiliaresCE
        Dim oFarmacia As New FarmaciaCE
        oTabla.tipo = 6
        Dim oTa As DataSet
        oTa = Me.lista(oTabla)
        ' Codes other than "0", "1" and "2" are ignored, a repeated code lets the later row win,
        ' and a missing code leaves that field unset.
        For Each roTab As DataRow In oTa.Tables(0).Rows
            Dim voValor As Object = roTab("TAB_COD_AUX")
            If voValor = "0" Then
                oFarmacia.nombre = roTab("TAB_DESCRIPCION")
            ElseIf voValor = "1" Then
                oFarmacia.telefono = roTab("TAB_DESCRIPCION")
            ElseIf voValor = "2" Then
                oFarmacia.direccion = roTab("TAB_DESCRIPCION")
            End If
        Next
        Return oFarmacia
    End Function

    Public Function loadMantenimiento() As Integer
        Dim oCNa As New tablasAuxiliaresCN
        Dim oTabla As New tablasAuxiliaresCE
        oTabla.tipo = 8
        Dim oTa As DataSet
        oTa = oCNa.lista(oTabla)
        ' Only the first row's description is returned, converted to Integer; with no rows the
        ' result is 0.
        For Each roTab As DataRow In oTa.Tables(0).Rows
            Return roTab("TAB_DESCRIPCION")
        Next
        Return 0
    End Function
End Class
