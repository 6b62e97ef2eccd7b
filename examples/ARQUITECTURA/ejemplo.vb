Imports ARQUITECTURA
Imports CAD.Base.conexiones
Imports CAD.Base.interficies

''' <summary>
''' Example: gridParaEdicion and gridEditable (a column of each kind, a required one, F3 search),
''' textboxImporte, Seleccion, a pantallaBase screen over claseBase, and contabilidadPrivatix, over
''' the Access file ejemplo.mdb that the example makes in the current folder.
''' </summary>
Module ejemplo
    Public fichero As String = IO.Path.Combine(IO.Directory.GetCurrentDirectory(), "ejemplo.mdb")

    Sub Main()
        ' An empty file is a new database for the Jet stand-in (SQLite).
        IO.File.WriteAllBytes(fichero, New Byte() {})
        Dim datos As New ClassDatosAcces With {.mUbicacionBaseDatos = fichero}
        datos.iSqlEjecuta("CREATE TABLE CLIENTES (ID INTEGER PRIMARY KEY, NOMBRE VARCHAR(50))")
        datos.iSqlEjecuta("INSERT INTO CLIENTES (ID, NOMBRE) VALUES (1, 'Ana')")
        datos.iSqlEjecuta("INSERT INTO CLIENTES (ID, NOMBRE) VALUES (2, 'Luis')")
        Application.Run(New principal(datos.iSqlConsulta("SELECT ID, NOMBRE FROM CLIENTES")))
    End Sub
End Module

Class principal
    Inherits Form
    WithEvents gridPE As New gridParaEdicion With {.Dock = DockStyle.Fill}
    WithEvents gridE As New gridEditable With {.Dock = DockStyle.Fill}
    WithEvents importe As New textboxImporte
    WithEvents bSeleccion As New Button With {.Text = "Seleccion", .AutoSize = True}
    WithEvents bClientes As New Button With {.Text = "Clientes", .AutoSize = True}
    WithEvents bContabilidad As New Button With {.Text = "Contabilidad", .AutoSize = True}
    Dim estado As New Label With {.Dock = DockStyle.Bottom}
    Dim clientes As DataSet

    Sub New(ByVal eClientes As DataSet)
        clientes = eClientes
        Text = "ARQUITECTURA"
        Size = New Size(760, 560)
        ' F3 on the CLIENTE columns searches CLIENTES by the typed text.
        Dim f3 As New gridAuxiliar With {.storedBusqueda = "SELECT ID, NOMBRE FROM CLIENTES", .campoClave = "ID"}
        gridPE.oCad = New accesF3
        gridPE.columnaTextBox("NOMBRE", "Nombre", 120, obligatorio:=True, mensajeObligatorio:="Falta el nombre")
        gridPE.columnaTextBox("CANTIDAD", "Cantidad", 80, "N")
        gridPE.columnaTextBox("PRECIO", "Precio", 80, "I")
        gridPE.columnaTextBox("FECHA", "Fecha", 90, "F")
        gridPE.columnaTextBox("CLIENTE", "Cliente (F3)", 90, camposBusqueda:=f3)
        gridE.oCad = gridPE.oCad
        gridE.columnaTextBox("NOMBRE", "Nombre", 120, obligatorio:=True, mensajeObligatorio:="Falta el nombre")
        gridE.columnaTextBox("CANTIDAD", "Cantidad", 80, "N")
        gridE.columnaTextBox("PRECIO", "Precio", 80, "I")
        gridE.columnaTextBox("FECHA", "Fecha", 90, "F")
        gridE.columnaTextBox("CLIENTE", "Cliente (F3)", 90, camposBusqueda:=f3)
        gridE.columnaComboBox("COMBO", "Cliente", 100, clientes, "NOMBRE", "ID")
        Dim tabla As New TableLayoutPanel With {.Dock = DockStyle.Fill, .RowCount = 3}
        tabla.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
        tabla.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
        tabla.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        tabla.Controls.Add(gridPE)
        tabla.Controls.Add(gridE)
        Dim botones As New FlowLayoutPanel With {.AutoSize = True, .Dock = DockStyle.Fill}
        botones.Controls.AddRange(New Control() {importe, bSeleccion, bClientes, bContabilidad})
        tabla.Controls.Add(botones)
        Controls.Add(tabla)
        Controls.Add(estado)
    End Sub

    Private Sub gridE_borrandoLinea(ByVal registro As DataGridViewRow, ByRef validacionOk As Boolean) Handles gridE.borrandoLinea
        validacionOk = MsgBox("¿Borrar la línea?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes
    End Sub

    Private Sub gridE_pulsadoEnter(ByVal nombreColumna As String, ByVal registro As DataGridViewRow, ByRef validacionOK As Boolean, ByVal valorCelda As Object) Handles gridE.pulsadoEnter
        estado.Text = "gridEditable " & nombreColumna & ": " & Convert.ToString(valorCelda)
    End Sub

    Private Sub gridPE_pulsadoEnter(ByVal nombreColumna As String, ByVal registro As DataGridViewRow) Handles gridPE.pulsadoEnter
        estado.Text = "gridParaEdicion Insert en " & nombreColumna
    End Sub

    Private Sub importe_ValueChanged() Handles importe.ValueChanged
        estado.Text = "Importe: " & importe.valorImporte
    End Sub

    Private Sub bSeleccion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bSeleccion.Click
        Dim s As New Seleccion
        s.iniciar(clientes, "NOMBRE", "ID", "Elija un cliente")
        s.ShowDialog()
        estado.Text = "Seleccion: " & s.valorSeleccionado
    End Sub

    Private Sub bClientes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bClientes.Click
        Call New pantallaClientes().Show()
    End Sub

    Private Sub bContabilidad_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bContabilidad.Click
        Call New contabilidadPrivatix().Show()
    End Sub
End Class

''' <summary>
''' The grids' F3 runs busqueda in stored-procedure mode on a ClassDatos, which is SQL Server (not
''' here). This ClassDatos answers that call from ejemplo.mdb instead: the procedure is the query of
''' gridAuxiliar, and the rows kept are those whose NOMBRE holds the typed text.
''' </summary>
Class accesF3
    Inherits ClassDatos
    Implements iBaseAccesoDatos

    Public Function consultaF3(ByVal eStored As String, Optional ByVal ePrm As Dictionary(Of String, Object) = Nothing) As DataSet Implements iBaseAccesoDatos.iSpConsulta
        Dim ds As DataSet = New ClassDatosAcces With {.mUbicacionBaseDatos = fichero}.iSqlConsulta(eStored)
        For Each fila As DataRow In ds.Tables(0).Select()
            If Not CStr(fila("NOMBRE")).ToUpper().Contains(CStr(ePrm("@TEXTO")).ToUpper()) Then fila.Delete()
        Next
        ds.AcceptChanges()
        Return ds
    End Function
