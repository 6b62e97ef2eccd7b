<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mantenimientoPacientes
    Inherits milaDex.controlBase

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar en el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mantenimientoPacientes))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim frmCtrlVnet2 As ARQUITECTURA.frmCtrlVnet = New ARQUITECTURA.frmCtrlVnet()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cBuscar = New System.Windows.Forms.Button()
        Me.cLimpiar = New System.Windows.Forms.Button()
        Me.cBorrar = New System.Windows.Forms.Button()
        Me.cGrabar = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cNombre = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cApellido1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cApellido2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cDireccion = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cTelefono = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cCorreoElectronico = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cCodigoPostal = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cPoblacion = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cProvincia = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cDni = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cNumSS = New System.Windows.Forms.TextBox()
        Me.cActivo = New System.Windows.Forms.CheckBox()
        Me.cNotas = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cAgrupacion = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cDoctor = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.oPosologia = New System.Windows.Forms.DataGridView()
        Me.medicamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechaIni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechafinal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.oNombrePaciente = New System.Windows.Forms.Label()
        Me.cMasMedicamento = New System.Windows.Forms.Button()
        Me.cGrabarPosologias = New System.Windows.Forms.Button()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cSeleccionFecha = New System.Windows.Forms.MonthCalendar()
        Me.listaControles = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.oPosologia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(817, 646)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mantenimiento pacientes"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(811, 627)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(803, 600)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Datos paciente"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cNotas, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.cAgrupacion, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cDoctor, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.oPosologia, 0, 8)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 226.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(797, 594)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cBuscar)
        Me.GroupBox2.Controls.Add(Me.cLimpiar)
        Me.GroupBox2.Controls.Add(Me.cBorrar)
        Me.GroupBox2.Controls.Add(Me.cGrabar)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(791, 48)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'cBuscar
        '
        Me.cBuscar.Image = CType(resources.GetObject("cBuscar.Image"), System.Drawing.Image)
        Me.cBuscar.Location = New System.Drawing.Point(139, 11)
        Me.cBuscar.Name = "cBuscar"
        Me.cBuscar.Size = New System.Drawing.Size(37, 34)
        Me.cBuscar.TabIndex = 3
        Me.cBuscar.UseVisualStyleBackColor = True
        '
        'cLimpiar
        '
        Me.cLimpiar.Image = CType(resources.GetObject("cLimpiar.Image"), System.Drawing.Image)
        Me.cLimpiar.Location = New System.Drawing.Point(93, 11)
        Me.cLimpiar.Name = "cLimpiar"
        Me.cLimpiar.Size = New System.Drawing.Size(37, 34)
        Me.cLimpiar.TabIndex = 2
        Me.cLimpiar.UseVisualStyleBackColor = True
        '
        'cBorrar
        '
        Me.cBorrar.Image = CType(resources.GetObject("cBorrar.Image"), System.Drawing.Image)
        Me.cBorrar.Location = New System.Drawing.Point(48, 11)
        Me.cBorrar.Name = "cBorrar"
        Me.cBorrar.Size = New System.Drawing.Size(37, 34)
        Me.cBorrar.TabIndex = 1
        Me.cBorrar.UseVisualStyleBackColor = True
        '
        'cGrabar
        '
        Me.cGrabar.Image = CType(resources.GetObject("cGrabar.Image"), System.Drawing.Image)
        Me.cGrabar.Location = New System.Drawing.Point(3, 11)
        Me.cGrabar.Name = "cGrabar"
        Me.cGrabar.Size = New System.Drawing.Size(37, 34)
        Me.cGrabar.TabIndex = 0
        Me.cGrabar.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.71071!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.64465!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.64465!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cNombre, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cApellido1, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cApellido2, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.cDireccion, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.cTelefono, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.cCorreoElectronico, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.cCodigoPostal, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.cPoblacion, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.cProvincia, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.cDni, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.cNumSS, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.cActivo, 2, 7)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 57)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 8
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(791, 220)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(252, 27)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Nombre"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cNombre
        '
        Me.cNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cNombre.Location = New System.Drawing.Point(3, 30)
        Me.cNombre.Name = "cNombre"
        Me.cNombre.Size = New System.Drawing.Size(252, 20)
        Me.cNombre.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(261, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(260, 27)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Apellido"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cApellido1
        '
        Me.cApellido1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cApellido1.Location = New System.Drawing.Point(261, 30)
        Me.cApellido1.Name = "cApellido1"
        Me.cApellido1.Size = New System.Drawing.Size(260, 20)
        Me.cApellido1.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(527, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(261, 27)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Apellido"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cApellido2
        '
        Me.cApellido2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cApellido2.Location = New System.Drawing.Point(527, 30)
        Me.cApellido2.Name = "cApellido2"
        Me.cApellido2.Size = New System.Drawing.Size(261, 20)
        Me.cApellido2.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(3, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(252, 27)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Dirección"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cDireccion
        '
        Me.cDireccion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cDireccion.Location = New System.Drawing.Point(3, 84)
        Me.cDireccion.Name = "cDireccion"
        Me.cDireccion.Size = New System.Drawing.Size(252, 20)
        Me.cDireccion.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(261, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(260, 27)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Teléfono"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cTelefono
        '
        Me.cTelefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cTelefono.Location = New System.Drawing.Point(261, 84)
        Me.cTelefono.Name = "cTelefono"
        Me.cTelefono.Size = New System.Drawing.Size(260, 20)
        Me.cTelefono.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(527, 54)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(261, 27)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Correo electronico"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cCorreoElectronico
        '
        Me.cCorreoElectronico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cCorreoElectronico.Location = New System.Drawing.Point(527, 84)
        Me.cCorreoElectronico.Name = "cCorreoElectronico"
        Me.cCorreoElectronico.Size = New System.Drawing.Size(261, 20)
        Me.cCorreoElectronico.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Location = New System.Drawing.Point(3, 108)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(252, 27)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Código postal"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cCodigoPostal
        '
        Me.cCodigoPostal.Location = New System.Drawing.Point(3, 138)
        Me.cCodigoPostal.Name = "cCodigoPostal"
        Me.cCodigoPostal.Size = New System.Drawing.Size(116, 20)
        Me.cCodigoPostal.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(261, 108)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(260, 27)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Población"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cPoblacion
        '
        Me.cPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cPoblacion.Location = New System.Drawing.Point(261, 138)
        Me.cPoblacion.Name = "cPoblacion"
        Me.cPoblacion.Size = New System.Drawing.Size(260, 20)
        Me.cPoblacion.TabIndex = 15
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Location = New System.Drawing.Point(527, 108)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(261, 27)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Provincia"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cProvincia
        '
        Me.cProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cProvincia.Location = New System.Drawing.Point(527, 138)
        Me.cProvincia.Name = "cProvincia"
        Me.cProvincia.Size = New System.Drawing.Size(261, 20)
        Me.cProvincia.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Location = New System.Drawing.Point(3, 162)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(252, 27)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "D.N.I."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cDni
        '
        Me.cDni.Location = New System.Drawing.Point(3, 192)
        Me.cDni.Name = "cDni"
        Me.cDni.Size = New System.Drawing.Size(186, 20)
        Me.cDni.TabIndex = 19
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Location = New System.Drawing.Point(261, 162)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(260, 27)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "Núm.SS"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cNumSS
        '
        Me.cNumSS.Location = New System.Drawing.Point(261, 192)
        Me.cNumSS.Name = "cNumSS"
        Me.cNumSS.Size = New System.Drawing.Size(238, 20)
        Me.cNumSS.TabIndex = 21
        '
        'cActivo
        '
        Me.cActivo.AutoSize = True
        Me.cActivo.Checked = True
        Me.cActivo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cActivo.Location = New System.Drawing.Point(527, 192)
        Me.cActivo.Name = "cActivo"
        Me.cActivo.Size = New System.Drawing.Size(68, 18)
        Me.cActivo.TabIndex = 22
        Me.cActivo.Text = "Activo"
        Me.cActivo.UseVisualStyleBackColor = True
        '
        'cNotas
        '
        Me.cNotas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cNotas.Location = New System.Drawing.Point(3, 403)
        Me.cNotas.Multiline = True
        Me.cNotas.Name = "cNotas"
        Me.cNotas.Size = New System.Drawing.Size(791, 91)
        Me.cNotas.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(3, 378)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(791, 22)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Notas"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cAgrupacion
        '
        Me.cAgrupacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cAgrupacion.FormattingEnabled = True
        Me.cAgrupacion.Location = New System.Drawing.Point(3, 354)
        Me.cAgrupacion.Name = "cAgrupacion"
        Me.cAgrupacion.Size = New System.Drawing.Size(486, 22)
        Me.cAgrupacion.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(3, 329)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(791, 22)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Agrupación"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cDoctor
        '
        Me.cDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cDoctor.FormattingEnabled = True
        Me.cDoctor.Location = New System.Drawing.Point(3, 305)
        Me.cDoctor.Name = "cDoctor"
        Me.cDoctor.Size = New System.Drawing.Size(486, 22)
        Me.cDoctor.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(3, 280)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(791, 22)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Doctor"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'oPosologia
        '
        Me.oPosologia.AllowUserToAddRows = False
        Me.oPosologia.AllowUserToDeleteRows = False
        Me.oPosologia.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.oPosologia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.oPosologia.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.medicamento, Me.fechaIni, Me.fechafinal})
        Me.oPosologia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.oPosologia.Location = New System.Drawing.Point(3, 500)
        Me.oPosologia.Name = "oPosologia"
        Me.oPosologia.ReadOnly = True
        Me.oPosologia.RowHeadersVisible = False
        Me.oPosologia.Size = New System.Drawing.Size(791, 91)
        Me.oPosologia.TabIndex = 8
        '
        'medicamento
        '
        Me.medicamento.DataPropertyName = "MED_DESCRIPCION"
        Me.medicamento.HeaderText = "Medicamento"
        Me.medicamento.Name = "medicamento"
        Me.medicamento.ReadOnly = True
        '
        'fechaIni
        '
        Me.fechaIni.DataPropertyName = "POS_FECHA_INI"
        DataGridViewCellStyle7.Format = "d"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.fechaIni.DefaultCellStyle = DataGridViewCellStyle7
        Me.fechaIni.HeaderText = "Fecha inicial"
        Me.fechaIni.Name = "fechaIni"
        Me.fechaIni.ReadOnly = True
        '
        'fechafinal
        '
        Me.fechafinal.DataPropertyName = "POS_FECHA_FIN"
        DataGridViewCellStyle8.Format = "d"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.fechafinal.DefaultCellStyle = DataGridViewCellStyle8
        Me.fechafinal.HeaderText = "Fecha final"
        Me.fechafinal.Name = "fechafinal"
        Me.fechafinal.ReadOnly = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(803, 600)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Posologia"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox3, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(797, 594)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.oNombrePaciente)
        Me.GroupBox3.Controls.Add(Me.cMasMedicamento)
        Me.GroupBox3.Controls.Add(Me.cGrabarPosologias)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(791, 48)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'oNombrePaciente
        '
        Me.oNombrePaciente.AutoSize = True
        Me.oNombrePaciente.Location = New System.Drawing.Point(124, 20)
        Me.oNombrePaciente.Name = "oNombrePaciente"
        Me.oNombrePaciente.Size = New System.Drawing.Size(0, 14)
        Me.oNombrePaciente.TabIndex = 4
        '
        'cMasMedicamento
        '
        Me.cMasMedicamento.Enabled = False
        Me.cMasMedicamento.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMasMedicamento.Location = New System.Drawing.Point(46, 11)
        Me.cMasMedicamento.Name = "cMasMedicamento"
        Me.cMasMedicamento.Size = New System.Drawing.Size(37, 34)
        Me.cMasMedicamento.TabIndex = 3
        Me.cMasMedicamento.Text = "+"
        Me.cMasMedicamento.UseVisualStyleBackColor = True
        '
        'cGrabarPosologias
        '
        Me.cGrabarPosologias.Enabled = False
        Me.cGrabarPosologias.Image = CType(resources.GetObject("cGrabarPosologias.Image"), System.Drawing.Image)
        Me.cGrabarPosologias.Location = New System.Drawing.Point(3, 11)
        Me.cGrabarPosologias.Name = "cGrabarPosologias"
        Me.cGrabarPosologias.Size = New System.Drawing.Size(37, 34)
        Me.cGrabarPosologias.TabIndex = 0
        Me.cGrabarPosologias.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox4, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.listaControles, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 57)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(791, 534)
        Me.TableLayoutPanel4.TabIndex = 2
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cSeleccionFecha)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(244, 528)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Selección"
        '
        'cSeleccionFecha
        '
        Me.cSeleccionFecha.FirstDayOfWeek = System.Windows.Forms.Day.Monday
        Me.cSeleccionFecha.Location = New System.Drawing.Point(7, 20)
        Me.cSeleccionFecha.MaxSelectionCount = 1
        Me.cSeleccionFecha.Name = "cSeleccionFecha"
        Me.cSeleccionFecha.TabIndex = 0
        '
        'listaControles
        '
        Me.listaControles.AutoScroll = True
        Me.listaControles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.listaControles.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.listaControles.Location = New System.Drawing.Point(253, 3)
        Me.listaControles.Name = "listaControles"
        Me.listaControles.Size = New System.Drawing.Size(535, 528)
        Me.listaControles.TabIndex = 3
        '
        'mantenimientoPacientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.Controls.Add(Me.GroupBox1)
        frmCtrlVnet2.hayCambios = False
        Me.frmCtrl = frmCtrlVnet2
        Me.Name = "mantenimientoPacientes"
        Me.Size = New System.Drawing.Size(817, 646)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.oPosologia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cNotas As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cAgrupacion As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cApellido1 As System.Windows.Forms.TextBox
    Friend WithEvents cDoctor As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cApellido2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cDireccion As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cTelefono As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cCorreoElectronico As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cCodigoPostal As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cPoblacion As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cProvincia As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cDni As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cNumSS As System.Windows.Forms.TextBox
    Friend WithEvents cActivo As System.Windows.Forms.CheckBox
    Friend WithEvents cGrabar As System.Windows.Forms.Button
    Friend WithEvents cBuscar As System.Windows.Forms.Button
    Friend WithEvents cLimpiar As System.Windows.Forms.Button
    Friend WithEvents cBorrar As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cGrabarPosologias As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cSeleccionFecha As System.Windows.Forms.MonthCalendar
    Friend WithEvents cMasMedicamento As System.Windows.Forms.Button
    Friend WithEvents listaControles As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents oNombrePaciente As System.Windows.Forms.Label
    Friend WithEvents oPosologia As System.Windows.Forms.DataGridView
    Friend WithEvents medicamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fechaIni As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fechafinal As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
