''' <summary>
''' Stores, reads and deletes patients' medication schedules and turns them into a weekly sheet.
''' Periodicity codes are L, M, X, J, V, S and D for one weekday, E for every day, and P for every
''' given number of days from the start date. semana walks Monday to Sunday, reads each day's active
''' schedules with loadPorPaciente and keeps those validaFecha accepts. It merges them into
''' posolojia detalle rows, with medicine details from medicamentosCN. semanaPorId supplies semana
''' with the patient and date of a record read through etiquetasCN.
''' </summary>
Public Class posologiaCN
    Inherits claseBase


    ''' <summary>
    ''' Moves forward until the requested weekday and counts eFecha itself. A Wednesday with V
    ''' returns the Friday two days later, a Friday with V returns itself, and an unknown letter
    ''' returns eFecha unchanged.
    ''' </summary>
    Public Function decideDia(eFecha As DateTime, tipo As String) As DateTime
        Dim fdev As DateTime = eFecha
        Select Case tipo
            Case "L"
                While fdev.DayOfWeek <> DayOfWeek.Monday
                    fdev = fdev.AddDays(1)
                End While
            Case "M"
                While fdev.DayOfWeek <> DayOfWeek.Tuesday
                    fdev = fdev.AddDays(1)
                End While
            Case "X"
                While fdev.DayOfWeek <> DayOfWeek.Wednesday
                    fdev = fdev.AddDays(1)
                End While
            Case "J"
                While fdev.DayOfWeek <> DayOfWeek.Thursday
                    fdev = fdev.AddDays(1)
                End While
            Case "V"
                While fdev.DayOfWeek <> DayOfWeek.Friday
                    fdev = fdev.AddDays(1)
                End While
            Case "S"
                While fdev.DayOfWeek <> DayOfWeek.Saturday
                    fdev = fdev.AddDays(1)
                End While
            Case "D"
                While fdev.DayOfWeek <> DayOfWeek.Sunday
                    fdev = fdev.AddDays(1)
                End While
        End Select
        Return fdev
    End Function
    ''' <summary>
    ''' Weekday letters check only the weekday of eFechaSolicitud, and E always applies. Any other
    ''' code, including an unknown one, returns False.
    ''' </summary>
    Public Function validaFecha(eFechaInicio As DateTime, eFechaSolicitud As DateTime, tipo As String, Optional eDias As Integer = 0) As Boolean
        Dim resultado As Boolean = False
        Dim n As Integer
        Select Case tipo
            Case "E"
                resultado = True
            Case "L"
                If eFechaSolicitud.DayOfWeek = DayOfWeek.Monday Then resultado = True
            Case "M"
                If eFechaSolicitud.DayOfWeek = DayOfWeek.Tuesday Then resultado = True
            Case "X"
                If eFechaSolicitud.DayOfWeek = DayOfWeek.Wednesday Then resultado = True
            Case "J"
                If eFechaSolicitud.DayOfWeek = DayOfWeek.Thursday Then resultado = True
            Case "V"
                If eFechaSolicitud.DayOfWeek = DayOfWeek.Friday Then resultado = True
            Case "S"
                If eFechaSolicitud.DayOfWeek = DayOfWeek.Saturday Then resultado = True
            Case "D"
                If eFechaSolicitud.DayOfWeek = DayOfWeek.Sunday Then resultado = True
            Case "P"
                ' A zero or negative day count never applies, which also keeps Mod from dividing
                ' by zero.
                If eDias > 0 Then
                    ' DateDiff gives start minus request, which is negative once the request is
                    ' after the start. A zero remainder means a whole number of periods. With a
                    ' start on the 1st and eDias 3, the 7th gives -6 Mod 3 = 0 and applies, while
                    ' the 8th gives -7 Mod 3 = -1 and does not.
                    n = DateDiff(DateInterval.Day, eFechaSolicitud, eFechaInicio)
                    If (n Mod eDias) = 0 Then
                        resultado = True
                    End If
                End If
        End Select
        Return resultado
    End Function
    ' Funciones responsables de las operaciones a realizar con la entidad
    '
    Public Overrides Sub delete(oEntidad As ARQUITECTURA.entidadBase)
        Me.objetoDatos.iSqlEjecuta("DELETE * FROM POSOLOJIA WHERE POS_ID = " & oEntidad.id)
    End Sub
    ''' <summary>
    ''' Removes every schedule of one patient; deletePorMedicamento does the same for one medicine.
    ''' </summary>
    Public Sub deletePorPaciente(iPaciente As Integer)
        Me.objetoDatos.iSqlEjecuta("DELETE * FROM POSOLOJIA WHERE PAC_ID = " & iPaciente)
    End Sub
    Public Sub deletePorMedicamento(iMedicamento As Integer)
        Me.objetoDatos.iSqlEjecuta("DELETE * FROM POSOLOJIA WHERE MED_ID = " & iMedicamento)
    End Sub

    ''' <summary>
    ''' Returns the patient's schedules whose date range encloses eFecha; semana calls it once for
    ''' each day of the week.
    ''' </summary>
    Public Function loadPorPaciente(iPaciente As Integer, eFecha As DateTime) As DataSet
        Try
            Dim SQL As String = "SELECT * FROM POSOLOJIA WHERE PAC_ID = " & iPaciente & " AND #" & Format(eFecha, FORMATO_FECHA) & "# BETWEEN POS_FECHA_INI AND POS_FECHA_FIN"
            Return Me.objetoDatos.iSqlConsulta(SQL)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Sub actualiza(oEntidad As ARQUITECTURA.entidadBase)
        Try
            Dim oPosologia As milaDex.Entidades.posologiaCE
            Dim consulta As String

            oPosologia = oEntidad

            If oPosologia.id = 0 Then
                ' Quantities are written with any comma turned into a dot, so 0,5 under a
                ' decimal-comma culture becomes 0.5 and is not split into two SQL values.
                consulta = "insert into POSOLOJIA (PAC_ID, MED_ID, POS_PERIODICIDAD, POS_NUMERO_DIAS, POS_FECHA_ini, POS_FECHA_FIN, POS_CANT_MANY, POS_CANT_MEDIO, POS_CANT_TARDE, POS_CANT_NOCHE, POS_FUERA_SPD) " & _
                                    "VALUES (" & oPosologia.idPaciente & "," & oPosologia.medicamento & ",'" & Replace(oPosologia.periodicidad, "'", "''") & "'," & oPosologia.numeroDias & _
                                    ",#" & Format(oPosologia.fechaIni, FORMATO_FECHA) & "#,#" & Format(oPosologia.fechaFin, FORMATO_FECHA) & "#," & _
                                    oPosologia.cantManyana.ToString.Replace(",", ".") & "," & oPosologia.cantMediodia.ToString.Replace(",", ".") & "," & oPosologia.cantTarde.ToString.Replace(",", ".") & "," & _
                                    oPosologia.cantNoche.ToString.Replace(",", ".") & ",'" & Replace(oPosologia.fueraBlister, "'", "''") & "')"
            Else
                consulta = "update POSOLOJIA SET PAC_ID = " & oPosologia.idPaciente & ", MED_ID = " & oPosologia.medicamento & ", POS_PERIODICIDAD = '" & Replace(oPosologia.periodicidad, "'", "''") & _
                                                 "', POS_NUMERO_DIAS = " & oPosologia.numeroDias & ", POS_FECHA_INI = #" & Format(oPosologia.fechaIni, FORMATO_FECHA) & "#, POS_FECHA_FIN = #" & _
                                                 Format(oPosologia.fechaFin, FORMATO_FECHA) & "#, POS_CANT_MANY = " & oPosologia.cantManyana.ToString.Replace(",", ".") & ", POS_CANT_MEDIO = " & oPosologia.cantMediodia.ToString.Replace(",", ".") & ", POS_CANT_TARDE = " & _
                                                 oPosologia.cantTarde.ToString.Replace(",", ".") & ",  POS_CANT_NOCHE = " & oPosologia.cantNoche.ToString.Replace(",", ".") & ", POS_FUERA_SPD = '" & Replace(oPosologia.fueraBlister, "'", "''") & "' WHERE POS_ID = " & oPosologia.id
            End If

            Me.objetoDatos.iSqlEjecuta(consulta)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Function listaPosologia(iPaciente As Integer) As DataSet
        Return Me.objetoDatos.iSqlConsulta("SELECT * FROM PACIENTE_POSOLOJIA WHERE PAC_ID = " & iPaciente & " ORDER BY POS_FECHA_INI")
    End Function
    ''' <summary>
    ''' Reads one schedule by id; the entity's other fields are ignored.
    ''' </summary>
    Public Overrides Function load(oEntidad As ARQUITECTURA.entidadBase) As DataSet
        Return Me.objetoDatos.iSqlConsulta("select * from posolojia where pos_id = " & oEntidad.id)
    End Function

    Public Overrides Function busqueda(oTexto As String) As DataSet
        Return Nothing
    End Function
    ''' <summary>
    ''' Steps back to the Monday of eFecha's week, counting eFecha itself. A Sunday goes back six
    ''' days, a Monday returns as is, and the time of day is kept.
    ''' </summary>
    Public Function fechaSpd(eFecha As DateTime) As DateTime

        Dim fdev As DateTime = eFecha
        While fdev.DayOfWeek <> DayOfWeek.Monday
            fdev = fdev.AddDays(-1)
        End While
        Return fdev
    End Function
    Public Function semanaPorId(eIdSpd As Integer) As posolojia
        ' buscamos el spd
        '
        Dim oEtiquetasCN As New etiquetasCN
        Dim rsSPDS As System.Data.DataSet = oEtiquetasCN.loadPorId(eIdSpd)
        ' An unknown id raises an exception instead of giving an empty week.
        If rsSPDS.Tables(0).Rows.Count = 0 Then
            Throw New Exception("Error : no se ha podido localizar el spd id " & eIdSpd)
        End If
        ' Only the first row's pac_id and SPD_FECHA_SPD are used.
        Return Me.semana(rsSPDS.Tables(0).Rows(0)("pac_id"), rsSPDS.Tables(0).Rows(0)("SPD_FECHA_SPD"))
    End Function
    ''' <summary>
    ''' Builds the weekly sheet from Monday through Sunday. Schedules with the same medicine, the
    ''' same four quantities and the same fueraSPD value share one row, which lists the days they
    ''' apply. A schedule counts only on the days validaFecha accepts for its periodicity.
    ''' </summary>
    Public Function semana(ePaciente As Integer, eFecha As DateTime) As posolojia
        Dim oSPD As New posolojia
        Dim vblFecha As DateTime
        Dim Fin As Boolean
        Dim oMedicamentos As medicamentosCN
        Try
            vblFecha = eFecha
            Fin = False
            oMedicamentos = New medicamentosCN
            ' Colocamos al paciente en un principio de la semana
            '
            vblFecha = Me.fechaSpd(vblFecha)
            ' The loop stops once vblFecha reaches the next Monday, so it runs seven times.
            While Not Fin
                Dim rs As DataSet = Me.loadPorPaciente(ePaciente, vblFecha)
                Dim oNewRow As posolojia.detalleRow
                ' montamos el dataset
                '
                For Each rw As DataRow In rs.Tables(0).Rows
                    ' A schedule can be in its date range yet not apply that day, such as a weekly
                    ' one on another weekday. POS_NUMERO_DIAS is passed for the P code.
                    If Not Me.validaFecha(rw("POS_FECHA_INI"), vblFecha, rw("POS_PERIODICIDAD"), rw("POS_NUMERO_DIAS")) Then Continue For
                    ' Rows are identified by medicine, the four quantities and fueraspd. Decimal
                    ' commas become dots because DataTable.Select expressions read numbers with a
                    ' dot.
                    Dim Filtro As String = "idmedicamento = " & rw("MED_ID") & " and MANYANA = " & rw("pos_cant_many").ToString.Replace(",", ".") & " and mediodia = " & _
                                        rw("pos_cant_medio").ToString.Replace(",", ".") & " and tarde = " & _
                                        rw("pos_cant_tarde").ToString.Replace(",", ".") & " and noche = " & rw("pos_cant_noche").ToString.Replace(",", ".") & " and fueraspd = '" & rw("POS_FUERA_SPD") & "'"
                    Dim rwBuscadas() As DataRow = oSPD.detalle.Select(Filtro)
                    ' A match means the schedule already has a row this week, so only the day
                    ' letter may be added.
                    If rwBuscadas.Length = 1 Then
                        Dim letra As String = diaSemanaLetra(vblFecha)
                        ' Stops a letter being added twice when two identical schedules both apply
                        ' on one day.
                        If rwBuscadas(0)("DIASSEMANA").ToString.Contains(letra) = False Then
                            rwBuscadas(0)("DIASSEMANA") = rwBuscadas(0)("DIASSEMANA") & diaSemanaLetra(vblFecha)
                            ' Letters are appended Monday to Sunday, so the text equals LMXJVSD
                            ' only when the row covers all seven days. It is then cleared, so an
                            ' empty DIASSEMANA means every day.
                            If rwBuscadas(0)("DIASSEMANA") = "LMXJVSD" Then rwBuscadas(0)("DIASSEMANA") = ""
                            rwBuscadas(0).AcceptChanges()
                        End If

                    Else
                        ' With no match, a new row takes the medicine's description and appearance
                        ' from medicamentosCN and the current day's letter.
                        oNewRow = oSPD.detalle.NewdetalleRow
                        Dim rsMedicamento As DataSet = oMedicamentos.loadId(rw("MED_ID"))

                        oNewRow.idMedicamento = rw("MED_ID")
                        oNewRow.Descripcion = rsMedicamento.Tables(0).Rows(0)("med_descripcion")
                        oNewRow.Apariencia = rsMedicamento.Tables(0).Rows(0)("MED_APARIENCIA")
                        oNewRow.Manyana = rw("pos_cant_many")
                        oNewRow.MedioDia = rw("pos_cant_medio")
                        oNewRow.Tarde = rw("pos_cant_tarde")
                        oNewRow.Noche = rw("pos_cant_noche")
                        oNewRow.FueraSPD = rw("pos_fuera_spd")
                        oNewRow.DiasSemana = diaSemanaLetra(vblFecha)
                        oSPD.detalle.AdddetalleRow(oNewRow)
                    End If

                Next
                vblFecha = vblFecha.AddDays(1)

                If vblFecha.DayOfWeek = DayOfWeek.Monday Then Fin = True
            End While
        Catch ex As Exception
            Throw ex
        End Try

        Return oSPD
    End Function
    ''' <summary>
    ''' Gives the letter code shared by periodicity and DIASSEMANA, with X for Wednesday and D for
    ''' Sunday.
    ''' </summary>
    Public Function diaSemanaLetra(eFecha As DateTime) As String
        Dim letra As String = ""
        Select Case eFecha.DayOfWeek
            Case DayOfWeek.Monday
                letra = "L"
            Case DayOfWeek.Tuesday
                letra = "M"
            Case DayOfWeek.Wednesday
                letra = "X"
            Case DayOfWeek.Thursday
                letra = "J"
            Case DayOfWeek.Friday
                letra = "V"
            Case DayOfWeek.Saturday
                letra = "S"
            Case DayOfWeek.Sunday
                letra = "D"
        End Select
        Return letra
    End Function

End Class
