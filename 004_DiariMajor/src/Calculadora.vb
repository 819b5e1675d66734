''' <summary>
''' Pop-up calculator that builds an arithmetic expression as text and writes its result, rounded to
''' two decimals, into the active control of the form that opened it. Digit, comma, sign and
''' backspace buttons edit lblResultat, the current operand. Each operator button appends that
''' operand and its operator to lblCalcul and resets the operand to "0". Equals appends the last
''' operand and " = ", then calculaCadena evaluates lblCalcul strictly left to right and shows the
''' result in both labels. After every edit focus returns to lblResultat, whose GotFocus handler
''' regroups the digits, and keys pressed there are routed to the same button handlers.
''' </summary>
Public Class Calculadora

    ''' <summary>
    ''' True once calculaCadena has shown a result; the next operator or equals then calls
    ''' netejaParcial, so a new expression starts from the shown result.
    ''' </summary>
    Dim calculFinalitzat As Boolean = False
    ''' <summary>
    ''' Set to 1..7 by the constructor. It selects which caller receives the result; only the
    ''' matching form's field is set.
    ''' </summary>
    Dim tipusForm As Integer = 0
    Dim formD As Diari
    Dim formE As Extractes
    Dim formSC As VisualSaldos
    Dim formSS As SeguimentSaldos
    Dim formCC As ConciliacioCompte
    Dim formPB As PunteigBancari
    Dim formG As Form

    ''' <summary>
    ''' Each constructor stores its caller for btnRetorna_Click; the overload is chosen by the
    ''' declared type of the argument, the most specific one winning.
    ''' </summary>
    Public Sub New(ByRef form As Diari)
        InitializeComponent()
        Me.formD = form
        tipusForm = 1
    End Sub

    Public Sub New(ByRef form As Extractes)
        InitializeComponent()
        Me.formE = form
        tipusForm = 2
    End Sub

    Public Sub New(ByRef form As VisualSaldos)
        InitializeComponent()
        Me.formSC = form
        tipusForm = 3
    End Sub

    Public Sub New(ByRef form As SeguimentSaldos)
        InitializeComponent()
        Me.formSS = form
        tipusForm = 4
    End Sub

    Public Sub New(ByRef form As ConciliacioCompte)
        InitializeComponent()
        Me.formCC = form
        tipusForm = 5
    End Sub

    Public Sub New(ByRef form As PunteigBancari)
        InitializeComponent()
        Me.formPB = form
        tipusForm = 6
    End Sub

    ''' <summary>
    ''' Any other caller, such as the entry forms of EntradaApunts.
    ''' </summary>
    Public Sub New(ByRef form As Form)
        InitializeComponent()
        Me.formG = form
        tipusForm = 7
    End Sub

    ''' <summary>
    ''' Reset on every showing, so a reused instance starts at "0" with an empty expression.
    ''' </summary>
    Private Sub Calculadora_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        netejaTot()
    End Sub

    ''' <summary>
    ''' Neteja l'estat de la calculadora
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub netejaTot()
        Me.lblResultat.Text = "0"
        Me.lblCalcul.Text = ""
        calculFinalitzat = False
        Me.lblResultat.Focus()
    End Sub

    ''' <summary>
    ''' Neteja parcialment la calculadora (resultat de l'anterior calcul)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub netejaParcial()
        ' lblResultat is kept, so the previous result becomes the first operand of the next
        ' expression.
        Me.lblCalcul.Text = ""
        calculFinalitzat = False
        Me.lblResultat.Focus()
    End Sub

    ''' <summary>
    ''' Treats "0" as empty, so the first digit replaces the initial zero instead of giving "05";
    ''' any other text, including "-0", is kept and extended.
    ''' </summary>
    Private Function valorActual() As String
        If Me.lblResultat.Text = "0" Then
            Return ""
        Else
            Return Me.lblResultat.Text
        End If
    End Function

    ''' <summary>
    ''' A lone "-" becomes "0". Otherwise dots are stripped from the part before the comma and
    ''' reinserted every three digits from the right, with the decimal part left unchanged. Example:
    ''' typing 5 onto "1.234" gives "1.2345", which becomes "12345" and then "12.345".
    ''' </summary>
    Private Function verificarMilers(ByVal num As String) As String

        Dim concImportNumero As String = ""
        Dim concImportDecimal As String = ""
        Dim posicio As Integer
        Dim index As Integer
        Dim importNet As String = ""
        'N- No feim res
        If num = "-" Then
            num = "0"
            'N números
        Else

            'Separar decimals
            If num.Contains(",") Then
                ' Only the text after the first comma is kept as decimals; btnPunt_Click allows
                ' just one comma.
                concImportDecimal = "," + num.Split(",")(1)
                concImportNumero = num.Split(",")(0).Replace(".", "")
            Else
                concImportDecimal = ""
                concImportNumero = num.Replace(".", "")
            End If

            If concImportNumero.Length <= 3 Then
                num = concImportNumero + concImportDecimal
            Else
                posicio = 3
                importNet = ""
                For index = concImportNumero.Length - 1 To 0 Step -1
                    importNet = concImportNumero(index) + importNet
                    ' Groups are cut from the right. A dot is inserted each time the built string
                    ' reaches 3, 7, 11… characters, counting the dots already added. No dot goes
                    ' before the first digit: "123456" stays "123.456".
                    If importNet.Length Mod posicio = 0 And index > 0 Then
                        ' Trace for "1234567": dots are added when the built string reaches
                        ' lengths 3 and 7, giving ".567", then ".234.567", then "1.234.567".
                        posicio = posicio + 4
                        importNet = "." + importNet
                    End If
                Next
                num = importNet + concImportDecimal
            End If
            
        End If

        Return num
    End Function

    Private Sub lblResultat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblResultat.GotFocus
        ' Runs each time focus comes back, so every edit is regrouped. For example, backspace on
        ' "1.234" leaves "1.23", which is shown as "123".
        lblResultat.Text = verificarMilers(lblResultat.Text)
    End Sub

    Private Sub btnRetorna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetorna.Click
        lblResultat.Focus()
        ' Any failure, such as unparsable text or a caller with no active control, is ignored. The
        ' form still closes, without writing.
        Try
            Select Case tipusForm
                Case 1
                    ' Each case writes into the active control of the caller stored for that
                    ' tipusForm; a value with no case writes nothing.
                    formD.ActiveControl.Text = Math.Round(Convert.ToDouble(lblResultat.Text), 2)
                Case 2
                    formE.ActiveControl.Text = Math.Round(Convert.ToDouble(lblResultat.Text), 2)
                Case 3
                    formSC.ActiveControl.Text = Math.Round(Convert.ToDouble(lblResultat.Text), 2)
                Case 4
                    formSS.ActiveControl.Text = Math.Round(Convert.ToDouble(lblResultat.Text), 2)
                Case 5
                    formCC.ActiveControl.Text = Math.Round(Convert.ToDouble(lblResultat.Text), 2)
                Case 6
                    formPB.ActiveControl.Text = Math.Round(Convert.ToDouble(lblResultat.Text), 2)
                Case 7
                    formG.ActiveControl.Text = Math.Round(Convert.ToDouble(lblResultat.Text), 2)
            End Select
        Catch
        End Try
        Me.Close()
    End Sub

    Private Sub btn0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn0.Click
        ' A digit typed after a result is shown is appended to that result, because
        ' calculFinalitzat is checked only by the operator and equals buttons.
        Me.lblResultat.Text = valorActual() + "0"
        Me.lblResultat.Focus()
    End Sub

    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        Me.lblResultat.Text = valorActual() + "1"
        Me.lblResultat.Focus()
    End Sub

    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click
        Me.lblResultat.Text = valorActual() + "2"
        Me.lblResultat.Focus()
    End Sub

    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click
        Me.lblResultat.Text = valorActual() + "3"
        Me.lblResultat.Focus()
    End Sub

    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
        Me.lblResultat.Text = valorActual() + "4"
        Me.lblResultat.Focus()
    End Sub

    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        Me.lblResultat.Text = valorActual() + "5"
        Me.lblResultat.Focus()
    End Sub

    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click
        Me.lblResultat.Text = valorActual() + "6"
        Me.lblResultat.Focus()
    End Sub

    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click
        Me.lblResultat.Text = valorActual() + "7"
        Me.lblResultat.Focus()
    End Sub

    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click
        Me.lblResultat.Text = valorActual() + "8"
        Me.lblResultat.Focus()
    End Sub

    Private Sub btn9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn9.Click
        Me.lblResultat.Text = valorActual() + "9"
        Me.lblResultat.Focus()
    End Sub

    Private Sub btnPunt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComa.Click
        ' A second comma press does nothing.
        If Not lblResultat.Text.Contains(",") Then
            Me.lblResultat.Text = Me.lblResultat.Text + ","
        End If
        Me.lblResultat.Focus()
    End Sub

    Private Sub btnNeteja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeteja.Click
        netejaTot()
    End Sub

    Private Sub btnSigne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSigne.Click
        ' Toggles by removing every minus or by prepending one, so "0" becomes "-0".
        If Me.lblResultat.Text.Contains("-") Then
            Me.lblResultat.Text = Me.lblResultat.Text.Replace("-", "")
        Else
            Me.lblResultat.Text = "-" + Me.lblResultat.Text
        End If
        Me.lblResultat.Focus()
    End Sub

    Private Sub btnEsborra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsborra.Click
        ' Drops the last character; if that empties the text, the display goes back to "0".
        Me.lblResultat.Text = lblResultat.Text.Substring(0, lblResultat.Text.Length - 1)
        If Me.lblResultat.Text = "" Then
            Me.lblResultat.Text = "0"
        End If
        Me.lblResultat.Focus()
    End Sub

    ''' <summary>
    ''' Spaced operators become single letters (S, R, M, D, I), so a minus without spaces, as in
    ''' "-5", stays part of its operand. The string is then read one character at a time: other
    ''' characters collect into valorAct, and each letter applies the pending operator to total,
    ''' strictly left to right with no precedence.
    ''' </summary>
    Private Sub calculaCadena()
        Dim operacio As String
        operacio = Me.lblCalcul.Text
        operacio = operacio.Replace(" + ", "S")
        operacio = operacio.Replace(" - ", "R")
        operacio = operacio.Replace(" * ", "M")
        operacio = operacio.Replace(" / ", "D")
        operacio = operacio.Replace(" = ", "I")

        Dim contador As Integer
        Dim total As Double = 0
        Dim operacioAct As String = ""
        Dim valorAct As String = ""

        For contador = 0 To operacio.Length - 1
            Select Case operacio(contador)
                Case "D", "I", "M", "R", "S"
                    If operacioAct = "S" Then
                        ' valorAct is a String, and Visual Basic converts it implicitly to Double
                        ' using the current culture. An empty or unparsable operand throws, and
                        ' btnIgual_Click catches it.
                        total = total + valorAct
                    ElseIf operacioAct = "R" Then
                        total = total - valorAct
                    ElseIf operacioAct = "M" Then
                        total = total * valorAct
                    ElseIf operacioAct = "D" Then
                        total = total / valorAct
                    ElseIf operacioAct = "" Then
                        total = valorAct
                    End If
                    valorAct = ""
                    If operacio(contador) = "I" Then


                        ' The result is rounded to three decimals, its decimal point is turned
                        ' into a comma and the digits are grouped. It is then appended after " = "
                        ' and also shown as the new operand.
                        Me.lblCalcul.Text += verificarMilers(Math.Round(total, 3).ToString.Replace(".", ","))
                        Me.lblResultat.Text = verificarMilers(Math.Round(total, 3).ToString.Replace(".", ","))
                        calculFinalitzat = True
                    Else
                        operacioAct = operacio(contador)
                    End If
                Case Else
                    valorAct += operacio(contador)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Any exception from building or evaluating the expression resets the whole calculator.
    ''' </summary>
    Private Sub btnIgual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIgual.Click
        Try
            ' After a finished calculation, equals restarts from the shown result, so pressing it
            ' again shows the same value.
            If calculFinalitzat Then netejaParcial()
            Me.lblCalcul.Text += Me.lblResultat.Text + " = "
            calculaCadena()
            Me.lblResultat.Focus()
        Catch
            netejaTot()
        End Try
    End Sub

    ''' <summary>
    ''' The operand and its spaced symbol are appended; calculaCadena matches on those spaces. If a
    ''' result is shown, the expression is cleared first and that result becomes the first operand.
    ''' </summary>
    Private Sub btnSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSum.Click
        If calculFinalitzat Then netejaParcial()
        Me.lblCalcul.Text += Me.lblResultat.Text + " + "
        Me.lblResultat.Text = "0"
        Me.lblResultat.Focus()
    End Sub

    Private Sub btnRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRes.Click
        If calculFinalitzat Then netejaParcial()
        Me.lblCalcul.Text += Me.lblResultat.Text + " - "
        Me.lblResultat.Text = "0"
        Me.lblResultat.Focus()
    End Sub

    Private Sub btnMul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMul.Click
        If calculFinalitzat Then netejaParcial()
        Me.lblCalcul.Text += Me.lblResultat.Text + " * "
        Me.lblResultat.Text = "0"
        Me.lblResultat.Focus()
    End Sub

    Private Sub btnDiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiv.Click
        If calculFinalitzat Then netejaParcial()
        Me.lblCalcul.Text += Me.lblResultat.Text + " / "
        Me.lblResultat.Text = "0"
        Me.lblResultat.Focus()
    End Sub

    ''' <summary>
    ''' Each key focuses its button before calling the handler. The handler's lblResultat.Focus()
    ''' then moves focus back and raises GotFocus, so the display is regrouped.
    ''' </summary>
    Private Sub lblResultat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lblResultat.KeyDown
        Select Case e.KeyCode
            Case Keys.NumPad0 To Keys.NumPad9, Keys.D0 To Keys.D9
                If e.KeyCode = Keys.NumPad0 Or e.KeyCode = Keys.D0 Then
                    Me.btn0.Focus()
                    Me.btn0_Click(sender, e)
                ElseIf e.KeyCode = Keys.NumPad1 Or e.KeyCode = Keys.D1 Then
                    Me.btn1.Focus()
                    Me.btn1_Click(sender, e)
                ElseIf e.KeyCode = Keys.NumPad2 Or e.KeyCode = Keys.D2 Then
                    Me.btn2.Focus()
                    Me.btn2_Click(sender, e)
                ElseIf e.KeyCode = Keys.NumPad3 Or e.KeyCode = Keys.D3 Then
                    Me.btn3.Focus()
                    Me.btn3_Click(sender, e)
                ElseIf e.KeyCode = Keys.NumPad4 Or e.KeyCode = Keys.D4 Then
                    Me.btn4.Focus()
                    Me.btn4_Click(sender, e)
                ElseIf e.KeyCode = Keys.NumPad5 Or e.KeyCode = Keys.D5 Then
                    Me.btn5.Focus()
                    Me.btn5_Click(sender, e)
                ElseIf e.KeyCode = Keys.NumPad6 Or e.KeyCode = Keys.D6 Then
                    Me.btn6.Focus()
                    Me.btn6_Click(sender, e)
                ElseIf e.KeyCode = Keys.NumPad7 Or e.KeyCode = Keys.D7 Then
                    Me.btn7.Focus()
                    Me.btn7_Click(sender, e)
                ElseIf e.KeyCode = Keys.NumPad8 Or e.KeyCode = Keys.D8 Then
                    Me.btn8.Focus()
                    Me.btn8_Click(sender, e)
                ElseIf e.KeyCode = Keys.NumPad9 Or e.KeyCode = Keys.D9 Then
                    Me.btn9.Focus()
                    Me.btn9_Click(sender, e)
                End If
            Case Keys.Add
                Me.btnSum.Focus()
                Me.btnSum_Click(sender, e)
            Case Keys.Subtract
                Me.btnRes.Focus()
                Me.btnRes_Click(sender, e)
            Case Keys.Multiply
                Me.btnMul.Focus()
                Me.btnMul_Click(sender, e)
            Case Keys.Divide
                Me.btnDiv.Focus()
                Me.btnDiv_Click(sender, e)
            Case Keys.Escape
                Me.btnNeteja.Focus()
                Me.btnNeteja_Click(sender, e)
            ' Enter evaluates the expression; Tab sends the result to the caller and closes the
            ' form.
            Case Keys.Enter
                Me.btnIgual.Focus()
                Me.btnIgual_Click(sender, e)
            Case Keys.Decimal
                Me.btnComa.Focus()
                Me.btnPunt_Click(sender, e)
            Case Keys.Back
                Me.btnEsborra.Focus()
                Me.btnEsborra_Click(sender, e)
            Case Keys.Tab
                Me.btnRetorna.Focus()
                Me.btnRetorna_Click(sender, e)
        End Select
    End Sub

End Class
