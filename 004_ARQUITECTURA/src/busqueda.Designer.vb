<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class busqueda
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cTextoBuscar = New System.Windows.Forms.TextBox()
        Me.cDatos = New System.Windows.Forms.DataGridView()
        Me.cBuscar = New System.Windows.Forms.Button()
        CType(Me.cDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cTextoBuscar
        '
        Me.cTextoBuscar.Location = New System.Drawing.Point(12, 12)
        Me.cTextoBuscar.Name = "cTextoBuscar"
        Me.cTextoBuscar.Size = New System.Drawing.Size(489, 20)
        Me.cTextoBuscar.TabIndex = 0
        '
        'cDatos
        '
        Me.cDatos.AllowUserToAddRows = False
        Me.cDatos.AllowUserToDeleteRows = False
        Me.cDatos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.cDatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.cDatos.GridColor = System.Drawing.Color.White
        Me.cDatos.Location = New System.Drawing.Point(0, 40)
        Me.cDatos.Name = "cDatos"
        Me.cDatos.ReadOnly = True
        Me.cDatos.RowHeadersVisible = False
        Me.cDatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.cDatos.Size = New System.Drawing.Size(592, 226)
        Me.cDatos.TabIndex = 1
        '
        'cBuscar
        '
        Me.cBuscar.Location = New System.Drawing.Point(507, 10)
        Me.cBuscar.Name = "cBuscar"
        Me.cBuscar.Size = New System.Drawing.Size(75, 23)
        Me.cBuscar.TabIndex = 2
        Me.cBuscar.Text = "Buscar"
        Me.cBuscar.UseVisualStyleBackColor = True
        '
        'busqueda
        '
        Me.AcceptButton = Me.cBuscar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(592, 266)
        Me.Controls.Add(Me.cBuscar)
        Me.Controls.Add(Me.cDatos)
        Me.Controls.Add(Me.cTextoBuscar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "busqueda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "busqueda"
        CType(Me.cDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cTextoBuscar As System.Windows.Forms.TextBox
    Friend WithEvents cDatos As System.Windows.Forms.DataGridView
    Friend WithEvents cBuscar As System.Windows.Forms.Button
End Class
