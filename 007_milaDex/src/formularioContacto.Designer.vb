<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formularioContacto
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
        Me.lblNombre = New System.Windows.Forms.Label
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.lblContacto = New System.Windows.Forms.Label
        Me.txtContacto = New System.Windows.Forms.TextBox
        Me.lblSolicitud = New System.Windows.Forms.Label
        Me.txtSolicitud = New System.Windows.Forms.TextBox
        Me.btnEnviar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(12, 15)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Text = "Nombre"
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(110, 12)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(300, 20)
        Me.txtNombre.TabIndex = 0
        '
        'lblContacto
        '
        Me.lblContacto.AutoSize = True
        Me.lblContacto.Location = New System.Drawing.Point(12, 41)
        Me.lblContacto.Name = "lblContacto"
        Me.lblContacto.Text = "Teléfono / e-mail"
        '
        'txtContacto
        '
        Me.txtContacto.Location = New System.Drawing.Point(110, 38)
        Me.txtContacto.Name = "txtContacto"
        Me.txtContacto.Size = New System.Drawing.Size(300, 20)
        Me.txtContacto.TabIndex = 1
        '
        'lblSolicitud
        '
        Me.lblSolicitud.AutoSize = True
        Me.lblSolicitud.Location = New System.Drawing.Point(12, 67)
        Me.lblSolicitud.Name = "lblSolicitud"
        Me.lblSolicitud.Text = "Solicitud"
        '
        'txtSolicitud
        '
        Me.txtSolicitud.Location = New System.Drawing.Point(110, 64)
        Me.txtSolicitud.Multiline = True
        Me.txtSolicitud.Name = "txtSolicitud"
        Me.txtSolicitud.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSolicitud.Size = New System.Drawing.Size(300, 150)
        Me.txtSolicitud.TabIndex = 2
        '
        'btnEnviar
        '
        Me.btnEnviar.Location = New System.Drawing.Point(335, 225)
        Me.btnEnviar.Name = "btnEnviar"
        Me.btnEnviar.Size = New System.Drawing.Size(75, 23)
        Me.btnEnviar.TabIndex = 3
        Me.btnEnviar.Text = "Enviar"
        '
        'formularioContacto
        '
        Me.ClientSize = New System.Drawing.Size(425, 260)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.lblContacto)
        Me.Controls.Add(Me.txtContacto)
        Me.Controls.Add(Me.lblSolicitud)
        Me.Controls.Add(Me.txtSolicitud)
        Me.Controls.Add(Me.btnEnviar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "formularioContacto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Solicitud presupuesto/información"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents lblContacto As System.Windows.Forms.Label
    Friend WithEvents txtContacto As System.Windows.Forms.TextBox
    Friend WithEvents lblSolicitud As System.Windows.Forms.Label
    Friend WithEvents txtSolicitud As System.Windows.Forms.TextBox
    Friend WithEvents btnEnviar As System.Windows.Forms.Button
End Class
