<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class posologiaDiaria
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cIncluirBlister = New System.Windows.Forms.CheckBox()
        Me.cDias = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cCancelar = New System.Windows.Forms.Button()
        Me.cBuscar = New System.Windows.Forms.Button()
        Me.cPeriodicidad = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cMedicamento = New System.Windows.Forms.Label()
        Me.cNoche = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cTarde = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cMedioDia = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cMañana = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cNoche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cTarde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cMedioDia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cMañana, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cIncluirBlister)
        Me.GroupBox1.Controls.Add(Me.cDias)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cCancelar)
        Me.GroupBox1.Controls.Add(Me.cBuscar)
        Me.GroupBox1.Controls.Add(Me.cPeriodicidad)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.cMedicamento)
        Me.GroupBox1.Controls.Add(Me.cNoche)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.cTarde)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cMedioDia)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cMañana)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cFechaFin)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(509, 123)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'cIncluirBlister
        '
        Me.cIncluirBlister.AutoSize = True
        Me.cIncluirBlister.Checked = True
        Me.cIncluirBlister.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cIncluirBlister.Location = New System.Drawing.Point(211, 45)
        Me.cIncluirBlister.Name = "cIncluirBlister"
        Me.cIncluirBlister.Size = New System.Drawing.Size(110, 17)
        Me.cIncluirBlister.TabIndex = 24
        Me.cIncluirBlister.Text = "Incluir en el blister"
        Me.cIncluirBlister.UseVisualStyleBackColor = True
        '
        'cDias
        '
        Me.cDias.Enabled = False
        Me.cDias.Location = New System.Drawing.Point(406, 89)
        Me.cDias.Name = "cDias"
        Me.cDias.Size = New System.Drawing.Size(59, 20)
        Me.cDias.TabIndex = 23
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(405, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Dias"
        '
        'cCancelar
        '
        Me.cCancelar.Location = New System.Drawing.Point(487, 13)
        Me.cCancelar.Name = "cCancelar"
        Me.cCancelar.Size = New System.Drawing.Size(19, 20)
        Me.cCancelar.TabIndex = 21
        Me.cCancelar.Text = "x"
        Me.cCancelar.UseVisualStyleBackColor = True
        '
        'cBuscar
        '
        Me.cBuscar.Location = New System.Drawing.Point(413, 15)
        Me.cBuscar.Name = "cBuscar"
        Me.cBuscar.Size = New System.Drawing.Size(69, 23)
        Me.cBuscar.TabIndex = 20
        Me.cBuscar.Text = "Buscar"
        Me.cBuscar.UseVisualStyleBackColor = True
        '
        'cPeriodicidad
        '
        Me.cPeriodicidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cPeriodicidad.FormattingEnabled = True
        Me.cPeriodicidad.Items.AddRange(New Object() {"Lunes", "Martes", "Miercoles", "Jueves", "Viernes", "Sabado", "Dalravik", "Diario", "Cada n dias"})
        Me.cPeriodicidad.Location = New System.Drawing.Point(278, 89)
        Me.cPeriodicidad.Name = "cPeriodicidad"
        Me.cPeriodicidad.Size = New System.Drawing.Size(121, 21)
        Me.cPeriodicidad.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(282, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Periodicidad"
        '
        'cMedicamento
        '
        Me.cMedicamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cMedicamento.Location = New System.Drawing.Point(84, 16)
        Me.cMedicamento.Name = "cMedicamento"
        Me.cMedicamento.Size = New System.Drawing.Size(326, 22)
        Me.cMedicamento.TabIndex = 15
        '
        'cNoche
        '
        Me.cNoche.DecimalPlaces = 2
        Me.cNoche.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.cNoche.Location = New System.Drawing.Point(211, 90)
        Me.cNoche.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.cNoche.Name = "cNoche"
        Me.cNoche.Size = New System.Drawing.Size(61, 20)
        Me.cNoche.TabIndex = 13
        Me.cNoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(208, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Noche"
        '
        'cTarde
        '
        Me.cTarde.DecimalPlaces = 2
        Me.cTarde.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.cTarde.Location = New System.Drawing.Point(144, 90)
        Me.cTarde.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.cTarde.Name = "cTarde"
        Me.cTarde.Size = New System.Drawing.Size(61, 20)
        Me.cTarde.TabIndex = 11
        Me.cTarde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(141, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Tarde"
        '
        'cMedioDia
        '
        Me.cMedioDia.DecimalPlaces = 2
        Me.cMedioDia.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.cMedioDia.Location = New System.Drawing.Point(77, 90)
        Me.cMedioDia.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.cMedioDia.Name = "cMedioDia"
        Me.cMedioDia.Size = New System.Drawing.Size(61, 20)
        Me.cMedioDia.TabIndex = 9
        Me.cMedioDia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(74, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Medio dia"
        '
        'cMañana
        '
        Me.cMañana.DecimalPlaces = 2
        Me.cMañana.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.cMañana.Location = New System.Drawing.Point(10, 90)
        Me.cMañana.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.cMañana.Name = "cMañana"
        Me.cMañana.Size = New System.Drawing.Size(61, 20)
        Me.cMañana.TabIndex = 7
        Me.cMañana.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Mañana"
        '
        'cFechaFin
        '
        Me.cFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.cFechaFin.Location = New System.Drawing.Point(84, 45)
        Me.cFechaFin.Name = "cFechaFin"
        Me.cFechaFin.Size = New System.Drawing.Size(91, 20)
        Me.cFechaFin.TabIndex = 3
        Me.cFechaFin.Value = New Date(3000, 1, 1, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Valido hasta "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Medicamento"
        '
        'posologiaDiaria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "posologiaDiaria"
        Me.Size = New System.Drawing.Size(509, 123)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.cNoche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cTarde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cMedioDia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cMañana, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cNoche As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cTarde As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cMedioDia As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cMañana As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cMedicamento As System.Windows.Forms.Label
    Friend WithEvents cBuscar As System.Windows.Forms.Button
    Friend WithEvents cPeriodicidad As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cCancelar As System.Windows.Forms.Button
    Friend WithEvents cDias As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cIncluirBlister As System.Windows.Forms.CheckBox

End Class
