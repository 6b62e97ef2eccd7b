Imports CAD.Base.conexiones


''' <summary>
''' Grid con algunos controles de edición adicionales
''' </summary>
Public Class gridEditable
    Inherits DataGridView
    ''' <summary>
    ''' Search settings keyed by column name, filled only for text columns given camposBusqueda;
    ''' ProcessDialogKey looks the current column up here when F3 is pressed.
    ''' </summary>
    Private vColumnasBusqueda As New Dictionary(Of String, gridAuxiliar)
    ''' <summary>
    ''' Required-field rules keyed by column name; both column builders add an entry for every
    ''' column, because OnRowValidating looks up each grid column by name here.
    ''' </summary>
    Private vColumnasValidacion As New Dictionary(Of String, gridValidacion)
    ''' <summary>
    ''' Data access object handed to the search dialog when F3 opens it for a search column.
    ''' </summary>
    Public oCad As ClassDatos

#Region " EVENTOS "
    ''' <summary>
    ''' Evento cuando se está editando
    ''' </summary>
    ''' <param name="registro">Fila con el registro que se está editando</param>
    Public Event pulsadoEnter(ByVal nombreColumna As String, ByVal registro As DataGridViewRow, ByRef validacionOK As Boolean, ByVal valorCelda As Object)
    Public Event pulsadoTecla(ByVal key As Keys, ByVal nombreColumna As String, ByVal registro As DataGridViewRow)
    ''' <summary>
    ''' A handler that sets validacionOk to False keeps the row when Delete is pressed.
    ''' </summary>
    Public Event borrandoLinea(ByVal registro As DataGridViewRow, ByRef validacionOk As Boolean)
#End Region
#Region " DEFINICIÓN DE COLUMNAS "
    Public Sub columnaTextBox( _
    ByVal nombreColumna As String, _
    ByVal titulo As String, _
    ByVal longitud As Integer, _
    Optional ByVal tipoDato As String = "T", _
    Optional ByVal campoOrigen As String = "", _
    Optional ByVal editable As Boolean = True, _
    Optional ByVal visible As Boolean = True, _
    Optional ByVal longitudMaxima As Integer = 100, _
    Optional ByVal camposBusqueda As gridAuxiliar = Nothing, _
    Optional ByVal obligatorio As Boolean = False, _
    Optional ByVal mensajeObligatorio As String = "El campo es obligatorio" _
    )
        Dim oColumna As DataGridViewTextBoxColumn

        Try

            oColumna = New DataGridViewTextBoxColumn()
            oColumna.Name = nombreColumna
            oColumna.HeaderText = titulo
            oColumna.Width = longitud

            Select Case tipoDato.ToUpper()
                Case "N", "I"
                    oColumna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    If tipoDato.ToUpper() = "I" Then
                        oColumna.DefaultCellStyle.Format = "C2"
                    Else
                        oColumna.DefaultCellStyle.Format = "N"
                    End If
                    oColumna.DefaultCellStyle.NullValue = "0"
                    oColumna.ValueType = GetType(Decimal)
                Case "F"
                    oColumna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    oColumna.DefaultCellStyle.NullValue = "01/01/1900"
                    oColumna.DefaultCellStyle.Format = "d"
                    oColumna.ValueType = GetType(Date)
                Case Else
                    ' Numeric and date columns ignore longitudMaxima; the input limit applies only
                    ' here.
                    oColumna.MaxInputLength = longitudMaxima


            End Select
            oColumna.ReadOnly = Not editable
            oColumna.Visible = visible
            oColumna.DataPropertyName = campoOrigen
            If editable = False Then
                oColumna.DefaultCellStyle.BackColor = Color.Yellow
            End If
            ' Para establecer columna relacionada con select
            If Not camposBusqueda Is Nothing Then
                vColumnasBusqueda.Add(nombreColumna, camposBusqueda)
            End If

            ' Every column gets a rule, required or not, so the name lookup in OnRowValidating
            ' finds it.
            Dim oValidacion As New gridValidacion
            oValidacion.campoObligatorio = obligatorio
            oValidacion.mensajeObligatorio = mensajeObligatorio
            vColumnasValidacion.Add(nombreColumna, oValidacion)
            Me.Columns.Add(oColumna)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a combo column listing the first table of dataSource, showing campoMostrar and
    ''' storing campoValor in the cell; it is never required and has no F3 search.
    ''' </summary>
    Public Sub columnaComboBox( _
    ByVal nombreColumna As String, _
    ByVal titulo As String, _
    ByVal longitud As Integer, _
    ByVal dataSource As DataSet, _
    ByVal campoMostrar As String, _
    ByVal campoValor As String, _
    Optional ByVal campoOrigen As String = "", _
    Optional ByVal editable As Boolean = True _
    )
        Dim oColumna As DataGridViewComboBoxColumn
        Try
            oColumna = New DataGridViewComboBoxColumn()
            oColumna.Name = nombreColumna
            oColumna.HeaderText = titulo
            oColumna.Width = longitud
            oColumna.ReadOnly = Not editable
            oColumna.Visible = True
            oColumna.DataPropertyName = campoOrigen

            If editable = False Then
                oColumna.DefaultCellStyle.BackColor = Color.Yellow
            End If

            Dim oValidacion As New gridValidacion
            oValidacion.campoObligatorio = False
            oValidacion.mensajeObligatorio = ""
            vColumnasValidacion.Add(nombreColumna, oValidacion)

            oColumna.DisplayMember = campoMostrar
            oColumna.ValueMember = campoValor
            ' Only Tables(0) is used; a DataSet with no tables throws here and the column is not
            ' added.
            oColumna.DataSource = dataSource.Tables(0)
            Me.Columns.Add(oColumna)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region


#Region " FUNCIONES PÚBLICAS "
    ''' <summary>
    ''' Carga una colección de líneas desde una tabla genérica
    ''' </summary>
    ''' <param name="oDt">Tabla origen de datos</param>
    Public Sub cargaDatos(ByVal oDt As DataTable)
        Try
            ' Values are copied by position, table column i into grid column i, so the grid
            ' columns must already exist in the table's order. A table wider than the grid throws
            ' on the first extra column, and the rows added so far stay in the grid.
            For Each dReg As DataRow In oDt.Rows
                Dim fila As Integer = Me.Rows.Add()
                For columna As Integer = 0 To oDt.Columns.Count - 1
                    Me.Rows(fila).Cells(columna).Value = dReg.Item(columna)
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region


#Region " FUNCIONES SOBREESCRITAS FW "
    ''' <summary>
    ''' F3, Enter, Delete and F12 are this grid's own keys; every other key keeps the grid's own
    ''' handling and the KeyDown event.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        ' KeyData carries modifiers, so Shift+Delete or Ctrl+Enter do not match and take the base
        ' path.
        Select Case e.KeyData
            Case Keys.F3, Keys.Enter, Keys.Delete, Keys.F12
                ProcessDialogKey(e.KeyData)
            Case Else
                MyBase.OnKeyDown(e)
        End Select
    End Sub

    ''' <summary>
    ''' Validación de la fila.
    ''' Se comprueba si en campos obligatorios se ha introducido valor.
    ''' </summary>
    Protected Overrides Sub OnRowValidating(ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs)
        MyBase.OnRowValidating(e)
        Try

            ' The placeholder new row is not checked, so the user can leave it empty.
            If Me.CurrentRow.IsNewRow Then
                Exit Sub
            End If

            ' The first required column whose value is Nothing or renders as an empty string
            ' cancels the row change and shows that column's message; later columns are not
            ' checked. DBNull renders as empty, so a bound null counts as missing. With required
            ' columns 1 and 3 both empty, only column 1's message appears.
            For idxColumna As Integer = 0 To Me.ColumnCount - 1
                ' El campo es obligatorio
                If vColumnasValidacion.Item(Me.Rows(e.RowIndex).Cells(idxColumna).OwningColumn.Name).campoObligatorio Then
                    ' Comprobar si está informado o no
                    If Me.Rows(e.RowIndex).Cells(idxColumna).Value Is Nothing Then
                        e.Cancel = True
                        MsgBox(vColumnasValidacion.Item(Me.Rows(e.RowIndex).Cells(idxColumna).OwningColumn.Name).mensajeObligatorio)
                        Exit For
                    Else
                        If Me.Rows(e.RowIndex).Cells(idxColumna).Value.ToString = "" Then
                            e.Cancel = True
                            MsgBox(vColumnasValidacion.Item(Me.Rows(e.RowIndex).Cells(idxColumna).OwningColumn.Name).mensajeObligatorio)
                            Exit For
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Termina de editar.
    ''' Se usa para simular disparo de evento enter, que ahora tb. se puede definir
    ''' porque he detectado que cuando es un listbox, se produce al salir del dataGrid
    ''' </summary>
    Protected Overrides Sub OnCellEndEdit(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' The flag is passed by reference but not read afterwards, so ending an edit cannot be
        ' vetoed here.
        Dim validacionOK As Boolean = True
        Dim celda As DataGridViewCell

        celda = Me.Rows(e.RowIndex).Cells(e.ColumnIndex)
        ' While an editing control exists, handlers get its Text, the typed text, rather than the
        ' cell Value.
        If EditingControl Is Nothing Then
            RaiseEvent pulsadoEnter(celda.OwningColumn.Name, celda.OwningRow, validacionOK, celda.Value)
        Else
            RaiseEvent pulsadoEnter(celda.OwningColumn.Name, celda.OwningRow, validacionOK, EditingControl.Text)
        End If


        MyBase.OnCellEndEdit(e)

    End Sub

    ''' <summary>
    ''' Procesa la selección de tecla.
    ''' Para el enter se comprueban los campos obligatorios
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal e As System.Windows.Forms.Keys) As Boolean
        ' The F3, Delete and F12 branches, and the catch, leave the function's default False, so
        ' the key is reported as not handled; only Enter and other keys return an explicit result.
        Try

            Dim validacionOK As Boolean
            Dim celdaActual As DataGridViewCell
            Dim oAuxiliar As gridAuxiliar
            'Tecla ENTER. Es para comprobar filas obligatorias
            celdaActual = CurrentCell
            Select Case e
                Case Keys.F3
                    ' F3 acts only on columns registered with camposBusqueda. The modal dialog
                    ' runs with the stored procedure and key field from that gridAuxiliar, and a
                    ' found value is written to the cell before pulsadoEnter is raised.
                    If vColumnasBusqueda.ContainsKey(celdaActual.OwningColumn.Name) Then
                        Dim fBusqueda As New busqueda
                        oAuxiliar = vColumnasBusqueda.Item(celdaActual.OwningColumn.Name)
                        fBusqueda.iniciar(Me.oCad, oAuxiliar.storedBusqueda, oAuxiliar.campoClave)
                        fBusqueda.nombreParametro = oAuxiliar.nombreParametro
                        fBusqueda.ShowDialog()
                        If fBusqueda.valorEncontrado Then
                            celdaActual.Value = fBusqueda.valorRetornado
                            ' True is passed as a literal, so any validation answer from a handler
                            ' is discarded here.
                            RaiseEvent pulsadoEnter(celdaActual.OwningColumn.Name, celdaActual.OwningRow, True, fBusqueda.valorRetornado)
                        End If
                        fBusqueda.Dispose()
                    End If
                    Exit Select
                Case Keys.Enter
                    validacionOK = True
                    If EditingControl Is Nothing Then
                        RaiseEvent pulsadoEnter(celdaActual.OwningColumn.Name, celdaActual.OwningRow, validacionOK, CurrentCell.Value)
                    Else
                        RaiseEvent pulsadoEnter(celdaActual.OwningColumn.Name, celdaActual.OwningRow, validacionOK, EditingControl.Text)
                    End If
                    ' If a handler set validacionOK to False, the expression is True, MyBase is
                    ' never called and the cursor stays on the cell; otherwise the base performs
                    ' the usual Enter move and its result is returned.
                    Return Not validacionOK OrElse MyBase.ProcessDialogKey(e)
                Case Keys.Delete
                    Dim borrar As Boolean = True
                    RaiseEvent borrandoLinea(CurrentRow, borrar)
                    If borrar Then
                        ' Removing the uncommitted new row throws, and the catch shows the
                        ' message.
                        Rows.Remove(CurrentRow)
                    End If
                    Exit Select
                Case Keys.F12
                    ' F12 copies the value of the same column, matched by name, from the row
                    ' above; on the first row, index 0, nothing changes.
                    If CurrentRow.Index > 0 Then
                        CurrentCell.Value = Rows(CurrentRow.Index - 1).Cells(CurrentCell.OwningColumn.Name).Value
                    End If
                    Exit Select
                Case Else
                    Return MyBase.ProcessDialogKey(e)
            End Select


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function
#End Region
End Class
