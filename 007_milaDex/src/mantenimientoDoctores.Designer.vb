<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mantenimientoDoctores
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
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim frmCtrlVnet1 As ARQUITECTURA.frmCtrlVnet = New ARQUITECTURA.frmCtrlVnet
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.oGrdDoctores = New System.Windows.Forms.DataGridView
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NOM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        CType(Me.oGrdDoctores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.oGrdDoctores)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(817, 646)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mantenimiento doctores"
        '
        'oGrdDoctores
        '
        Me.oGrdDoctores.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.oGrdDoctores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.oGrdDoctores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.NOM})
        Me.oGrdDoctores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.oGrdDoctores.Location = New System.Drawing.Point(3, 16)
        Me.oGrdDoctores.Name = "oGrdDoctores"
        Me.oGrdDoctores.Size = New System.Drawing.Size(811, 627)
        Me.oGrdDoctores.TabIndex = 0
        '
        'ID
        '
        Me.ID.DataPropertyName = "tab_id"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.Visible = False
        '
        'NOM
        '
        Me.NOM.DataPropertyName = "tab_descripcion"
        Me.NOM.HeaderText = "Nombre Doctor"
        Me.NOM.Name = "NOM"
        '
        'mantenimientoDoctores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.Controls.Add(Me.GroupBox1)
        Me.frmCtrl = frmCtrlVnet1
        Me.Name = "mantenimientoDoctores"
        Me.Size = New System.Drawing.Size(817, 646)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.oGrdDoctores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents oGrdDoctores As System.Windows.Forms.DataGridView
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NOM As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
