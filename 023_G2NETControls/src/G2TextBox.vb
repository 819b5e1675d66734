Imports System.Globalization

''' <summary>
''' TextBox with a numeric input filter. With G2FiltraTecla only a number can be typed: digits, one
''' decimal separator, the group separator and a leading minus sign. G2Numeric allows whole numbers
''' only, and G2NumeroDecimals (-1 = no limit) caps the digits after the decimal separator. The
''' form's own KeyPress handlers run first, so a key they change is filtered as changed.
''' </summary>
Public Class G2TextBox
    Inherits TextBox

    Public Property G2FiltraTecla As Boolean = False
    Public Property G2Numeric As Boolean = False
    Public Property G2NumeroDecimals As Integer = -1

    ''' <summary>The native edit box draws its text opaque whatever the alpha; Mono draws it in this
    ''' colour, so a colour with no alpha is given opaque (same RGB).</summary>
    Public Overrides Property ForeColor As Color
        Get
            If MyBase.ForeColor.A = 0 Then Return Color.FromArgb(255, MyBase.ForeColor)
            Return MyBase.ForeColor
        End Get
        Set(ByVal value As Color)
            MyBase.ForeColor = value
        End Set
    End Property

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        If e.Handled OrElse Not G2FiltraTecla OrElse Char.IsControl(e.KeyChar) Then Exit Sub
        e.Handled = Not TeclaValida(e.KeyChar)
    End Sub

    Private Function TeclaValida(ByVal tecla As Char) As Boolean
        Dim nf As NumberFormatInfo = CultureInfo.CurrentCulture.NumberFormat
        Dim decSep As String = nf.NumberDecimalSeparator
        ' The text as it would be once the key replaces the selection.
        Dim nou As String = Text.Substring(0, SelectionStart) & tecla & Text.Substring(SelectionStart + SelectionLength)
        If tecla = "-"c Then
            Return SelectionStart = 0 AndAlso nou.IndexOf("-"c, 1) < 0
        End If
        If tecla.ToString = decSep Then
            Return Not G2Numeric AndAlso G2NumeroDecimals <> 0 AndAlso nou.IndexOf(decSep) = nou.LastIndexOf(decSep)
        End If
        If tecla.ToString = nf.NumberGroupSeparator Then Return True
        If Not Char.IsDigit(tecla) Then Return False
        Dim posDec As Integer = nou.IndexOf(decSep)
        If posDec >= 0 AndAlso G2NumeroDecimals >= 0 Then
            Return nou.Length - posDec - decSep.Length <= G2NumeroDecimals
        End If
        Return True
    End Function
End Class
