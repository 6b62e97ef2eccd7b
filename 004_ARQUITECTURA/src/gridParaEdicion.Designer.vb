<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class gridParaEdicion
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.datos = New System.Windows.Forms.DataGridView()
        CType(Me.datos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'datos
        '
        Me.datos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.datos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.datos.Location = New System.Drawing.Point(0, 0)
        Me.datos.MultiSelect = False
        Me.datos.Name = "datos"
        Me.datos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.datos.Size = New System.Drawing.Size(150, 150)
        Me.datos.TabIndex = 0
        '
        'gridParaEdicion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.datos)
        Me.Name = "gridParaEdicion"
        CType(Me.datos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents datos As System.Windows.Forms.DataGridView

End Class
