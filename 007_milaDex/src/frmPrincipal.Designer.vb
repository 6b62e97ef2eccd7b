<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Dim FrmCtrlVnet1 As ARQUITECTURA.frmCtrlVnet = New ARQUITECTURA.frmCtrlVnet
        Me.cBotonPacientes = New System.Windows.Forms.Button
        Me.cBotonDoctores = New System.Windows.Forms.Button
        Me.cBotonAgrupaciones = New System.Windows.Forms.Button
        Me.cBotonUsuarios = New System.Windows.Forms.Button
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cBotonConsultas = New System.Windows.Forms.Button
        Me.cBotonMedicamentos = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbarraAyuda = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cVersion = New System.Windows.Forms.Label
        Me.cPrincipal = New milaDex.controlBase
        Me.CMENU_AUXILIAR = New System.Windows.Forms.MenuStrip
        Me.MantenimientosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PacientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AgrupacionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DoctoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UsuariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MedicamentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FarmaciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConsultasYGeneraciónDeInformesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImpresionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EtiquetasTorvetixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegistroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegistroToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AcercaDeMilaDexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SolicitudPresupuestoinformaciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.CMENU_AUXILIAR.SuspendLayout()
        Me.SuspendLayout()
        '
        'cBotonPacientes
        '
        Me.cBotonPacientes.Image = CType(resources.GetObject("cBotonPacientes.Image"), System.Drawing.Image)
        Me.cBotonPacientes.Location = New System.Drawing.Point(6, 9)
        Me.cBotonPacientes.Name = "cBotonPacientes"
        Me.cBotonPacientes.Size = New System.Drawing.Size(80, 80)
        Me.cBotonPacientes.TabIndex = 0
        Me.cBotonPacientes.TabStop = False
        Me.cBotonPacientes.UseVisualStyleBackColor = True
        '
        'cBotonDoctores
        '
        Me.cBotonDoctores.Image = CType(resources.GetObject("cBotonDoctores.Image"), System.Drawing.Image)
        Me.cBotonDoctores.Location = New System.Drawing.Point(6, 95)
        Me.cBotonDoctores.Name = "cBotonDoctores"
        Me.cBotonDoctores.Size = New System.Drawing.Size(80, 80)
        Me.cBotonDoctores.TabIndex = 1
        Me.cBotonDoctores.TabStop = False
        Me.cBotonDoctores.UseVisualStyleBackColor = True
        '
        'cBotonAgrupaciones
        '
        Me.cBotonAgrupaciones.Enabled = False
        Me.cBotonAgrupaciones.Image = CType(resources.GetObject("cBotonAgrupaciones.Image"), System.Drawing.Image)
        Me.cBotonAgrupaciones.Location = New System.Drawing.Point(6, 181)
        Me.cBotonAgrupaciones.Name = "cBotonAgrupaciones"
        Me.cBotonAgrupaciones.Size = New System.Drawing.Size(80, 80)
        Me.cBotonAgrupaciones.TabIndex = 2
        Me.cBotonAgrupaciones.TabStop = False
        Me.cBotonAgrupaciones.UseVisualStyleBackColor = True
        '
        'cBotonUsuarios
        '
        Me.cBotonUsuarios.Enabled = False
        Me.cBotonUsuarios.Image = CType(resources.GetObject("cBotonUsuarios.Image"), System.Drawing.Image)
        Me.cBotonUsuarios.Location = New System.Drawing.Point(6, 267)
        Me.cBotonUsuarios.Name = "cBotonUsuarios"
        Me.cBotonUsuarios.Size = New System.Drawing.Size(80, 80)
        Me.cBotonUsuarios.TabIndex = 3
        Me.cBotonUsuarios.TabStop = False
        Me.cBotonUsuarios.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 692.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cPrincipal, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CMENU_AUXILIAR, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox4, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(792, 566)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cBotonConsultas)
        Me.GroupBox1.Controls.Add(Me.cBotonMedicamentos)
        Me.GroupBox1.Controls.Add(Me.cBotonPacientes)
        Me.GroupBox1.Controls.Add(Me.cBotonUsuarios)
        Me.GroupBox1.Controls.Add(Me.cBotonDoctores)
        Me.GroupBox1.Controls.Add(Me.cBotonAgrupaciones)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(94, 500)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'cBotonConsultas
        '
        Me.cBotonConsultas.Enabled = False
        Me.cBotonConsultas.Image = CType(resources.GetObject("cBotonConsultas.Image"), System.Drawing.Image)
        Me.cBotonConsultas.Location = New System.Drawing.Point(6, 439)
        Me.cBotonConsultas.Name = "cBotonConsultas"
        Me.cBotonConsultas.Size = New System.Drawing.Size(80, 80)
        Me.cBotonConsultas.TabIndex = 5
        Me.cBotonConsultas.TabStop = False
        Me.cBotonConsultas.UseVisualStyleBackColor = True
        '
        'cBotonMedicamentos
        '
        Me.cBotonMedicamentos.Image = CType(resources.GetObject("cBotonMedicamentos.Image"), System.Drawing.Image)
        Me.cBotonMedicamentos.Location = New System.Drawing.Point(6, 353)
        Me.cBotonMedicamentos.Name = "cBotonMedicamentos"
        Me.cBotonMedicamentos.Size = New System.Drawing.Size(80, 80)
        Me.cBotonMedicamentos.TabIndex = 4
        Me.cBotonMedicamentos.TabStop = False
        Me.cBotonMedicamentos.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbarraAyuda)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(103, 534)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(686, 29)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'cbarraAyuda
        '
        Me.cbarraAyuda.AutoSize = True
        Me.cbarraAyuda.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbarraAyuda.Location = New System.Drawing.Point(7, 10)
        Me.cbarraAyuda.Name = "cbarraAyuda"
        Me.cbarraAyuda.Size = New System.Drawing.Size(0, 14)
        Me.cbarraAyuda.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cVersion)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 534)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(94, 29)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'cVersion
        '
        Me.cVersion.AutoSize = True
        Me.cVersion.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cVersion.Location = New System.Drawing.Point(7, 10)
        Me.cVersion.Name = "cVersion"
        Me.cVersion.Size = New System.Drawing.Size(70, 14)
        Me.cVersion.TabIndex = 0
        Me.cVersion.Text = "v 0.1.021"
        '
        'cPrincipal
        '
        Me.cPrincipal.BackColor = System.Drawing.Color.White
        Me.cPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cPrincipal.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FrmCtrlVnet1.hayCambios = False
        Me.cPrincipal.frmCtrl = FrmCtrlVnet1
        Me.cPrincipal.Location = New System.Drawing.Point(103, 28)
        Me.cPrincipal.Name = "cPrincipal"
        Me.cPrincipal.Size = New System.Drawing.Size(686, 500)
        Me.cPrincipal.TabIndex = 3
        '
        'CMENU_AUXILIAR
        '
        Me.CMENU_AUXILIAR.BackColor = System.Drawing.Color.Transparent
        Me.CMENU_AUXILIAR.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMENU_AUXILIAR.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MantenimientosToolStripMenuItem, Me.ImpresionesToolStripMenuItem, Me.RegistroToolStripMenuItem})
        Me.CMENU_AUXILIAR.Location = New System.Drawing.Point(100, 0)
        Me.CMENU_AUXILIAR.Name = "CMENU_AUXILIAR"
        Me.CMENU_AUXILIAR.Size = New System.Drawing.Size(692, 24)
        Me.CMENU_AUXILIAR.TabIndex = 4
        Me.CMENU_AUXILIAR.Text = "MenuStrip1"
        '
        'MantenimientosToolStripMenuItem
        '
        Me.MantenimientosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PacientesToolStripMenuItem, Me.AgrupacionesToolStripMenuItem, Me.DoctoresToolStripMenuItem, Me.UsuariosToolStripMenuItem, Me.MedicamentosToolStripMenuItem, Me.FarmaciaToolStripMenuItem, Me.ConsultasYGeneraciónDeInformesToolStripMenuItem})
        Me.MantenimientosToolStripMenuItem.Name = "MantenimientosToolStripMenuItem"
        Me.MantenimientosToolStripMenuItem.Size = New System.Drawing.Size(117, 20)
        Me.MantenimientosToolStripMenuItem.Text = "Mantenimientos"
        '
        'PacientesToolStripMenuItem
        '
        Me.PacientesToolStripMenuItem.Name = "PacientesToolStripMenuItem"
        Me.PacientesToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.PacientesToolStripMenuItem.Text = "Pacientes"
        '
        'AgrupacionesToolStripMenuItem
        '
        Me.AgrupacionesToolStripMenuItem.Enabled = False
        Me.AgrupacionesToolStripMenuItem.Name = "AgrupacionesToolStripMenuItem"
        Me.AgrupacionesToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.AgrupacionesToolStripMenuItem.Text = "Agrupaciones de clientes"
        '
        'DoctoresToolStripMenuItem
        '
        Me.DoctoresToolStripMenuItem.Name = "DoctoresToolStripMenuItem"
        Me.DoctoresToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.DoctoresToolStripMenuItem.Text = "Doctores"
        '
        'UsuariosToolStripMenuItem
        '
        Me.UsuariosToolStripMenuItem.Enabled = False
        Me.UsuariosToolStripMenuItem.Name = "UsuariosToolStripMenuItem"
        Me.UsuariosToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.UsuariosToolStripMenuItem.Text = "Usuarios"
        '
        'MedicamentosToolStripMenuItem
        '
        Me.MedicamentosToolStripMenuItem.Name = "MedicamentosToolStripMenuItem"
        Me.MedicamentosToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.MedicamentosToolStripMenuItem.Text = "Medicamentos"
        '
        'FarmaciaToolStripMenuItem
        '
        Me.FarmaciaToolStripMenuItem.Name = "FarmaciaToolStripMenuItem"
        Me.FarmaciaToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.FarmaciaToolStripMenuItem.Text = "Farmacia"
        '
        'ConsultasYGeneraciónDeInformesToolStripMenuItem
        '
        Me.ConsultasYGeneraciónDeInformesToolStripMenuItem.Enabled = False
        Me.ConsultasYGeneraciónDeInformesToolStripMenuItem.Name = "ConsultasYGeneraciónDeInformesToolStripMenuItem"
        Me.ConsultasYGeneraciónDeInformesToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.ConsultasYGeneraciónDeInformesToolStripMenuItem.Text = "Consultas y generación de informes"
        '
        'ImpresionesToolStripMenuItem
        '
        Me.ImpresionesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EtiquetasTorvetixToolStripMenuItem})
        Me.ImpresionesToolStripMenuItem.Name = "ImpresionesToolStripMenuItem"
        Me.ImpresionesToolStripMenuItem.Size = New System.Drawing.Size(96, 20)
        Me.ImpresionesToolStripMenuItem.Text = "Impresiones"
        '
        'EtiquetasTorvetixToolStripMenuItem
        '
        Me.EtiquetasTorvetixToolStripMenuItem.Name = "EtiquetasTorvetixToolStripMenuItem"
        Me.EtiquetasTorvetixToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.EtiquetasTorvetixToolStripMenuItem.Text = "Etiquetas torvetix"
        '
        'RegistroToolStripMenuItem
        '
        Me.RegistroToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegistroToolStripMenuItem1, Me.AcercaDeMilaDexToolStripMenuItem, Me.SolicitudPresupuestoinformaciónToolStripMenuItem})
        Me.RegistroToolStripMenuItem.Name = "RegistroToolStripMenuItem"
        Me.RegistroToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.RegistroToolStripMenuItem.Text = "Ayuda"
        '
        'RegistroToolStripMenuItem1
        '
        Me.RegistroToolStripMenuItem1.Name = "RegistroToolStripMenuItem1"
        Me.RegistroToolStripMenuItem1.Size = New System.Drawing.Size(305, 22)
        Me.RegistroToolStripMenuItem1.Text = "Registro"
        '
        'AcercaDeMilaDexToolStripMenuItem
        '
        Me.AcercaDeMilaDexToolStripMenuItem.Name = "AcercaDeMilaDexToolStripMenuItem"
        Me.AcercaDeMilaDexToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.AcercaDeMilaDexToolStripMenuItem.Text = "Acerca de milaDex"
        '
        'SolicitudPresupuestoinformaciónToolStripMenuItem
        '
        Me.SolicitudPresupuestoinformaciónToolStripMenuItem.Name = "SolicitudPresupuestoinformaciónToolStripMenuItem"
        Me.SolicitudPresupuestoinformaciónToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.SolicitudPresupuestoinformaciónToolStripMenuItem.Text = "Solicitud presupuesto/información"
        '
        'GroupBox4
        '
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(94, 19)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.CMENU_AUXILIAR
        Me.Name = "frmPrincipal"
        Me.Text = "milaDex "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.CMENU_AUXILIAR.ResumeLayout(False)
        Me.CMENU_AUXILIAR.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cBotonPacientes As System.Windows.Forms.Button
    Friend WithEvents cBotonDoctores As System.Windows.Forms.Button
    Friend WithEvents cBotonAgrupaciones As System.Windows.Forms.Button
    Friend WithEvents cBotonUsuarios As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cVersion As System.Windows.Forms.Label
    Friend WithEvents cBotonMedicamentos As System.Windows.Forms.Button
    Friend WithEvents cbarraAyuda As System.Windows.Forms.Label
    Friend WithEvents cBotonConsultas As System.Windows.Forms.Button
    Friend WithEvents cPrincipal As milaDex.controlBase
    Friend WithEvents CMENU_AUXILIAR As System.Windows.Forms.MenuStrip
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents MantenimientosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PacientesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpresionesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EtiquetasTorvetixToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MedicamentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoctoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FarmaciaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AgrupacionesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsuariosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsultasYGeneraciónDeInformesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistroToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcercaDeMilaDexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SolicitudPresupuestoinformaciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
