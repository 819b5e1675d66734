Imports NUnit.Framework
Imports System.Windows.Forms

''' <summary>
''' The input filters of G2TextBox and G2MaskedTextBox, driven through their KeyPress (the form's
''' handlers first, then the control's filter). Run with LANG=es_ES (decimal comma).
''' </summary>
<TestFixture>
Public Class ControlsNumericsTests
    ''' <summary>
    ''' The subclass reaches the protected OnKeyPress, so a keystroke goes through the same handlers
    ''' a real key would, with no window or message loop.
    ''' </summary>
    Private Class G2TextBoxProva
        Inherits G2NETControls.G2TextBox
        ''' <summary>Types c at the caret; True when the control lets it in.</summary>
        Public Function Tecla(ByVal c As Char) As Boolean
            Dim e As New KeyPressEventArgs(c)
            OnKeyPress(e)
            ' A key counts as refused when any handler set Handled or blanked it to ChrW(0);
            ' either way nothing is inserted.
            If e.Handled OrElse e.KeyChar = ChrW(0) Then Return False
            ' Control characters such as backspace return True without editing Text, which is why
            ' the backspace leaves "-12,34" whole.
            If Not Char.IsControl(e.KeyChar) Then SelectedText = e.KeyChar
            Return True
        End Function
    End Class

    Private Class G2MaskedProva
        Inherits ControlsNetHermes.G2MaskedTextBox
        ''' <summary>
        ''' The same helper as G2TextBoxProva.Tecla, for the masked control.
        ''' </summary>
        Public Function Tecla(ByVal c As Char) As Boolean
            Dim e As New KeyPressEventArgs(c)
            OnKeyPress(e)
            If e.Handled OrElse e.KeyChar = ChrW(0) Then Return False
            If Not Char.IsControl(e.KeyChar) Then SelectedText = e.KeyChar
            Return True
        End Function
    End Class

    <Test>
    Public Sub G2TextBox_FiltraUnImportAmbDecimalsLimitats()
        Dim t As New G2TextBoxProva With {.G2FiltraTecla = True, .G2NumeroDecimals = 2}
        ' The minus sign is accepted first and the comma after two digits; "34" then fills the two
        ' allowed decimals.
        For Each c As Char In "-12,34"
            Assert.IsTrue(t.Tecla(c), "tecla " & c)
        Next
        ' After "34", a third digit past the comma exceeds G2NumeroDecimals = 2.
        Assert.IsFalse(t.Tecla("5"c), "tercer decimal")
        Assert.IsFalse(t.Tecla("a"c))
        Assert.IsFalse(t.Tecla(","c), "segon separador decimal")
        Assert.IsTrue(t.Tecla(ChrW(8)), "retrocés")
        Assert.AreEqual("-12,34", t.Text)
    End Sub

    <Test>
    Public Sub G2TextBox_NumericNomesEntersISenseFiltreTotPassa()
        Dim enter As New G2TextBoxProva With {.G2FiltraTecla = True, .G2Numeric = True}
        Assert.IsTrue(enter.Tecla("7"c))
        ' G2Numeric on its own takes whole numbers only, so the decimal comma is refused.
        Assert.IsFalse(enter.Tecla(","c))
        Dim lliure As New G2TextBoxProva With {.G2FiltraTecla = False, .G2Numeric = True}
        ' With G2FiltraTecla off, G2Numeric filters nothing and a letter goes in.
        Assert.IsTrue(lliure.Tecla("x"c))
    End Sub

    <Test>
    Public Sub G2Masked_NumericDecimalFiltraDespresDelGestorDelFormulari()
        Dim t As New G2MaskedProva With {.setNumericDecimal = True}
        ' As Amortitzacions' TxtValor does: a point typed becomes the decimal comma.
        AddHandler t.KeyPress, Sub(s, e) If e.KeyChar = "."c Then e.KeyChar = ","c
        Assert.IsFalse(t.Tecla("a"c))
        Assert.IsTrue(t.Tecla("4"c))
        ' The point passes because the added handler turns it into a comma before the control's
        ' decimal filter sees it.
        Assert.IsTrue(t.Tecla("."c))
        Assert.IsTrue(t.Tecla("5"c))
        ' The text holds the comma, not the typed point.
        Assert.AreEqual("4,5", t.Text)
    End Sub

    <Test>
    Public Sub G2Masked_SenseSimbolsIMaxiLength()
        Dim t As New G2MaskedProva With {.setSenseSimbols = True, .MaxiLength = 3}
        ' setSenseSimbols refuses '+' but lets letters and digits through.
        Assert.IsFalse(t.Tecla("+"c))
        Assert.IsTrue(t.Tecla("a"c))
        Assert.IsTrue(t.Tecla("1"c))
        Assert.IsTrue(t.Tecla("b"c))
        ' A fourth character is refused because Text already holds MaxiLength = 3.
        Assert.IsFalse(t.Tecla("c"c), "passa de MaxiLength")
        Assert.AreEqual("a1b", t.Text)
    End Sub
End Class
