' Works on the medicamentos table. actualiza always inserts a new row built from the entity.
' delete and load match rows by the entity's id. loadId runs the same query as load, but takes a
' plain integer. lista returns every row, and busqueda returns Nothing.
Imports ARQUITECTURA
Imports milaDex.Entidades
Public Class medicamentosCN : Inherits claseBase
    Public Overrides Sub actualiza(ByVal oEntidad As entidadBase)
        ' The cast requires a medicamentosCE. There is no branch on id, so saving an existing
        ' medicine adds a duplicate row.
        Dim medicamento As medicamentosCE = oEntidad

        ' The text fields are quoted with their quotes doubled. forma and color are concatenated
        ' unquoted, so the SQL treats them as numbers.
        objetoDatos.iSqlEjecuta("insert into medicamentos (med_descripcion, med_composicion, med_apariencia, med_forma, med_color, med_cod_aux) values ('" & Replace(medicamento.descripcion, "'", "''") & "', '" & Replace(medicamento.composicion, "'", "''") & "','" & Replace(medicamento.apariencia, "'", "''") & "'," & medicamento.forma & "," & medicamento.color & ",'" & Replace(medicamento.codigoAuxiliar, "'", "''") & "')")

    End Sub

    Public Overrides Sub delete(oEntidad As entidadBase)
        objetoDatos.iSqlEjecuta("delete from medicamentos where med_id = " & oEntidad.id)
    End Sub

    Public Overrides Function lista(oEntidad As entidadBase) As System.Data.DataSet
        Return objetoDatos.iSqlConsulta("select * from medicamentos")
    End Function

    Public Overrides Function load(oEntidad As entidadBase) As System.Data.DataSet
        Return objetoDatos.iSqlConsulta("select * from medicamentos where med_id = " & oEntidad.id)
    End Function

    Public Function loadId(ByVal id As Integer) As DataSet
        Return objetoDatos.iSqlConsulta("select * from medicamentos where med_id = " & id)
    End Function

    Public Overrides Function busqueda(ByVal oTexto As String) As System.Data.DataSet
        Return Nothing
    End Function
End Class
