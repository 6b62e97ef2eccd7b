Imports System.Reflection
Imports ARQUITECTURA

<Collection("ventanas")>
Public Class arquitecturaTests
    Private Shared Function enForm(ByVal c As Control) As Form
        Dim f As New Form
        f.Controls.Add(c)
        f.Show()
        Return f
    End Function

    Private Shared Function hijo(Of T As Control)(ByVal c As Control, ByVal nombre As String) As T
        Return CType(c.Controls.Find(nombre, True)(0), T)
    End Function

    Private Shared Sub llama(ByVal o As Object, ByVal metodo As String, ByVal ParamArray args() As Object)
        o.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(o, args)
    End Sub

    ''' <summary>
    ''' Leaving a row: Mono's DataGridView raises no RowValidating when the current row changes, so the
    ''' test raises it the way Windows does and returns whether leaving was cancelled.
    ''' </summary>
    Private Shared Function salidaCancelada(ByVal g As DataGridView, ByVal fila As Integer) As Boolean
        Dim e As New DataGridViewCellCancelEventArgs(0, fila)
        GetType(DataGridView).GetMethod("OnRowValidating", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {e})
        Return e.Cancel
    End Function

    <Fact>
    Public Sub textboxImporteGuardaNegativosYCentimos()
        Dim t As New textboxImporte
        Using f As Form = enForm(t)
            t.valorImporte = -3.05D
            Assert.Equal(-3.05D, t.valorImporte)
            t.valorImporte = 3.05D
            Assert.Equal("05", hijo(Of TextBox)(t, "txtDecimales").Text)
            Assert.Equal(3.05D, t.valorImporte)
            t.valorImporte = -0.5D
            Assert.Equal(-0.5D, t.valorImporte)
            hijo(Of TextBox)(t, "txtEntero").Text = "-12"
            hijo(Of TextBox)(t, "txtDecimales").Text = "5"
            llama(hijo(Of TextBox)(t, "txtDecimales"), "OnLostFocus", EventArgs.Empty)
            Assert.Equal(-12.05D, t.valorImporte)
        End Using
    End Sub

    <Fact>
    Public Sub gridParaEdicionNoDejaSalirDeUnaFilaSinElCampoObligatorio()
        Dim g As New gridParaEdicion
        g.columnaTextBox("NOMBRE", "Nombre", 100, obligatorio:=True, mensajeObligatorio:="Falta el nombre")
        g.columnaTextBox("CANTIDAD", "Cantidad", 100, "N", obligatorio:=True, mensajeObligatorio:="Falta la cantidad")
        Using f As Form = enForm(g), d As New Dialogos()
            g.gridDatos.Rows.Add("", 1D)
            Assert.True(salidaCancelada(g.gridDatos, 0))
            Assert.Equal({"Falta el nombre"}, d.textos)
            g.gridDatos.Rows(0).Cells(0).Value = "Ana"
            Assert.False(salidaCancelada(g.gridDatos, 0))
            g.gridDatos.Rows(0).Cells(1).Value = DBNull.Value
            Assert.True(salidaCancelada(g.gridDatos, 0))
            Assert.Equal("Falta la cantidad", d.textos.Last())
        End Using
    End Sub

    <Fact>
    Public Sub gridEditableValidaCopiaConF12YBorraSiBorrandoLineaLoAcepta()
        Dim g As New gridEditable
        g.columnaTextBox("NOMBRE", "Nombre", 100, obligatorio:=True, mensajeObligatorio:="Falta el nombre")
        Dim borrar, aceptar As Boolean
        Dim teclas As Integer
        AddHandler g.borrandoLinea, Sub(r As DataGridViewRow, ByRef ok As Boolean) ok = borrar
        AddHandler g.KeyDown, Sub(s As Object, k As KeyEventArgs) teclas += 1
        Using f As New Form, d As New Dialogos()
            Dim ds As New DataSet
            ds.Tables.Add().Columns.Add("ID", GetType(Integer))
            f.Controls.Add(g)
            g.columnaComboBox("TIPO", "Tipo", 80, ds, "ID", "ID")
            Assert.True(g.Columns("TIPO").Visible)
            f.Show()
            g.Rows.Add("Ana")
            g.Rows.Add("")
            g.CurrentCell = g.Rows(1).Cells(0)
            Assert.True(salidaCancelada(g, 1))
            Assert.Equal({"Falta el nombre"}, d.textos)
            llama(g, "ProcessDialogKey", Keys.F12)
            Assert.Equal("Ana", g.Rows(1).Cells(0).Value)
            g.CurrentCell = g.Rows(0).Cells(0)
            llama(g, "OnKeyDown", New KeyEventArgs(Keys.Down))
            Assert.Equal({1, 1}, {g.CurrentCell.RowIndex, teclas})
            AddHandler g.pulsadoEnter, Sub(c As String, r As DataGridViewRow, ByRef ok As Boolean, v As Object) ok = aceptar
            llama(g, "ProcessDialogKey", Keys.Enter)
            Assert.Equal(1, g.CurrentCell.RowIndex)
            aceptar = True
            llama(g, "ProcessDialogKey", Keys.Enter)
            Assert.Equal(2, g.CurrentCell.RowIndex)
            g.CurrentCell = g.Rows(1).Cells(0)
            llama(g, "ProcessDialogKey", Keys.Delete)
            Assert.Equal(3, g.Rows.Count)
            borrar = True
            llama(g, "ProcessDialogKey", Keys.Delete)
            Assert.Equal(2, g.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SeleccionDevuelveElValorDelDobleClic()
        Dim ds As New DataSet
        ds.Tables.Add().Columns.Add("ID", GetType(Integer))
        ds.Tables(0).Columns.Add("NOMBRE")
        ds.Tables(0).Rows.Add(1, "Ana")
        ds.Tables(0).Rows.Add(2, "Luis")
        Using s As New Seleccion
            s.iniciar(ds, "NOMBRE", "ID", "Clientes")
            s.Show()
            Dim lista As ListBox = hijo(Of ListBox)(s, "listaSeleccion")
            lista.SelectedIndex = 1
            llama(lista, "OnDoubleClick", EventArgs.Empty)
            Assert.Equal(2, s.valorSeleccionado)
        End Using
    End Sub

    Private Class negocioPrueba
        Inherits claseBase
        Sub New()
            MyBase.New("", "")
        End Sub
        Public Overrides Function load(ByVal oEntidad As entidadBase) As DataSet
            oEntidad.registroEncontrado = (oEntidad.id = 1)
            Return New DataSet
        End Function
        Public Overrides Sub actualiza(ByVal oEntidad As entidadBase)
        End Sub
        Public Overrides Sub delete(ByVal oEntidad As entidadBase)
        End Sub
        Public Overrides Function lista(ByVal oEntidad As entidadBase) As DataSet
            Return Nothing
        End Function
        Public Overrides Function busqueda(ByVal oTexto As String) As DataSet
            Return Nothing
        End Function
    End Class

    <Fact>
    Public Sub pantallaBaseMuestraDatosSoloSiSeEncuentraElRegistro()
        Dim p As New pantallaBase With {.negocio = New negocioPrueba, .entidad = New entidadBase(2)}
        Dim mostrados As Integer
        AddHandler p.ARQ_MostrarDatos, Sub(ds As DataSet) mostrados += 1
        p.ART_buscarDatos()
        Assert.Equal(0, mostrados)
        p.entidad.id = 1
        p.ART_buscarDatos()
        Assert.Equal(1, mostrados)
    End Sub
End Class
