<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class registro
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.hdText = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rConexion = New System.Windows.Forms.RadioButton()
        Me.rNoConexion = New System.Windows.Forms.RadioButton()
        Me.tCodigoLicencia = New System.Windows.Forms.TextBox()
        Me.tNombre = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(769, 210)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(170, 31)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(78, 25)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Registrar"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(88, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(78, 25)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancelar"
        '
        'hdText
        '
        Me.hdText.AutoSize = True
        Me.hdText.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.hdText.Location = New System.Drawing.Point(44, 44)
        Me.hdText.Name = "hdText"
        Me.hdText.Size = New System.Drawing.Size(203, 14)
        Me.hdText.TabIndex = 1
        Me.hdText.Text = "Tú número de dispositivo es "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(44, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(147, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Opciones de registro"
        '
        'rConexion
        '
        Me.rConexion.AutoSize = True
        Me.rConexion.Checked = True
        Me.rConexion.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.rConexion.Location = New System.Drawing.Point(78, 115)
        Me.rConexion.Name = "rConexion"
        Me.rConexion.Size = New System.Drawing.Size(368, 18)
        Me.rConexion.TabIndex = 3
        Me.rConexion.TabStop = True
        Me.rConexion.Text = "Tengo conexión a internet. Introduzca su nombre: "
        Me.rConexion.UseVisualStyleBackColor = True
        '
        'rNoConexion
        '
        Me.rNoConexion.AutoSize = True
        Me.rNoConexion.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.rNoConexion.Location = New System.Drawing.Point(78, 146)
        Me.rNoConexion.Name = "rNoConexion"
        Me.rNoConexion.Size = New System.Drawing.Size(466, 18)
        Me.rNoConexion.TabIndex = 4
        Me.rNoConexion.Text = "No tengo conexión a internet. Introduzca el código de licencia:"
        Me.rNoConexion.UseVisualStyleBackColor = True
        '
        'tCodigoLicencia
        '
        Me.tCodigoLicencia.Enabled = False
        Me.tCodigoLicencia.Location = New System.Drawing.Point(550, 146)
        Me.tCodigoLicencia.Name = "tCodigoLicencia"
        Me.tCodigoLicencia.Size = New System.Drawing.Size(290, 20)
        Me.tCodigoLicencia.TabIndex = 5
        '
        'tNombre
        '
        Me.tNombre.Location = New System.Drawing.Point(550, 115)
        Me.tNombre.Name = "tNombre"
        Me.tNombre.Size = New System.Drawing.Size(290, 20)
        Me.tNombre.TabIndex = 6
        '
        'registro
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(953, 254)
        Me.Controls.Add(Me.tNombre)
        Me.Controls.Add(Me.tCodigoLicencia)
        Me.Controls.Add(Me.rNoConexion)
        Me.Controls.Add(Me.rConexion)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.hdText)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "registro"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents hdText As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rConexion As System.Windows.Forms.RadioButton
    Friend WithEvents rNoConexion As System.Windows.Forms.RadioButton
    Friend WithEvents tCodigoLicencia As System.Windows.Forms.TextBox
    Friend WithEvents tNombre As System.Windows.Forms.TextBox

End Class
