Imports System.Reflection

''' <summary>
''' Test helper: answers every message box that opens while it lives, keeping each message's text.
''' </summary>
Public Class Dialogos
    Implements IDisposable
    Public ReadOnly textos As New List(Of String)
    Private respuesta As DialogResult
    Private WithEvents reloj As New Timer With {.Interval = 30}

    Public Sub New(Optional eRespuesta As DialogResult = DialogResult.OK)
        respuesta = eRespuesta
        reloj.Start()
    End Sub

    Private Sub reloj_Tick(sender As Object, e As EventArgs) Handles reloj.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                textos.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = respuesta
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        reloj.Dispose()
    End Sub
End Class
