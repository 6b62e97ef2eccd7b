' Stores towns and turns a postal code and town name into a town id, inserting the town when no
' row matches.
Imports milaDex.Entidades
Imports ARQUITECTURA
Public Class poblacionesCN
    Inherits claseBase

    ''' <summary>
    ''' Only inserts, with quotes doubled; loadyUpdate calls it after finding no match.
    ''' </summary>
    Public Overrides Sub actualiza(oEntidad As entidadBase)
        Dim oPoblacion As poblacionCE = oEntidad
        Me.objetoDatos.iSqlEjecuta("insert into poblaciones (POB_CODPOS, POB_DESCRIPCION, POB_PROVINCIA) VALUES " & _
                                   "('" & Replace(oPoblacion.codigoPostal, "'", "''") & "','" & Replace(oPoblacion.poblacion, "'", "''") & "','" & Replace(oPoblacion.provincia, "'", "''") & "')")
    End Sub
    ''' <summary>
    ''' Matching uses postal code and town name only; province is written on insert but not
    ''' compared. With no match, it inserts the town and calls itself to read back the new POB_ID.
    ''' </summary>
    Public Function loadyUpdate(eCodigoPostal As String, ePoblacion As String, eProvincia As String) As Integer
        Dim resultado As Integer = 0
        Try
            Dim rs As DataSet
            rs = Me.objetoDatos.iSqlConsulta("SELECT * FROM POBLACIONES WHERE POB_CODPOS = '" & Replace(eCodigoPostal, "'", "''") & "' AND POB_DESCRIPCION = '" & Replace(ePoblacion, "'", "''") & "'")
            If rs.Tables(0).Rows.Count > 0 Then
                ' If several rows match, the first one's id is returned.
                resultado = rs.Tables(0).Rows(0)("POB_ID")
            Else
                Dim Poblacion As New poblacionCE
                Poblacion.codigoPostal = eCodigoPostal
                Poblacion.poblacion = ePoblacion
                Poblacion.provincia = eProvincia
                Me.actualiza(Poblacion)
                resultado = Me.loadyUpdate(eCodigoPostal, ePoblacion, eProvincia)
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return resultado
    End Function

    Public Overrides Function busqueda(oTexto As String) As DataSet
        Return Nothing
    End Function
End Class
