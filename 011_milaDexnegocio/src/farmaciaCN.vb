' Stores a single pharmacy's name, phone and address as three TABLAS_AUXILIARES rows with TAB_TIPO
' 6. The three rows are told apart by TAB_COD_AUX '0', '1' and '2'. actualiza inserts these rows
' or rewrites them. load returns all type-6 rows, and the caller maps each value back by its code.
' delete does nothing, and lista and busqueda return Nothing.
Imports ARQUITECTURA
Imports milaDex.Entidades
Public Class farmaciaCN : Inherits claseBase
    Public Overrides Sub actualiza(oEntidad As ARQUITECTURA.entidadBase)
        ' The cast requires a FarmaciaCE. Any other entidadBase fails here at run time.
        Dim farmacia As FarmaciaCE = oEntidad
        ' An id of 0 means the pharmacy is not yet saved. Each call with id 0 adds another set of
        ' three rows; it does not replace the existing ones.
        If farmacia.id = 0 Then
            ' Single quotes are doubled so text inside the SQL literal stays intact, for example
            ' it's becomes it''s.
            objetoDatos.iSqlEjecuta("INSERT INTO TABLAS_AUXILIARES (TAB_TIPO, TAB_DESCRIPCION, TAB_COD_AUX) VALUES (6,'" & Replace(farmacia.nombre, "'", "''") & "','0')")
            objetoDatos.iSqlEjecuta("INSERT INTO TABLAS_AUXILIARES (TAB_TIPO, TAB_DESCRIPCION, TAB_COD_AUX) VALUES (6,'" & Replace(farmacia.telefono, "'", "''") & "','1')")
            objetoDatos.iSqlEjecuta("INSERT INTO TABLAS_AUXILIARES (TAB_TIPO, TAB_DESCRIPCION, TAB_COD_AUX) VALUES (6,'" & Replace(farmacia.direccion, "'", "''") & "','2')")
        Else
            ' The WHERE clause uses only the type and code, never the entity id. Each update
            ' therefore rewrites every type-6 row with that code.
            objetoDatos.iSqlEjecuta("UPDATE TABLAS_AUXILIARES SET TAB_DESCRIPCION = '" & Replace(farmacia.nombre, "'", "''") & "' WHERE TAB_TIPO = 6 AND TAB_COD_AUX = '0'")
            objetoDatos.iSqlEjecuta("UPDATE TABLAS_AUXILIARES SET TAB_DESCRIPCION = '" & Replace(farmacia.telefono, "'", "''") & "' WHERE TAB_TIPO = 6 AND TAB_COD_AUX = '1'")
            objetoDatos.iSqlEjecuta("UPDATE TABLAS_AUXILIARES SET TAB_DESCRIPCION = '" & Replace(farmacia.direccion, "'", "''") & "' WHERE TAB_TIPO = 6 AND TAB_COD_AUX = '2'")
        End If

    End Sub

    Public Overrides Sub delete(oEntidad As ARQUITECTURA.entidadBase)

    End Sub

    Public Overrides Function lista(oEntidad As ARQUITECTURA.entidadBase) As System.Data.DataSet
        Return Nothing
    End Function

    Public Overrides Function load(oEntidad As ARQUITECTURA.entidadBase) As System.Data.DataSet
        Return objetoDatos.iSqlConsulta("select TAB_DESCRIPCION, TAB_COD_AUX, TAB_ID from TABLAS_AUXILIARES where TAB_TIPO = 6")
    End Function

    Public Overrides Function busqueda(oTexto As String) As System.Data.DataSet
        Return Nothing
    End Function
End Class
