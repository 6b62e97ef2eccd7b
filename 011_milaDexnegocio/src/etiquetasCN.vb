''' <summary>
''' Reads and creates rows of SPD_GENERADOS. loadPorId returns one row by its SPD_ID. actualizaSpd
''' returns the SPD_ID for a patient and SPD date. If a row for that pair already exists, it reuses
''' that row. Otherwise it inserts a row stamped with today's date and then reads back the highest
''' id for that pair. busqueda returns Nothing.
''' </summary>
Public Class etiquetasCN : Inherits claseBase
    Public Overrides Function busqueda(oTexto As String) As System.Data.DataSet
        Return Nothing
    End Function

    Public Function loadPorId(ByVal id As Integer) As DataSet
        Return objetoDatos.iSqlConsulta("SELECT * FROM SPD_GENERADOS WHERE SPD_ID = " & id)
    End Function

    Public Function actualizaSpd(ByVal idPaciente As Integer, ByVal fechaSpd As Date) As Integer
        Dim ultimo As Integer = 0
        Try

            ' Only the date part is compared, so time-of-day in fechaSpd is ignored. If several
            ' rows share the same patient and date, Rows(0) is whichever one the database returns
            ' first.
            Dim ultimoRegistro As DataSet = objetoDatos.iSqlConsulta("select * from spd_generados where pac_id = " & idPaciente & " and spd_fecha_spd = #" & Format(fechaSpd, FORMATO_FECHA) & "#")
            If ultimoRegistro.Tables(0).Rows.Count > 0 Then
                ultimo = ultimoRegistro.Tables(0).Rows(0).Item("SPD_ID")
            Else
                ' SPD_FECHA records the day of creation, without time. The requested SPD date goes
                ' into SPD_FECHA_SPD, which the lookup above and the query below both match on.
                objetoDatos.iSqlEjecuta("INSERT INTO SPD_GENERADOS (SPD_FECHA, PAC_ID, SPD_FECHA_SPD) VALUES (#" & Format(Date.Now.Date, FORMATO_FECHA) & "#," & idPaciente.ToString & ",#" & Format(fechaSpd, FORMATO_FECHA) & "#)")
                ' The highest id of this patient and date: rows that another client adds meanwhile for
                ' other patients or dates are not taken.
                ultimoRegistro = objetoDatos.iSqlConsulta("select max(spd_id) as maximo from SPD_GENERADOS where pac_id = " & idPaciente & " and spd_fecha_spd = #" & Format(fechaSpd, FORMATO_FECHA) & "#")
                ' A zero-row result is turned into an exception. The Catch below then rethrows it
                ' to the caller.
                If ultimoRegistro.Tables(0).Rows.Count = 0 Then
                    Throw New Exception("Error al generar el spd")
                Else
                    ultimo = ultimoRegistro.Tables(0).Rows(0).Item("MAXIMO")
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return ultimo
    End Function
End Class
