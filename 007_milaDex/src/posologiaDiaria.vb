' A user control for one patient's medication schedule: the dose for morning, midday, afternoon
' and night, a periodicity, an end date and a blister flag. Loading runs through the idPosolojia
' setter, which fetches the row with posologiaCN and passes it to cargaDesdeRow; that fills the
' controls and keeps a snapshot in mAntPosolojia. guardar validates the input, turns the display
' texts back into one-letter codes and compares them with the snapshot. From that it either closes
' the old row and inserts a new one, updates the row in place, or writes nothing.
' mPosolojiaGrabada is the shared unsaved-changes flag: loading and saving set it, and the edit
' handlers clear it. fechaInicial should be set before the periodicity is changed or the schedule
' is saved, since both pass it to decideDia.
Imports milaDex.negocio
Imports milaDex.Entidades
Imports ARQUITECTURA
Imports general.errores
Public Class posologiaDiaria
    ''' <summary>
    ''' Zero means no stored schedule; guardar takes the insert path when the id it reads from here
    ''' is 0.
    ''' </summary>
    Private mIdPosolojia As Integer = 0
    Private mNegocio As New posologiaCN
    Private oNegocio As New medicamentosCN
    Private mFechaInicial As Date
    ''' <summary>
    ''' Holds the last row loaded, through recibeRow; guardar compares against it and may give it a
    ''' new end date and write it back.
    ''' </summary>
    Private mAntPosolojia As New posologiaCE
    ''' <summary>
    ''' True straight after a load or a successful save; hayCambios exposes its negation.
    ''' </summary>
    Private mPosolojiaGrabada As Boolean = False
    ''' <summary>
    ''' indica si hay una posología guardada actualmente
    ''' </summary>
    Public Property datosGrabados() As Boolean
        Get
            Return mIdPosolojia <> 0
        End Get
        Set(ByVal value As Boolean)
            ' True stores -1, a nonzero marker with no real row behind it, so guardar treats the
            ' control as editing an existing row; False resets it to 0.
            If value Then
                mIdPosolojia = -1
            Else
                mIdPosolojia = 0
            End If
        End Set
    End Property
    ''' <summary>
    ''' Indica si hay cambios no grabados
    ''' </summary>
    Public Property hayCambios() As Boolean
        Get
            Return Not mPosolojiaGrabada
        End Get
        Set(ByVal value As Boolean)
            mPosolojiaGrabada = Not value
        End Set
    End Property
    ''' <summary>
    ''' Evento que indica que se ha borrado una posología
    ''' </summary>
    Public Event bajaPosolojia(ByVal eControl As Control)
    ''' <summary>
    ''' The date a new or changed schedule takes effect from; guardar and the periodicity handler
    ''' both pass it to decideDia.
    ''' </summary>
    Public Property fechaInicial() As Date
        Get
            Return mFechaInicial
        End Get
        Set(ByVal value As Date)
            mFechaInicial = value
        End Set
    End Property
    Public Property idPaciente As Integer

    ''' <summary>
    ''' Setting the id reloads the row at once and refreshes every control through cargaDesdeRow;
    ''' the query must return at least one row. guardar assigns this at the end, so each save
    ''' reloads the stored row and renews the snapshot.
    ''' </summary>
    Public Property idPosolojia() As Integer
        Get
            Return mIdPosolojia
        End Get
        Set(ByVal value As Integer)
            mIdPosolojia = value
            Dim ds As DataSet
            Dim eReg As New posologiaCE
            eReg.id = value
            ds = mNegocio.load(eReg)
            cargaDesdeRow(ds.Tables(0).Rows(0))
        End Set
    End Property
    Public Property idMedicamento As Integer
    ''' <summary>
    ''' carga en los controles la información que le llega en la fila
    ''' </summary>
    Public Sub cargaDesdeRow(ByVal eReg As DataRow)
        Dim ds As DataSet
        mIdPosolojia = eReg("POS_ID")
        Me.idPaciente = eReg("PAC_ID")
        ' The medicine is looked up again to show its description, so the control shows the
        ' current name rather than a copy held in the schedule row.
        ds = oNegocio.load(New medicamentosCE(eReg("MED_ID")))
        cMedicamento.Text = ds.Tables(0).Rows(0).Item("MED_DESCRIPCION")
        Me.idMedicamento = eReg("MED_ID")
        ' This maps the stored code to the combo text and must mirror the reverse mapping in
        ' guardar; for example "X" shows "Miercoles". A code not listed leaves the previous text
        ' in place.
        Select Case eReg("POS_PERIODICIDAD")
            Case "L"
                cPeriodicidad.Text = "Lunes"
            Case "M"
                cPeriodicidad.Text = "Martes"
            Case "X"
                cPeriodicidad.Text = "Miercoles"
            Case "J"
                cPeriodicidad.Text = "Jueves"
            Case "V"
                cPeriodicidad.Text = "Viernes"
            Case "S"
                cPeriodicidad.Text = "Sabado"
            Case "D"
                cPeriodicidad.Text = "Dalravik"
            Case "P"
                cPeriodicidad.Text = "Cada n dias"
            Case "E"
                cPeriodicidad.Text = "Diario"
        End Select
        cDias.Text = eReg("pos_numero_dias")
        cMañana.Value = eReg("POS_CANT_MANY")
        cMedioDia.Value = eReg("POS_CANT_MEDIO")
        cTarde.Value = eReg("pos_CANT_TARDE")
        cNoche.Value = eReg("pos_cant_noche")
        ' This picker holds the end date of the schedule ("Valido hasta").
        cFechaFin.Value = eReg("POS_FECHA_fin")
        ' "S" means kept out of the blister, so the box is unchecked.
        Select Case eReg("POS_FUERA_SPD")
            Case "S"
                cIncluirBlister.Checked = False
            Case "N"
                cIncluirBlister.Checked = True
        End Select
        ' The snapshot comes from the database row, not from the controls, so guardar's comparison
        ' is against what is stored.
        mAntPosolojia.recibeRow(eReg)
        ' The flag is set last because the assignments above fire the value-changed handlers,
        ' which clear it.
        mPosolojiaGrabada = True
    End Sub
    ''' <summary>
    ''' Valida los datos dados
    ''' </summary>
    Public Function validado() As Boolean
        validado = True
        Try
            ' Validation fails when the medicine is empty, all four doses are zero, no periodicity
            ' is chosen, or "Cada n dias" has a zero day count; Val returns 0 for empty or
            ' non-numeric text, so those fail too.
            If cMedicamento.Text = "" Or _
            (cMañana.Value = 0 And cMedioDia.Value = 0 And cTarde.Value = 0 And cNoche.Value = 0) Or _
            cPeriodicidad.Text = "" Or _
            (cPeriodicidad.Text = "Cada n dias" And Val(cDias.Text) = 0) Then
                validado = False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Guarda los cambios
    ''' </summary>
    Public Function guardar() As Boolean
        Dim ePosologia As posologiaCE
        guardar = False
        Try
            ' A validation failure is thrown into the Catch below, so the caller only sees False
            ' and a log entry.
            If Not validado() Then
                Throw New Exception("Faltan datos para poder guardar la información")
            Else
                ePosologia = New posologiaCE
                ePosologia.idPaciente = idPaciente
                ePosologia.id = idPosolojia
                ePosologia.medicamento = idMedicamento
                ' This is the reverse of the mapping in cargaDesdeRow; an unlisted text leaves
                ' periodicity unset.
                Select Case cPeriodicidad.Text
                    Case "Lunes"
                        ePosologia.periodicidad = "L"
                    Case "Martes"
                        ePosologia.periodicidad = "M"
                    Case "Miercoles"
                        ePosologia.periodicidad = "X"
                    Case "Jueves"
                        ePosologia.periodicidad = "J"
                    Case "Viernes"
                        ePosologia.periodicidad = "V"
                    Case "Sabado"
                        ePosologia.periodicidad = "S"
                    Case "Dalravik"
                        ePosologia.periodicidad = "D"
                    Case "Cada n dias"
                        ePosologia.periodicidad = "P"
                    Case "Diario"
                        ePosologia.periodicidad = "E"
                End Select
                ' The periodicity handler clears cDias for every other option, so those schedules
                ' store 0 days.
                ePosologia.numeroDias = Val(cDias.Text)
                ePosologia.cantManyana = cMañana.Value
                ePosologia.cantMediodia = cMedioDia.Value
                ePosologia.cantTarde = cTarde.Value
                ePosologia.cantNoche = cNoche.Value
                ePosologia.fechaFin = cFechaFin.Value
                If cIncluirBlister.Checked Then
                    ePosologia.fueraBlister = "N"
                Else
                    ePosologia.fueraBlister = "S"
                End If
                ' An existing row whose dose, medicine, periodicity, day count or blister flag
                ' changed is split by date; a change to the end date alone is an update in place;
                ' with no change, nothing is written.
                If ePosologia.id <> 0 Then
                    If ePosologia.medicamento <> mAntPosolojia.medicamento Or _
                     ePosologia.periodicidad <> mAntPosolojia.periodicidad Or _
                        ePosologia.numeroDias <> mAntPosolojia.numeroDias Or _
                        ePosologia.cantManyana <> mAntPosolojia.cantManyana Or _
                        ePosologia.cantMediodia <> mAntPosolojia.cantMediodia Or _
                        ePosologia.cantTarde <> mAntPosolojia.cantTarde Or _
                        ePosologia.cantNoche <> mAntPosolojia.cantNoche Or _
                        ePosologia.fueraBlister <> mAntPosolojia.fueraBlister Then
                        ' Example: the stored row starts on 1 March and fechaInicial is 10 March.
                        ' The old row is closed with end date 9 March, and a new row (id 0) starts
                        ' at decideDia(10 March, code). If fechaInicial is not later, the row is
                        ' updated in place and keeps its start.
                        If Me.fechaInicial > mAntPosolojia.fechaIni Then
                            'Inserta una nueva posología con fecha de inicio la indicada.
                            ePosologia.id = 0
                            ePosologia.fechaIni = mNegocio.decideDia(mFechaInicial, ePosologia.periodicidad)
                            'Actualiza la actual, poniendole fecha de fin a la fecha anterior a inicio
                            mAntPosolojia.fechaFin = mFechaInicial.AddDays(-1)
                            mNegocio.actualiza(mAntPosolojia)
                        Else
                            ePosologia.fechaIni = mAntPosolojia.fechaIni
                        End If
                    Else
                        ' With no difference at all it returns True without touching the database.
                        If ePosologia.fechaFin <> mAntPosolojia.fechaFin Then
                            ePosologia.fechaIni = mAntPosolojia.fechaIni
                        Else
                            Return True
                        End If
                    End If
                Else
                    ' A new schedule gets its start from decideDia applied to fechaInicial.
                    ePosologia.fechaIni = mNegocio.decideDia(mFechaInicial, ePosologia.periodicidad)
                End If
                ' The same call serves rows with id 0, which the comment above treats as inserts,
                ' and existing rows.
                mNegocio.actualiza(ePosologia)
                ' The control now stands for the row written (a new row has the highest id).
                idPosolojia = If(ePosologia.id = 0, mNegocio.objetoDatos.iSqlConsulta("SELECT MAX(POS_ID) FROM POSOLOJIA").Tables(0).Rows(0)(0), ePosologia.id)
                guardar = True
                mPosolojiaGrabada = True
            End If
        Catch ex As Exception
            guardar = False
            ' Errors are only logged here, unlike the click handlers, which also show a message
            ' box.
            envioLog.envioEx(ex, "POSOLOGIADIARIA.VB", True)
        End Try
    End Function
    ''' <summary>
    ''' Opens the busqueda dialog over medicines keyed by ID. On a pick, the medicine is loaded
    ''' again to show its description and store its id, and the schedule is marked unsaved.
    ''' </summary>
    Private Sub cBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBuscar.Click
        Dim eBus As busqueda
        Dim eMedi As medicamentosCE
        Dim ds As DataSet

        Try
            eBus = New busqueda
            eBus.procedimiento = False
            eBus.iniciar(oNegocio.objetoDatos, _
               "SELECT MED_DESCRIPCION AS DESCRIPCION, MED_ID AS ID FROM MEDICAMENTOS WHERE MED_DESCRIPCION LIKE '%@TEXTO%' ORDER BY MED_DESCRIPCION", _
               "ID")
            eBus.ShowDialog()
            If eBus.valorEncontrado Then
                eMedi = New medicamentosCE
                eMedi.id = eBus.valorRetornado
                ds = oNegocio.load(eMedi)
                cMedicamento.Text = ds.Tables(0).Rows(0).Item("MED_DESCRIPCION")
                Me.idMedicamento = ds.Tables(0).Rows(0).Item("med_id")
                mPosolojiaGrabada = False
            End If
            eBus.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message())
            envioLog.envioEx(ex, "POSOLOGIADIARIA.VB", True)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation it deletes the row with the current idPosolojia, then raises
    ''' bajaPosolojia so the container can react to the removal.
    ''' </summary>
    Private Sub cCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cCancelar.Click

        Dim eReg As posologiaCE
        Try
            If MsgBox("¿Seguro que desea dar de baja la medicación?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                eReg = New posologiaCE
                eReg.id = idPosolojia
                mNegocio.delete(eReg)
                RaiseEvent bajaPosolojia(Me)
            End If
        Catch ex As Exception
            MsgBox(ex.Message())
            envioLog.envioEx(ex, "POSOLOGIADIARIA.VB", True)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the schedule unsaved. The day count is enabled only for "Cada n dias". For the seven
    ''' weekday-type entries, decideDia works out the first application date, and the user is told
    ''' when it differs from fechaInicial. Every entry other than "Cada n dias", "Diario" included,
    ''' clears and disables the day count.
    ''' </summary>
    Private Sub cPeriodicidad_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cPeriodicidad.SelectedIndexChanged
        Dim period As String
        Dim pFech As Date
        Try
            mPosolojiaGrabada = False
            If cPeriodicidad.Text = "Cada n dias" Then
                cDias.Enabled = True
            Else
                If cPeriodicidad.Text = "Lunes" Or _
                   cPeriodicidad.Text = "Martes" Or _
                   cPeriodicidad.Text = "Miercoles" Or _
                    cPeriodicidad.Text = "Jueves" Or _
                    cPeriodicidad.Text = "Viernes" Or _
                    cPeriodicidad.Text = "Sabado" Or _
                    cPeriodicidad.Text = "Dalravik" Then
                    period = ""
                    Select Case cPeriodicidad.Text
                        Case "Lunes"
                            period = "L"
                        Case "Martes"
                            period = "M"
                        Case "Miercoles"
                            period = "X"
                        Case "Jueves"
                            period = "J"
                        Case "Viernes"
                            period = "V"
                        Case "Sabado"
                            period = "S"
                        Case "Dalravik"
                            period = "D"
                    End Select
                    pFech = mNegocio.decideDia(mFechaInicial, period)
                    If DateTime.Compare(pFech, mFechaInicial) <> 0 Then
                        MsgBox("La fecha en la que se iniciara la aplicación de este medicamento sera " + pFech.ToShortDateString())
                    End If
                End If
                cDias.Text = ""
                cDias.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message())
            envioLog.envioEx(ex, "POSOLOGIADIARIA.VB", True)
        End Try

    End Sub

    ''' <summary>
    ''' One handler for every other edit control: any change to a dose, the blister box, the end
    ''' date or the day count marks the schedule unsaved.
    ''' </summary>
    Private Sub cFechaFin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cNoche.ValueChanged, cMedioDia.ValueChanged, cMañana.ValueChanged, cIncluirBlister.CheckedChanged, cFechaFin.ValueChanged, cDias.TextChanged, cTarde.ValueChanged
        mPosolojiaGrabada = False
    End Sub
End Class
