<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class matenimientoMedicamentos
    Inherits milaDex.controlBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(matenimientoMedicamentos))
        Dim frmCtrl As ARQUITECTURA.frmCtrlVnet = New ARQUITECTURA.frmCtrlVnet
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cBuscar = New System.Windows.Forms.Button
        Me.cLimpiar = New System.Windows.Forms.Button
        Me.cBorrar = New System.Windows.Forms.Button
        Me.cGrabar = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cDescripcion = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cComposicion = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cApariencia = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label4 = New System.Windows.Forms.Label
        Me.cForma = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cColor = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cCodigoAux = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(800, 600)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mantenimiento medicamentos"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cDescripcion, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cComposicion, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.cApariencia, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 7)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(794, 581)
        Me.TableLayoutPanel1.TabIndex = 0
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
        Me.GroupBox2.Size = New System.Drawing.Size(788, 48)
        Me.GroupBox2.TabIndex = 1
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(3, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(788, 22)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Descripción"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cDescripcion
        '
        Me.cDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cDescripcion.Location = New System.Drawing.Point(3, 79)
        Me.cDescripcion.MaxLength = 200
        Me.cDescripcion.Name = "cDescripcion"
        Me.cDescripcion.Size = New System.Drawing.Size(788, 20)
        Me.cDescripcion.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(3, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(788, 22)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Composición"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cComposicion
        '
        Me.cComposicion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cComposicion.Location = New System.Drawing.Point(3, 128)
        Me.cComposicion.MaxLength = 200
        Me.cComposicion.Name = "cComposicion"
        Me.cComposicion.Size = New System.Drawing.Size(788, 20)
        Me.cComposicion.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(3, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(788, 22)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Apariencia"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cApariencia
        '
        Me.cApariencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cApariencia.Location = New System.Drawing.Point(3, 177)
        Me.cApariencia.Name = "cApariencia"
        Me.cApariencia.Size = New System.Drawing.Size(788, 20)
        Me.cApariencia.TabIndex = 7
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cForma, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.cColor, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.cCodigoAux, 0, 5)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 204)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 7
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(788, 374)
        Me.TableLayoutPanel2.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(388, 22)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Forma"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cForma
        '
        Me.cForma.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cForma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cForma.FormattingEnabled = True
        Me.cForma.Location = New System.Drawing.Point(3, 25)
        Me.cForma.Name = "cForma"
        Me.cForma.Size = New System.Drawing.Size(388, 22)
        Me.cForma.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(3, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(388, 22)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Color"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cColor
        '
        Me.cColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cColor.FormattingEnabled = True
        Me.cColor.Location = New System.Drawing.Point(3, 74)
        Me.cColor.Name = "cColor"
        Me.cColor.Size = New System.Drawing.Size(388, 22)
        Me.cColor.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(3, 98)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(388, 22)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Código"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cCodigoAux
        '
        Me.cCodigoAux.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cCodigoAux.Location = New System.Drawing.Point(3, 123)
        Me.cCodigoAux.Name = "cCodigoAux"
        Me.cCodigoAux.Size = New System.Drawing.Size(388, 20)
        Me.cCodigoAux.TabIndex = 5
        '
        'matenimientoMedicamentos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.Controls.Add(Me.GroupBox1)
        frmCtrl.hayCambios = False
        Me.frmCtrl = frmCtrl
        Me.Name = "matenimientoMedicamentos"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cBuscar As System.Windows.Forms.Button
    Friend WithEvents cLimpiar As System.Windows.Forms.Button
    Friend WithEvents cBorrar As System.Windows.Forms.Button
    Friend WithEvents cGrabar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cComposicion As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cApariencia As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cForma As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cColor As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cCodigoAux As System.Windows.Forms.TextBox

End Class
