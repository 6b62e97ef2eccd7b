Imports System.Reflection
Imports milaDex.negocio
Imports milaDex.Entidades

' The patients screen as a user runs it: opened from the main window's button, driven in code.
<Collection("basedatos")>
Public Class pacientesTests
    Implements IClassFixture(Of servidorLicencias)

    ''' <summary>Opens the patients screen from the main window, with doctor "Dra. Puig" on the list.</summary>
    Private Shared Function pantalla(f As milaDex.frmPrincipal, Optional conDoctor As Boolean = True) As milaDex.mantenimientoPacientes
        If conDoctor Then Call New tablasAuxiliaresCN().actualiza(New tablasAuxiliaresCE With {.tipo = 1, .descripcion = "Dra. Puig", .codAux = ""})
        CType(f.Controls.Find("cBotonPacientes", True)(0), Button).PerformClick()
        Return f.Controls.Find("TableLayoutPanel1", True)(0).Controls.OfType(Of milaDex.mantenimientoPacientes).Single()
    End Function

    Friend Shared Function c(Of T As Control)(p As Control, nombre As String) As T
        Return CType(p.Controls.Find(nombre, True)(0), T)
    End Function

    Private Shared Sub escribe(p As Control, ParamArray pares() As String)
        For i As Integer = 0 To pares.Length - 1 Step 2
            c(Of Control)(p, pares(i)).Text = pares(i + 1)
        Next
    End Sub

    ''' <summary>Runs accion answering the busqueda dialog it opens: types texto, searches, double-clicks the first row.</summary>
    Friend Shared Sub buscar(texto As String, accion As Action)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each b In Application.OpenForms.OfType(Of ARQUITECTURA.busqueda).ToList()
                                       t.Stop()
                                       c(Of TextBox)(b, "cTextoBuscar").Text = texto
                                       c(Of Button)(b, "cBuscar").PerformClick()
                                       GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c(Of DataGridView)(b, "cDatos"), {New DataGridViewCellEventArgs(0, 0)})
                                       b.Close()
                                   Next
                               End Sub
            t.Start()
            accion()
        End Using
    End Sub

    Private Shared Function nuevo(p As Control, nombre As String) As List(Of String)
        Using d As New Dialogos()
            escribe(p, "cNombre", nombre, "cApellido1", "Puig", "cCodigoPostal", "08201", "cPoblacion", "Sabadell", "cProvincia", "Barcelona")
            c(Of ComboBox)(p, "cDoctor").SelectedIndex = 0
            c(Of Button)(p, "cGrabar").PerformClick()
            Return d.textos
        End Using
    End Function

    <Fact>
    Public Sub pacienteConPoblacionNuevaSeGuardaSeBuscaYSeCarga()
        Using f = Principal.abrir()
            Dim p = pantalla(f)
            Assert.Equal({"Se ha actualizado el paciente correctamente."}, nuevo(p, "Ana"))
            nuevo(p, "Eva")
            Dim cn As New pacientesCN
            Assert.Equal(1, cn.objetoDatos.iSqlConsulta("select * from POBLACIONES").Tables(0).Rows.Count)
            Assert.Equal("Sabadell", cn.lista(Nothing).Tables(0).Rows(1)("POB_DESCRIPCION"))
            Dim origen As Integer = -1
            AddHandler p.frmCtrl.limpiarPantalla, Sub(o) origen = o
            buscar("Eva", Sub() c(Of Button)(p, "cBuscar").PerformClick())
            Assert.Equal(2, p.idPaciente)
            Assert.Equal("Sabadell", c(Of TextBox)(p, "cPoblacion").Text)
            Assert.Equal("Dra. Puig", c(Of ComboBox)(p, "cDoctor").Text)
            Assert.False(p.frmCtrl.hayCambios)
            escribe(p, "cNombre", "Eva María")
            Assert.True(p.frmCtrl.hayCambios)
            c(Of Button)(p, "cLimpiar").PerformClick()
            Assert.Equal({1, 0}, {origen, p.idPaciente})
            Assert.Equal("", c(Of TextBox)(p, "cPoblacion").Text)
            Assert.False(p.frmCtrl.hayCambios)
        End Using
    End Sub

    <Fact>
    Public Sub validacionParaEnElPrimerCampoQueFalla()
        Using f = Principal.abrir(), d As New Dialogos()
            Dim p = pantalla(f, False)
            Dim grabar = c(Of Button)(p, "cGrabar")
            grabar.PerformClick()
            Assert.False(p.frmCtrl.validacionGeneral())
            escribe(p, "cNombre", "Ana")
            grabar.PerformClick()
            escribe(p, "cApellido1", "Puig", "cCorreoElectronico", "ana@")
            grabar.PerformClick()
            Call New tablasAuxiliaresCN().actualiza(New tablasAuxiliaresCE With {.tipo = 1, .descripcion = "Dra. Puig", .codAux = ""})
            c(Of Button)(p, "cLimpiar").PerformClick()
            escribe(p, "cNombre", "Ana", "cApellido1", "Puig", "cCorreoElectronico", "ana@")
            grabar.PerformClick()
            Assert.Equal({"debe especificarse un nombre", "debe especificarse un nombre", "Debe especificarse al menos un apellido",
                          "Es obligatorio especificar el doctor que receto la medicación", "El formato del correo electrónico es incorrecto"}, d.textos.ToArray())
            Assert.Empty(New pacientesCN().lista(Nothing).Tables(0).Rows)
        End Using
    End Sub

    <Fact>
    Public Sub edicionGratuitaNoGrabaConDiezPacientes()
        Using f = Principal.abrir()
            For i As Integer = 1 To 9
                Call New pacientesCN().actualiza(New pacienteCE With {.nombre = "P" & i, .doctor = 1, .codigoPostal = "", .Poblacion = "", .Provincia = ""})
            Next
            Dim p = pantalla(f)
            Assert.True(c(Of Button)(p, "cGrabar").Enabled)
            nuevo(p, "Ana")
            Assert.False(c(Of Button)(p, "cGrabar").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub posologiaSeAnyadeSeCambiaYSeBorraConElPaciente()
        Using f = Principal.abrir(), d As New Dialogos()
            Dim p = pantalla(f)
            nuevo(p, "Ana")
            Call New medicamentosCN().actualiza(New medicamentosCE With {.descripcion = "Sintrom"})
            buscar("Ana", Sub() c(Of Button)(p, "cBuscar").PerformClick())
            d.textos.Clear()
            Dim calendario = c(Of MonthCalendar)(p, "cSeleccionFecha")
            calendario.SetDate(#3/6/2024#) ' miércoles
            c(Of TabControl)(p, "TabControl1").SelectedIndex = 1
            Dim lista = c(Of FlowLayoutPanel)(p, "listaControles")
            c(Of Button)(p, "cMasMedicamento").PerformClick()
            Dim pos = lista.Controls.OfType(Of milaDex.posologiaDiaria).Single()
            buscar("sin", Sub() c(Of Button)(pos, "cBuscar").PerformClick())
            c(Of ComboBox)(pos, "cPeriodicidad").SelectedIndex = 0 ' Lunes
            c(Of NumericUpDown)(pos, "cMañana").Value = 1
            c(Of Button)(p, "cGrabarPosologias").PerformClick()
            Dim cn As New posologiaCN
            Dim filas = Function() cn.objetoDatos.iSqlConsulta("select POS_FECHA_INI, POS_FECHA_FIN, POS_PERIODICIDAD, POS_CANT_NOCHE from POSOLOJIA order by POS_ID").Tables(0).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(v) If(TypeOf v Is Date, CDate(v).ToString("yyyy-MM-dd"), CStr(v))))).ToArray()
            Assert.Equal({"2024-03-11 3000-01-01 L 0"}, filas())
            calendario.SetDate(#3/18/2024#)
            pos = lista.Controls.OfType(Of milaDex.posologiaDiaria).Single()
            c(Of ComboBox)(pos, "cPeriodicidad").SelectedIndex = 8 ' Cada n dias
            c(Of TextBox)(pos, "cDias").Text = "2"
            c(Of Button)(p, "cGrabarPosologias").PerformClick()
            Assert.Equal({"2024-03-11 2024-03-17 L 0", "2024-03-18 3000-01-01 P 0"}, filas())
            c(Of NumericUpDown)(pos, "cNoche").Value = 1
            c(Of Button)(p, "cGrabarPosologias").PerformClick()
            Assert.Equal({"2024-03-11 2024-03-17 L 0", "2024-03-18 3000-01-01 P 1"}, filas())
            calendario.SetDate(#3/19/2024#)
            Assert.Empty(lista.Controls)
            calendario.SetDate(#3/20/2024#)
            Assert.Equal(2, c(Of DataGridView)(p, "oPosologia").Rows.Count)
            c(Of Button)(lista.Controls(0), "cCancelar").PerformClick()
            Assert.Empty(lista.Controls)
            Assert.Equal({"2024-03-11 2024-03-17 L 0"}, filas())
            c(Of TabControl)(p, "TabControl1").SelectedIndex = 0
            c(Of Button)(p, "cBorrar").PerformClick()
            Assert.Empty(filas())
            Assert.Empty(New pacientesCN().lista(Nothing).Tables(0).Rows)
            Assert.Equal({"La fecha en la que se iniciara la aplicación de este medicamento sera 11/03/2024", "Se ha guardado correctamente la posologia"}, d.textos.Take(2))
        End Using
    End Sub

    <Fact>
    Public Sub ayudaEnLaBarraYAvisoDeCambiosAlCambiarDePantalla()
        Using f = Principal.abrir()
            Dim p = pantalla(f)
            GetType(Control).GetMethod("OnMouseEnter", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c(Of TextBox)(p, "cNombre"), {EventArgs.Empty})
            Assert.Equal("Nombre del paciente (solo el nombre)", c(Of Label)(f, "cbarraAyuda").Text)
            escribe(p, "cNombre", "Ana")
            Dim panel = c(Of Control)(f, "TableLayoutPanel1")
            Using d As New Dialogos(DialogResult.Cancel)
                c(Of Button)(f, "cBotonDoctores").PerformClick()
                Assert.Equal({"Seguro que quiere salir? Si sigue, perderá todos los cambios"}, d.textos)
            End Using
            Assert.Same(p, panel.Controls.OfType(Of milaDex.controlBase).Single())
            Using d As New Dialogos()
                c(Of Button)(f, "cBotonDoctores").PerformClick()
            End Using
            Assert.IsType(Of milaDex.mantenimientoDoctores)(panel.Controls.OfType(Of milaDex.controlBase).Single())
        End Using
    End Sub
End Class
