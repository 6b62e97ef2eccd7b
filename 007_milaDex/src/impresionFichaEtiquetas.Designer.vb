<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class impresionFichaEtiquetas
  Inherits System.Windows.Forms.Form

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

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.oLblPaciente = New System.Windows.Forms.Label()
    Me.oLblSpd = New System.Windows.Forms.Label()
    Me.oGrdLineas = New System.Windows.Forms.DataGridView()
    Me.oLblFuera = New System.Windows.Forms.Label()
    Me.oGrdMedicamentos = New System.Windows.Forms.DataGridView()
    Me.oBtnImprimir = New System.Windows.Forms.Button()
    Me.ficha = New System.Drawing.Printing.PrintDocument()
    CType(Me.oGrdLineas, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.oGrdMedicamentos, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'oLblPaciente
    '
    Me.oLblPaciente.AutoSize = True
    Me.oLblPaciente.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.oLblPaciente.Location = New System.Drawing.Point(12, 12)
    Me.oLblPaciente.Name = "oLblPaciente"
    '
    'oLblSpd
    '
    Me.oLblSpd.AutoSize = True
    Me.oLblSpd.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.oLblSpd.Location = New System.Drawing.Point(500, 12)
    Me.oLblSpd.Name = "oLblSpd"
    '
    'oGrdLineas
    '
    Me.oGrdLineas.AllowUserToAddRows = False
    Me.oGrdLineas.AllowUserToDeleteRows = False
    Me.oGrdLineas.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.oGrdLineas.Location = New System.Drawing.Point(12, 35)
    Me.oGrdLineas.Name = "oGrdLineas"
    Me.oGrdLineas.ReadOnly = True
    Me.oGrdLineas.Size = New System.Drawing.Size(760, 300)
    Me.oGrdLineas.TabIndex = 0
    '
    'oLblFuera
    '
    Me.oLblFuera.AutoSize = True
    Me.oLblFuera.Location = New System.Drawing.Point(12, 345)
    Me.oLblFuera.Name = "oLblFuera"
    Me.oLblFuera.Text = "Fuera del SPD"
    '
    'oGrdMedicamentos
    '
    Me.oGrdMedicamentos.AllowUserToAddRows = False
    Me.oGrdMedicamentos.AllowUserToDeleteRows = False
    Me.oGrdMedicamentos.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.oGrdMedicamentos.Location = New System.Drawing.Point(12, 365)
    Me.oGrdMedicamentos.Name = "oGrdMedicamentos"
    Me.oGrdMedicamentos.ReadOnly = True
    Me.oGrdMedicamentos.Size = New System.Drawing.Size(760, 120)
    Me.oGrdMedicamentos.TabIndex = 1
    '
    'oBtnImprimir
    '
    Me.oBtnImprimir.Location = New System.Drawing.Point(697, 495)
    Me.oBtnImprimir.Name = "oBtnImprimir"
    Me.oBtnImprimir.Size = New System.Drawing.Size(75, 23)
    Me.oBtnImprimir.TabIndex = 2
    Me.oBtnImprimir.Text = "Imprimir"
    '
    'impresionFichaEtiquetas
    '
    Me.ClientSize = New System.Drawing.Size(784, 530)
    Me.Controls.Add(Me.oLblPaciente)
    Me.Controls.Add(Me.oLblSpd)
    Me.Controls.Add(Me.oGrdLineas)
    Me.Controls.Add(Me.oLblFuera)
    Me.Controls.Add(Me.oGrdMedicamentos)
    Me.Controls.Add(Me.oBtnImprimir)
    Me.Name = "impresionFichaEtiquetas"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Ficha de preparación del SPD"
    CType(Me.oGrdLineas, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.oGrdMedicamentos, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents oLblPaciente As System.Windows.Forms.Label
  Friend WithEvents oLblSpd As System.Windows.Forms.Label
  Friend WithEvents oGrdLineas As System.Windows.Forms.DataGridView
  Friend WithEvents oLblFuera As System.Windows.Forms.Label
  Friend WithEvents oGrdMedicamentos As System.Windows.Forms.DataGridView
  Friend WithEvents oBtnImprimir As System.Windows.Forms.Button
  Friend WithEvents ficha As System.Drawing.Printing.PrintDocument
End Class
