<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class textboxImporte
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtEntero = New System.Windows.Forms.TextBox()
        Me.txtDecimales = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtEntero, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDecimales, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(157, 24)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'txtEntero
        '
        Me.txtEntero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEntero.Location = New System.Drawing.Point(3, 3)
        Me.txtEntero.Name = "txtEntero"
        Me.txtEntero.Size = New System.Drawing.Size(111, 20)
        Me.txtEntero.TabIndex = 0
        Me.txtEntero.Text = "0"
        Me.txtEntero.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDecimales
        '
        Me.txtDecimales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDecimales.Location = New System.Drawing.Point(120, 3)
        Me.txtDecimales.MaxLength = 2
        Me.txtDecimales.Name = "txtDecimales"
        Me.txtDecimales.Size = New System.Drawing.Size(34, 20)
        Me.txtDecimales.TabIndex = 1
        Me.txtDecimales.TabStop = False
        Me.txtDecimales.Text = "00"
        '
        'textboxImporte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "textboxImporte"
        Me.Size = New System.Drawing.Size(157, 24)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtEntero As System.Windows.Forms.TextBox
    Friend WithEvents txtDecimales As System.Windows.Forms.TextBox

End Class
