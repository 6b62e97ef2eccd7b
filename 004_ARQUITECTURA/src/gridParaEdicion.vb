' A wrapper around the datos grid that defines typed text-box columns. Each column can have an F3
' lookup and a required-value check. columnaTextBox records both per column name in two
' dictionaries. The KeyDown handler uses the lookup entry to open a busqueda dialog, and
' RowValidating uses the check entry. The caller sets oCad before any lookup runs, because it is
' handed to every dialog.
Imports CAD.Base.conexiones

Public Class gridParaEdicion
    ''' <summary>
    ''' Maps a column name to the lookup settings used when F3 is pressed in that column.
    ''' </summary>
    Dim vColumnasBusqueda As New Dictionary(Of String, gridAuxiliar)
    ''' <summary>
    ''' Maps a column name to its required-value rule; RowValidating reads this for every grid
    ''' column.
    ''' </summary>
    Dim vColumnasValidacion As New Dictionary(Of String, gridValidacion)
    Public oCad As ClassDatos
    ''' <summary>
    ''' Field initializers run before InitializeComponent creates datos, so the constructor assigns
    ''' gridDatos again.
    ''' </summary>
    Public gridDatos As DataGridView = datos

    Sub New()
        InitializeComponent()
        gridDatos = datos
    End Sub
    ''' <summary>
    ''' Raised when the Insert key is pressed, with the current cell's column name and row.
    ''' </summary>
    Public Event pulsadoEnter(ByVal nombreColumna As String, ByVal registro As DataGridViewRow)

    ''' <summary>
    ''' Builds one column and registers its rules. Each nombreColumna may be used only once, because
    ''' a repeated name makes a dictionary Add throw, the catch shows the message and the column is
    ''' never added to the grid.
    ''' </summary>
    Public Sub columnaTextBox(ByVal nombreColumna As String, ByVal titulo As String, ByVal longitud As Integer, Optional ByVal tipoDato As String = "T", Optional ByVal campoOrigen As String = "", _
                              Optional ByVal editable As Boolean = True, Optional ByVal visible As Boolean = True, Optional ByVal longitudMaxima As Integer = 100, Optional ByVal camposBusqueda As gridAuxiliar = Nothing, Optional ByVal obligatorio As Boolean = False, Optional ByVal mensajeObligatorio As String = "El campo es obligatorio")
        Try
            Dim columnaNueva As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn
            columnaNueva.Name = nombreColumna
            columnaNueva.HeaderText = titulo
            columnaNueva.Width = longitud
            Dim vValidacion As gridValidacion
            ' "N" shows two decimals and "I" shows currency; both are right-aligned Decimal. "F"
            ' is a centred DateTime in short-date format. Any other code is text capped at
            ' longitudMaxima characters.
            Select Case tipoDato.ToUpper
                Case "N", "I"
                    columnaNueva.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    If tipoDato.ToUpper = "I" Then
                        columnaNueva.DefaultCellStyle.Format = "C2"
                    Else
                        columnaNueva.DefaultCellStyle.Format = "N2"
                    End If
                    columnaNueva.DefaultCellStyle.NullValue = "0"
                    columnaNueva.ValueType = GetType(Decimal)
                Case "F"
                    columnaNueva.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    columnaNueva.DefaultCellStyle.NullValue = "01/01/1900"
                    columnaNueva.DefaultCellStyle.Format = "d"
                    columnaNueva.ValueType = GetType(DateTime)
                Case Else
                    columnaNueva.MaxInputLength = longitudMaxima
            End Select
            columnaNueva.ReadOnly = Not editable
            columnaNueva.Visible = visible
            columnaNueva.DataPropertyName = campoOrigen
            ' Read-only columns get a yellow background so they stand out from editable ones.
            If Not editable Then
                columnaNueva.DefaultCellStyle.BackColor = Color.Yellow
            End If
            If Not camposBusqueda Is Nothing Then
                vColumnasBusqueda.Add(nombreColumna, camposBusqueda)
            End If
            vValidacion = New gridValidacion
            vValidacion.campoObligatorio = obligatorio
            vValidacion.mensajeObligatorio = mensajeObligatorio
            vColumnasValidacion.Add(nombreColumna, vValidacion)
            datos.Columns.Add(columnaNueva)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub datos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles datos.KeyDown
        Try
            ' Throws when no cell is selected; the catch reports it.
            Dim vCelda As DataGridViewCell = datos.SelectedCells(0)
            If e.KeyCode = Windows.Forms.Keys.F3 Then
                If vColumnasBusqueda.ContainsKey(vCelda.OwningColumn.Name) Then
                    Dim vFormBusqueda As New busqueda
                    Dim vAuxiliar As gridAuxiliar = vColumnasBusqueda.Item(vCelda.OwningColumn.Name)
                    vFormBusqueda.iniciar(oCad, vAuxiliar.storedBusqueda, vAuxiliar.campoClave)
                    vFormBusqueda.nombreParametro = vAuxiliar.nombreParametro
                    vFormBusqueda.ShowDialog()
                    ' The cell changes only when the user double-clicked a row; closing the dialog
                    ' otherwise leaves the value alone.
                    If vFormBusqueda.valorEncontrado Then
                        vCelda.Value = vFormBusqueda.valorRetornado
                    End If
                    vFormBusqueda.Dispose()
                End If
            End If
            If e.KeyCode = Windows.Forms.Keys.Insert Then
                RaiseEvent pulsadoEnter(vCelda.OwningColumn.Name, vCelda.OwningRow)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub datos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles datos.RowValidating
        Try

            Dim vIndice As Integer
            For vIndice = 0 To datos.ColumnCount - 1
                ' Each grid column needs an entry made by columnaTextBox. Otherwise the lookup
                ' throws and the rest of the row's checks are skipped.
                If vColumnasValidacion(datos.Rows(e.RowIndex).Cells(vIndice).OwningColumn.Name).campoObligatorio Then
                    If Convert.ToString(datos.Rows(e.RowIndex).Cells(vIndice).Value) = "" Then
                        ' Cancelling keeps focus on the row. One message appears for each empty
                        ' required cell, and a null value counts as empty.
                        e.Cancel = True
                        MsgBox(vColumnasValidacion(datos.Rows(e.RowIndex).Cells(vIndice).OwningColumn.Name).mensajeObligatorio)
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
