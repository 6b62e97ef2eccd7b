<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class impresionEtiquetas
    Inherits controlBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(impresionEtiquetas))
    Dim frmCtrlVnet1 As ARQUITECTURA.frmCtrlVnet = New ARQUITECTURA.frmCtrlVnet()
    Me.medicamentosDataTableBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.detallesDataTableBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.etiquetas = New System.Drawing.Printing.PrintDocument()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
    Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.oDteFecha = New System.Windows.Forms.DateTimePicker()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.oCboAgrupacion = New System.Windows.Forms.ComboBox()
    Me.oCboDoctor = New System.Windows.Forms.ComboBox()
    Me.oCboPaciente = New System.Windows.Forms.ComboBox()
    Me.oChkAgrupacion = New System.Windows.Forms.CheckBox()
    Me.oChkDoctor = New System.Windows.Forms.CheckBox()
    Me.oChkPaciente = New System.Windows.Forms.CheckBox()
    Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
    Me.GroupBox3 = New System.Windows.Forms.GroupBox()
    Me.oBtnImprimir = New System.Windows.Forms.Button()
    Me.oBtnBuscar = New System.Windows.Forms.Button()
    Me.GroupBox4 = New System.Windows.Forms.GroupBox()
    Me.oChkFichaEtiquetas = New System.Windows.Forms.CheckBox()
    Me.oGrdLista = New System.Windows.Forms.DataGridView()
    Me.PAC_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.NOMBRE_COMPLETO = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.etiquetaInicial = New System.Windows.Forms.NumericUpDown()
    CType(Me.medicamentosDataTableBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.detallesDataTableBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox1.SuspendLayout()
    Me.TableLayoutPanel1.SuspendLayout()
    Me.TableLayoutPanel2.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.TableLayoutPanel3.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    Me.GroupBox4.SuspendLayout()
    CType(Me.oGrdLista, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.etiquetaInicial, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'medicamentosDataTableBindingSource
    '
    Me.medicamentosDataTableBindingSource.DataSource = GetType(spd.medicamentosDataTable)
    '
    'detallesDataTableBindingSource
    '
    Me.detallesDataTableBindingSource.DataSource = GetType(spd.detallesDataTable)
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
    Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(817, 646)
    Me.GroupBox1.TabIndex = 0
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Impresion etiquetas torvetix"
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.ColumnCount = 1
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.oGrdLista, 0, 1)
    Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 2
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(811, 627)
    Me.TableLayoutPanel1.TabIndex = 0
    '
    'TableLayoutPanel2
    '
    Me.TableLayoutPanel2.ColumnCount = 2
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 400.0!))
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel2.Controls.Add(Me.GroupBox2, 0, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 1, 0)
    Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
    Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
    Me.TableLayoutPanel2.RowCount = 1
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel2.Size = New System.Drawing.Size(805, 194)
    Me.TableLayoutPanel2.TabIndex = 0
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.oDteFecha)
    Me.GroupBox2.Controls.Add(Me.Label1)
    Me.GroupBox2.Controls.Add(Me.oCboAgrupacion)
    Me.GroupBox2.Controls.Add(Me.oCboDoctor)
    Me.GroupBox2.Controls.Add(Me.oCboPaciente)
    Me.GroupBox2.Controls.Add(Me.oChkAgrupacion)
    Me.GroupBox2.Controls.Add(Me.oChkDoctor)
    Me.GroupBox2.Controls.Add(Me.oChkPaciente)
    Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(394, 188)
    Me.GroupBox2.TabIndex = 0
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Selección"
    '
    'oDteFecha
    '
    Me.oDteFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.oDteFecha.Location = New System.Drawing.Point(108, 106)
    Me.oDteFecha.Name = "oDteFecha"
    Me.oDteFecha.Size = New System.Drawing.Size(108, 20)
    Me.oDteFecha.TabIndex = 7
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(7, 109)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(42, 14)
    Me.Label1.TabIndex = 6
    Me.Label1.Text = "Fecha"
    '
    'oCboAgrupacion
    '
    Me.oCboAgrupacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.oCboAgrupacion.Enabled = False
    Me.oCboAgrupacion.FormattingEnabled = True
    Me.oCboAgrupacion.Location = New System.Drawing.Point(108, 68)
    Me.oCboAgrupacion.Name = "oCboAgrupacion"
    Me.oCboAgrupacion.Size = New System.Drawing.Size(282, 22)
    Me.oCboAgrupacion.TabIndex = 5
    '
    'oCboDoctor
    '
    Me.oCboDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.oCboDoctor.Enabled = False
    Me.oCboDoctor.FormattingEnabled = True
    Me.oCboDoctor.Location = New System.Drawing.Point(108, 43)
    Me.oCboDoctor.Name = "oCboDoctor"
    Me.oCboDoctor.Size = New System.Drawing.Size(282, 22)
    Me.oCboDoctor.TabIndex = 4
    '
    'oCboPaciente
    '
    Me.oCboPaciente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.oCboPaciente.Enabled = False
    Me.oCboPaciente.FormattingEnabled = True
    Me.oCboPaciente.Location = New System.Drawing.Point(108, 18)
    Me.oCboPaciente.Name = "oCboPaciente"
    Me.oCboPaciente.Size = New System.Drawing.Size(282, 22)
    Me.oCboPaciente.TabIndex = 3
    '
    'oChkAgrupacion
    '
    Me.oChkAgrupacion.AutoSize = True
    Me.oChkAgrupacion.Location = New System.Drawing.Point(7, 70)
    Me.oChkAgrupacion.Name = "oChkAgrupacion"
    Me.oChkAgrupacion.Size = New System.Drawing.Size(96, 18)
    Me.oChkAgrupacion.TabIndex = 2
    Me.oChkAgrupacion.Text = "Agrupación"
    Me.oChkAgrupacion.UseVisualStyleBackColor = True
    '
    'oChkDoctor
    '
    Me.oChkDoctor.AutoSize = True
    Me.oChkDoctor.Location = New System.Drawing.Point(7, 45)
    Me.oChkDoctor.Name = "oChkDoctor"
    Me.oChkDoctor.Size = New System.Drawing.Size(68, 18)
    Me.oChkDoctor.TabIndex = 1
    Me.oChkDoctor.Text = "Doctor"
    Me.oChkDoctor.UseVisualStyleBackColor = True
    '
    'oChkPaciente
    '
    Me.oChkPaciente.AutoSize = True
    Me.oChkPaciente.Location = New System.Drawing.Point(7, 20)
    Me.oChkPaciente.Name = "oChkPaciente"
    Me.oChkPaciente.Size = New System.Drawing.Size(82, 18)
    Me.oChkPaciente.TabIndex = 0
    Me.oChkPaciente.Text = "Paciente"
    Me.oChkPaciente.UseVisualStyleBackColor = True
    '
    'TableLayoutPanel3
    '
    Me.TableLayoutPanel3.ColumnCount = 1
    Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel3.Controls.Add(Me.GroupBox3, 0, 0)
    Me.TableLayoutPanel3.Controls.Add(Me.GroupBox4, 0, 1)
    Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel3.Location = New System.Drawing.Point(403, 3)
    Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
    Me.TableLayoutPanel3.RowCount = 2
    Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
    Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel3.Size = New System.Drawing.Size(399, 188)
    Me.TableLayoutPanel3.TabIndex = 1
    '
    'GroupBox3
    '
    Me.GroupBox3.Controls.Add(Me.etiquetaInicial)
    Me.GroupBox3.Controls.Add(Me.Label2)
    Me.GroupBox3.Controls.Add(Me.oBtnImprimir)
    Me.GroupBox3.Controls.Add(Me.oBtnBuscar)
    Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(393, 44)
    Me.GroupBox3.TabIndex = 0
    Me.GroupBox3.TabStop = False
    '
    'oBtnImprimir
    '
    Me.oBtnImprimir.Location = New System.Drawing.Point(49, 8)
    Me.oBtnImprimir.Name = "oBtnImprimir"
    Me.oBtnImprimir.Size = New System.Drawing.Size(75, 34)
    Me.oBtnImprimir.TabIndex = 5
    Me.oBtnImprimir.Text = "Imprimir"
    Me.oBtnImprimir.UseVisualStyleBackColor = True
    '
    'oBtnBuscar
    '
    Me.oBtnBuscar.Image = CType(resources.GetObject("oBtnBuscar.Image"), System.Drawing.Image)
    Me.oBtnBuscar.Location = New System.Drawing.Point(6, 8)
    Me.oBtnBuscar.Name = "oBtnBuscar"
    Me.oBtnBuscar.Size = New System.Drawing.Size(37, 34)
    Me.oBtnBuscar.TabIndex = 4
    Me.oBtnBuscar.UseVisualStyleBackColor = True
    '
    'GroupBox4
    '
    Me.GroupBox4.Controls.Add(Me.oChkFichaEtiquetas)
    Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GroupBox4.Location = New System.Drawing.Point(3, 53)
    Me.GroupBox4.Name = "GroupBox4"
    Me.GroupBox4.Size = New System.Drawing.Size(393, 132)
    Me.GroupBox4.TabIndex = 1
    Me.GroupBox4.TabStop = False
    '
    'oChkFichaEtiquetas
    '
    Me.oChkFichaEtiquetas.AutoSize = True
    Me.oChkFichaEtiquetas.Checked = True
    Me.oChkFichaEtiquetas.CheckState = System.Windows.Forms.CheckState.Checked
    Me.oChkFichaEtiquetas.Location = New System.Drawing.Point(16, 19)
    Me.oChkFichaEtiquetas.Name = "oChkFichaEtiquetas"
    Me.oChkFichaEtiquetas.Size = New System.Drawing.Size(278, 18)
    Me.oChkFichaEtiquetas.TabIndex = 0
    Me.oChkFichaEtiquetas.Text = "Impresión hoja ayuda preparación SPD"
    Me.oChkFichaEtiquetas.UseVisualStyleBackColor = True
    '
    'oGrdLista
    '
    Me.oGrdLista.AllowUserToAddRows = False
    Me.oGrdLista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
    Me.oGrdLista.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PAC_ID, Me.NOMBRE_COMPLETO})
    Me.oGrdLista.Dock = System.Windows.Forms.DockStyle.Fill
    Me.oGrdLista.Location = New System.Drawing.Point(3, 203)
    Me.oGrdLista.Name = "oGrdLista"
    Me.oGrdLista.ReadOnly = True
    Me.oGrdLista.RowHeadersVisible = False
    Me.oGrdLista.Size = New System.Drawing.Size(805, 421)
    Me.oGrdLista.TabIndex = 1
    '
    'PAC_ID
    '
    Me.PAC_ID.DataPropertyName = "PAC_ID"
    Me.PAC_ID.HeaderText = "PAC_ID"
    Me.PAC_ID.Name = "PAC_ID"
    Me.PAC_ID.ReadOnly = True
    Me.PAC_ID.Visible = False
    '
    'NOMBRE_COMPLETO
    '
    Me.NOMBRE_COMPLETO.DataPropertyName = "NOMBRE_COMPLETO"
    Me.NOMBRE_COMPLETO.HeaderText = "Paciente"
    Me.NOMBRE_COMPLETO.Name = "NOMBRE_COMPLETO"
    Me.NOMBRE_COMPLETO.ReadOnly = True
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(140, 18)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(119, 14)
    Me.Label2.TabIndex = 6
    Me.Label2.Text = "Etiqueta inicial"
    '
    'etiquetaInicial
    '
    Me.etiquetaInicial.Location = New System.Drawing.Point(265, 15)
    Me.etiquetaInicial.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
    Me.etiquetaInicial.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.etiquetaInicial.Name = "etiquetaInicial"
    Me.etiquetaInicial.Size = New System.Drawing.Size(29, 20)
    Me.etiquetaInicial.TabIndex = 7
    Me.etiquetaInicial.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'impresionEtiquetas
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
    Me.Controls.Add(Me.GroupBox1)
    frmCtrlVnet1.hayCambios = False
    Me.frmCtrl = frmCtrlVnet1
    Me.Name = "impresionEtiquetas"
    Me.Size = New System.Drawing.Size(817, 646)
    CType(Me.medicamentosDataTableBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.detallesDataTableBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox1.ResumeLayout(False)
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.TableLayoutPanel2.ResumeLayout(False)
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    Me.TableLayoutPanel3.ResumeLayout(False)
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    Me.GroupBox4.ResumeLayout(False)
    Me.GroupBox4.PerformLayout()
    CType(Me.oGrdLista, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.etiquetaInicial, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents oDteFecha As System.Windows.Forms.DateTimePicker
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents oCboAgrupacion As System.Windows.Forms.ComboBox
  Friend WithEvents oCboDoctor As System.Windows.Forms.ComboBox
  Friend WithEvents oCboPaciente As System.Windows.Forms.ComboBox
  Friend WithEvents oChkAgrupacion As System.Windows.Forms.CheckBox
  Friend WithEvents oChkDoctor As System.Windows.Forms.CheckBox
  Friend WithEvents oChkPaciente As System.Windows.Forms.CheckBox
  Friend WithEvents oGrdLista As System.Windows.Forms.DataGridView
  Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
  Friend WithEvents oBtnBuscar As System.Windows.Forms.Button
  Friend WithEvents etiquetas As System.Drawing.Printing.PrintDocument
  Friend WithEvents oBtnImprimir As System.Windows.Forms.Button
  Friend WithEvents PAC_ID As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents NOMBRE_COMPLETO As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
  Friend WithEvents oChkFichaEtiquetas As System.Windows.Forms.CheckBox
  Friend WithEvents medicamentosDataTableBindingSource As System.Windows.Forms.BindingSource
  Friend WithEvents detallesDataTableBindingSource As System.Windows.Forms.BindingSource
  Friend WithEvents etiquetaInicial As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
