Public Class acercade

    ' frmPrincipal sets it from its version label before showing the dialog.
    Public version As String = ""

    Private Sub acercade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = version
    End Sub
End Class
