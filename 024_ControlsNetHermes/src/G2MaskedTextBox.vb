''' <summary>
''' MaskedTextBox of the forms. ColorFocus (Color.Empty = none) is the back colour while it has the
''' focus. MaxiLength (0 = no limit) caps the characters that can be typed. setNumericDecimal lets
''' only digits, the comma, the point and the minus sign be typed; setSenseSimbols refuses symbols
''' (+, =, $, €, ...). The form's own KeyPress handlers run first, so a key they change (a point made
''' a comma) or clear (the space that opens a lookup) is filtered as changed.
''' </summary>
Public Class G2MaskedTextBox
    Inherits MaskedTextBox

    Private colorAbansFocus As Color

    Public Property ColorFocus As Color = Color.Empty
    Public Property MaxiLength As Integer = 0
    Public Property setNumericDecimal As Boolean = False
    Public Property setSenseSimbols As Boolean = False

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        If e.Handled OrElse Char.IsControl(e.KeyChar) Then Exit Sub
        If setNumericDecimal AndAlso Not (Char.IsDigit(e.KeyChar) OrElse ",.-".Contains(e.KeyChar)) Then
            e.Handled = True
        ElseIf setSenseSimbols AndAlso Char.IsSymbol(e.KeyChar) Then
            e.Handled = True
        ElseIf MaxiLength > 0 AndAlso TextLength - SelectionLength >= MaxiLength Then
            e.Handled = True
        End If
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        If Not ColorFocus.IsEmpty Then
            colorAbansFocus = BackColor
            BackColor = ColorFocus
        End If
        MyBase.OnEnter(e)
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        If Not ColorFocus.IsEmpty AndAlso BackColor = ColorFocus Then BackColor = colorAbansFocus
        MyBase.OnLeave(e)
    End Sub
End Class
