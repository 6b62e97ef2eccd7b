' Reads and writes patient records as SQL strings run by the inherited objetoDatos. Saving a
' patient first turns its postal code, town and province into a town id through poblacionesCN,
' then inserts or updates depending on whether the id is zero. Lookups read the PACIENTE_POBLACION
' view by id or by a name fragment, and listaConPosologia returns the patients whose schedule
' covers a date.
Imports milaDex.Entidades
Imports ARQUITECTURA
Public Class pacientesCN
    Inherits claseBase

    Public Function listaConPosologia(ePaciente As Integer, eDoctor As Integer, eAgrupacion As Integer, eFecha As DateTime) As DataSet
        Try
            ' The date goes in as a #...# literal formatted with FORMATO_FECHA, and only schedules
            ' whose start and end enclose it count. DISTINCT gives one row per patient even if
            ' several schedules match.
            Dim consulta As String = "SELECT distinct PAC_ID, NOMBRE_COMPLETO FROM PACIENTE_POSOLOJIA WHERE #" & Format(eFecha, FORMATO_FECHA) & "# BETWEEN POS_FECHA_INI AND POS_FECHA_FIN"
            ' A zero argument means no filter on that column. For example, ePaciente 0 with
            ' eDoctor 5 appends only the DOC_ID condition.
            If ePaciente <> 0 Then
                consulta &= " AND PAC_ID = " & ePaciente.ToString
            End If
            If eDoctor <> 0 Then
                consulta &= " AND DOC_ID = " & eDoctor.ToString
            End If
            If eAgrupacion <> 0 Then
                consulta &= " AND AGR_ID = " & eAgrupacion.ToString
            End If

            Return objetoDatos.iSqlConsulta(consulta)

        Catch ex As Exception
            Throw ex
        End Try

    End Function
    Public Overrides Sub actualiza(oEntidad As entidadBase)
        Try
            Dim oPaciente As pacienteCE = oEntidad
            Dim oPoblaciones As New poblacionesCN
            Dim consulta As String

            ' A zero id inserts a new patient and any other id updates that row. Text values have
            ' single quotes doubled, and activo is stored as S or N. loadyUpdate runs while the
            ' string is built, so a new town is inserted before the patient statement executes.
            If oPaciente.id = 0 Then
                ' insertamos
                '
                consulta = "insert into paciente (pac_nombre, pac_apellido1, pac_apellido2, pac_direccion, pob_id, " & _
                            "pac_telefono, pac_email, pac_dni, pac_num_ins, pac_activo, doc_id, agr_id, pac_notas) values (" & _
                            "'" & Replace(oPaciente.nombre, "'", "''") & "','" & Replace(oPaciente.apellido1, "'", "''") & "','" & Replace(oPaciente.apellido2, "'", "''") & "','" & Replace(oPaciente.direccion, "'", "''") & "'," & _
                            oPoblaciones.loadyUpdate(oPaciente.codigoPostal, oPaciente.Poblacion, oPaciente.Provincia) & ",'" & _
                            Replace(oPaciente.telefono, "'", "''") & "','" & Replace(oPaciente.email, "'", "''") & "','" & Replace(oPaciente.dni, "'", "''") & "','" & Replace(oPaciente.numIns, "'", "''") & "','" & IIf(oPaciente.activo, "S", "N") & _
                            "'," & oPaciente.doctor & "," & oPaciente.agrupacion & ",'" & Replace(oPaciente.notas, "'", "''") & "')"
            Else
                ' actualizamos
                '
                consulta = "UPDATE PACIENTE SET PAC_NOMBRE = '" & Replace(oPaciente.nombre, "'", "''") & "', PAC_APELLIDO1 = '" & Replace(oPaciente.apellido1, "'", "''") & "',  " & _
                            "PAC_APELLIDO2 = '" & Replace(oPaciente.apellido2, "'", "''") & "', PAC_DIRECCION = '" & Replace(oPaciente.direccion, "'", "''") & "', POB_ID = " & oPoblaciones.loadyUpdate(oPaciente.codigoPostal, oPaciente.Poblacion, oPaciente.Provincia) & ", " & _
                            "PAC_TELEFONO = '" & Replace(oPaciente.telefono, "'", "''") & "', PAC_EMAIL = '" & Replace(oPaciente.email, "'", "''") & "', PAC_DNI = '" & Replace(oPaciente.dni, "'", "''") & "', PAC_NUM_INS = '" & Replace(oPaciente.numIns, "'", "''") & "', " & _
                            "PAC_ACTIVO = '" & IIf(oPaciente.activo, "S", "N") & "', DOC_ID = " & oPaciente.doctor & ", AGR_ID = " & oPaciente.agrupacion & ", PAC_NOTAS = '" & Replace(oPaciente.notas, "'", "''") & "' WHERE PAC_ID = " & oPaciente.id
            End If
            Me.objetoDatos.iSqlEjecuta(consulta)


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Wraps the id in an empty entity so load takes its id branch.
    ''' </summary>
    Public Function loadPorId(id As Integer) As DataSet
        Dim oPaciente As New pacienteCE
        oPaciente.id = id
        Return Me.load(oPaciente)
    End Function
    ''' <summary>
    ''' Ignores its argument and returns every patient, ordered by NOMBRE_COMPLETO.
    ''' </summary>
    Public Overrides Function lista(oEntidad As entidadBase) As DataSet
        Return Me.objetoDatos.iSqlConsulta("select * from PACIENTE_POBLACION order by NOMBRE_COMPLETO")
    End Function
    Public Function loadPorDoctor(idDoctor As Integer) As DataSet
        Return Me.objetoDatos.iSqlConsulta("select * from PACIENTE WHERE DOC_ID = " & idDoctor)
    End Function
    Public Overrides Function load(oEntidad As entidadBase) As DataSet
        Dim oPaciente As pacienteCE = oEntidad
        Dim resultado As DataSet = Nothing
        Try
            ' Select Case True runs the first true case, so a non-zero id wins over the name. If
            ' neither case applies, Nothing is returned.
            Select Case True
                ' cargamos por paciente
                Case oPaciente.id <> 0
                    resultado = Me.objetoDatos.iSqlConsulta("select * from PACIENTE_POBLACION where pac_id = " & oPaciente.id)
                Case oPaciente.nombre <> ""
                    ' The text is matched as a substring, wrapped in * wildcards, against the
                    ' first name and both surnames.
                    resultado = Me.objetoDatos.iSqlConsulta("select * from PACIENTE_POBLACION where pac_nombre like '*" & Replace(oPaciente.nombre, "'", "''") & "*' or pac_apellido1 like '*" & Replace(oPaciente.nombre, "'", "''") & "*' or pac_apellido2 like '*" & Replace(oPaciente.nombre, "'", "''") & "*'")

            End Select
        Catch ex As Exception
            Throw ex
        End Try
        Return resultado
    End Function

    Public Overrides Function busqueda(oTexto As String) As DataSet
        ' Returns Nothing for any text.
        Return Nothing
    End Function

    Public Overrides Sub delete(oEntidad As entidadBase)
        ' Only the id of the entity is used.
        objetoDatos.iSqlEjecuta("delete from PACIENTE where pac_id = " & oEntidad.id)
    End Sub
End Class
