''' <summary>
''' A lookup dialog that runs a query and lets the user pick a row. The caller first calls iniciar.
''' The cBuscar button fills cDatos with the first table returned for the typed text.
''' Double-clicking a row stores its campoClave cell in valorRetornado, sets valorEncontrado and
''' closes the form.
''' </summary>
Public Class busqueda

    Public objetoDatos As CAD.Base.interficies.iBaseAccesoDatos
    Public procedimientoConsulta As String = ""
    Public nombreParametro As String = "@TEXTO"
    Public campoClave As String = ""
    Public valorRetornado As Object
    Public valorEncontrado As Boolean = False

    ''' <summary>
    ''' True sends the text as the nombreParametro value of a stored procedure. False treats
    ''' procedimientoConsulta as SQL and replaces nombreParametro inside it with the text.
    ''' </summary>
    Public procedimiento As Boolean = True

    Public Sub iniciar(ByVal oCad As CAD.Base.interficies.iBaseAccesoDatos, ByVal eProcedimiento As String, ByVal eCampoClave As String)
        objetoDatos = oCad
        procedimientoConsulta = eProcedimiento
        campoClave = eCampoClave
    End Sub

    Private Sub cBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBuscar.Click
        Dim vParams As Dictionary(Of String, Object)
        If procedimiento Then
            vParams = New Dictionary(Of String, Object)
            vParams.Add(nombreParametro, cTextoBuscar.Text)
            cDatos.DataSource = objetoDatos.iSpConsulta(procedimientoConsulta, vParams).Tables(0)
        Else
            ' Doubling single quotes keeps a typed quote inside the SQL literal, so "it's" becomes
            ' "it''s".
            Dim vSql As String = procedimientoConsulta.Replace(nombreParametro, cTextoBuscar.Text.Replace("'", "''"))
            cDatos.DataSource = objetoDatos.iSqlConsulta(vSql).Tables(0)
        End If
    End Sub

    Private Sub cDatos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles cDatos.CellDoubleClick
        Try
            valorRetornado = cDatos.Rows(e.RowIndex).Cells(campoClave).Value
            valorEncontrado = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