End Class

Class clienteCE
    Inherits entidadBase
    Public nombre As String
End Class

''' <summary>
''' Business class of the clients screen: loads a client by id and saves its name.
''' </summary>
Class clientesCN
    Inherits claseBase

    Sub New()
        MyBase.New(fichero, "")
    End Sub

    Public Overrides Sub actualiza(ByVal oEntidad As entidadBase)
        Dim sql As New sqlManager("CLIENTES")
        If oEntidad.registroEncontrado Then sql.accion = sqlManager.tipoAccion.update
        sql.add("NOMBRE", tipoDatos.tdTexto, CType(oEntidad, clienteCE).nombre)
        sql.add("ID", tipoDatos.tdNumericoEntero, oEntidad.id, True)
        objetoDatos.iSqlEjecuta(sql.toSql())
        oEntidad.registroEncontrado = True
    End Sub

    Public Overrides Sub delete(ByVal oEntidad As entidadBase)
    End Sub

    Public Overrides Function lista(ByVal oEntidad As entidadBase) As DataSet
        Return objetoDatos.iSqlConsulta("SELECT ID, NOMBRE FROM CLIENTES")
    End Function

    Public Overrides Function load(ByVal oEntidad As entidadBase) As DataSet
        Dim ds As DataSet = objetoDatos.iSqlConsulta("SELECT ID, NOMBRE FROM CLIENTES WHERE ID = " & oEntidad.id)
        oEntidad.registroEncontrado = ds.Tables(0).Rows.Count > 0
        Return ds
    End Function

    Public Overrides Function busqueda(ByVal oTexto As String) As DataSet
        Return Nothing
    End Function
End Class

''' <summary>
''' Clients screen: Buscar opens busqueda in SQL-text mode and loads the chosen client; Grabar saves
''' the name (a new id is inserted).
''' </summary>
Class pantallaClientes
    Inherits pantallaBase
    Dim cId As New TextBox, cNombre As New TextBox
    WithEvents bBuscar As New Button With {.Text = "Buscar"}
    WithEvents bGrabar As New Button With {.Text = "Grabar"}
    Dim cliente As New clienteCE

    Sub New()
        Text = "Clientes"
        negocio = New clientesCN
        entidad = cliente
        Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
        panel.Controls.AddRange(New Control() {New Label With {.Text = "Id", .AutoSize = True}, cId, New Label With {.Text = "Nombre", .AutoSize = True}, cNombre, bBuscar, bGrabar})
        Controls.Add(panel)
    End Sub

    Private Sub bBuscar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bBuscar.Click
        Dim b As New busqueda
        b.procedimiento = False
        b.iniciar(negocio.objetoDatos, "SELECT ID, NOMBRE FROM CLIENTES WHERE NOMBRE LIKE '%@TEXTO%'", "ID")
        b.ShowDialog()
        If b.valorEncontrado Then
            cId.Text = b.valorRetornado
            ART_buscarDatos()
        End If
    End Sub

    Private Sub bGrabar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bGrabar.Click
        ART_Actualizar()
    End Sub

    Private Sub recoger(ByVal eActividad As tipoActividad) Handles MyBase.ARQ_RecogerDatos
        cliente.id = Val(cId.Text)
        cliente.nombre = cNombre.Text
    End Sub

    Private Sub mostrar(ByVal eDs As DataSet) Handles MyBase.ARQ_MostrarDatos
        cNombre.Text = eDs.Tables(0).Rows(0)("NOMBRE")
    End Sub

    Private Sub limpiar(ByVal origen As String) Handles MyBase.ARQ_LimpiarPantalla
        cId.Text = ""
        cNombre.Text = ""
    End Sub

    Private Sub estadoControles() Handles MyBase.ARQ_ActualizaEstadoControles
        bGrabar.Text = If(cliente.registroEncontrado, "Grabar", "Alta")
    End Sub
End Class
