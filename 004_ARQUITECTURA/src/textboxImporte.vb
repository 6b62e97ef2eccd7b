''' <summary>
''' Edits an amount split over two boxes, txtEntero for the integer part and txtDecimales for two
''' decimal digits, and exposes it as the Decimal valorImporte. Reading joins both texts and divides
''' by 100, so the decimal box must hold exactly two digits; the setter and the LostFocus padding
''' keep that true. The minus key in either box puts a sign in front of txtEntero. Text changes in
''' either box raise ValueChanged, and Enter in either box raises EnterPulsado.
''' </summary>
Public Class textboxImporte
    Public Event ValueChanged()
    ''' <summary>
    ''' Se lanza también si se pulsa la tecla ENTER
    ''' </summary>
    Public Event EnterPulsado()

    Public Property valorImporte() As Decimal
        Get
            ' For example, "-3" and "50" give Val("-350")/100 = -3.5, while a lone "5" would read
            ' "-35" and give -0.35, which is why the decimals are padded.
            valorImporte = (Val(txtEntero.Text & txtDecimales.Text)) / 100
        End Get
        Set(ByVal value As Decimal)
            ' Decimal.ToInt32 truncates toward zero, so 12.75 shows 12 and -2.5 shows -2.
            txtEntero.Text = Decimal.ToInt32(value).ToString
            ' Between -1 and 0 the truncated integer drops the sign, so the box keeps it as "-0".
            If value < 0 And value > -1 Then txtEntero.Text = "-0"
            ' A whole value gives a fraction of 0, whose text "0" is shorter than two characters,
            ' so the decimals become "00".
            If ((value - Decimal.ToInt32(value)) * 100).ToString.Length < 2 Then
                txtDecimales.Text = "00"
            Else
                Dim valorAbsoluto As Decimal = value
                If valorAbsoluto < 0 Then valorAbsoluto *= -1
                ' The sign is dropped because txtEntero already carries it, and splitting on a
                ' comma keeps only the text before any comma, so "5,00" gives "5".
                txtDecimales.Text = ((valorAbsoluto - Decimal.ToInt32(valorAbsoluto)) * 100).ToString.Split(","c)(0)
                ' Calling the LostFocus handler pads a single digit such as "5" to "05".
                txtDecimales_LostFocus(Nothing, Nothing)
            End If
        End Set
    End Property

    Private Sub txtEntero_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEntero.GotFocus
        txtEntero.SelectionLength = txtEntero.Text.Length
    End Sub

    Private Sub txtEntero_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEntero.KeyDown
        If e.KeyCode = Keys.Decimal Then
            e.SuppressKeyPress = True
            txtDecimales.Focus()
        End If
        If e.KeyCode = Keys.Subtract Then
            e.SuppressKeyPress = True
            If Not txtEntero.Text.Contains("-") Then

                txtEntero.Text = "-" & txtEntero.Text
                ' For "-0" the zero is selected so that the next digit typed replaces it.
                If txtEntero.Text = "-0" Then
                    txtEntero.SelectionStart = 1
                    txtEntero.SelectionLength = 1
                Else
                    txtEntero.SelectionStart = txtEntero.Text.Length
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            RaiseEvent EnterPulsado()
        End If
    End Sub

    Private Sub txtEntero_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEntero.TextChanged
        ' Any exception thrown by a ValueChanged handler is discarded here.
        Try
            RaiseEvent ValueChanged()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtDecimales_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDecimales.GotFocus
        txtDecimales.SelectionLength = txtDecimales.Text.Length

    End Sub

    Private Sub txtDecimales_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDecimales.KeyDown
        If e.KeyCode = Keys.Enter Then
            RaiseEvent EnterPulsado()
        End If
        If e.KeyCode = Keys.Subtract Then
            e.SuppressKeyPress = True
            If Not txtEntero.Text.Contains("-") Then txtEntero.Text = "-" & txtEntero.Text
        End If
    End Sub

    Private Sub txtDecimales_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDecimales.LostFocus
        Try
            If txtDecimales.Text.Length = 1 Then
                txtDecimales.Text = "0" & txtDecimales.Text
            End If
            If txtDecimales.Text.Length = 0 Then
                txtDecimales.Text = "00"
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtDecimales_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDecimales.TextChanged
        Try
            ' A two-character text that evaluates to zero is normalised to "00" and selected, so
            ' the next typing overwrites it.
            If Val(txtDecimales.Text) = 0 And Len(txtDecimales.Text) = 2 Then
                txtDecimales.Text = "00"
                txtDecimales.SelectionLength = txtDecimales.Text.Length
            End If

            RaiseEvent ValueChanged()

        Catch ex As Exception

        End Try
    End Sub
End Class
