' Modal dialog that edits, validates and writes back the IBAN held in one row of a bank grid.
' preShow records the row and grid, loads the cell into the text box and opens the form. The btnOk
' handler and the closing handler both run checkIBAN and write the text box into the same cell,
' cleared when the code is invalid. checkIBAN turns the number returned by preocesValidar into a
' message, with 0 meaning valid. preocesValidar normalizes the input into the shared
' codiIBANformed, then checks the pattern, the mod-97 check digits and the per-country length.
Option Explicit On

Public Class frmIBAN
    ''' <summary>
    ''' Shared by all instances: holds the last input preocesValidar received, uppercased with
    ''' spaces removed, whether or not it then validated.
    ''' </summary>
    Shared codiIBANformed As String = ""
    Dim fila As Integer
    Dim graellaBancs As DataGridView
    Public Sub preShow(ByVal nomBanc As String, ByVal row As Integer, ByVal DGVisorBancs As DataGridView)
        fila = row
        lblTitle.Text = "Entrar el codi IBAN del banc " & nomBanc
        ' A database null in the account cell starts the box empty.
        If IsDBNull(DGVisorBancs.Rows(row).Cells("CompteDataGridViewTextBoxColumn").Value) = True Then
            txtCheckIBAN.Text = ""
        Else
            txtCheckIBAN.Text = DGVisorBancs.Rows(row).Cells("CompteDataGridViewTextBoxColumn").Value
        End If
        graellaBancs = DGVisorBancs
        ' ShowDialog blocks until the form closes, so the Focus call below runs only after the
        ' dialog is gone.
        ShowDialog()
        txtCheckIBAN.Focus()
    End Sub

    Private Sub frmIBAN_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim sortida As String = checkIBAN(txtCheckIBAN.Text)
        If sortida <> "ok" Then
            txtCheckIBAN.Text = ""
            chkSplitIBAN.Checked = False
        End If
        ' Runs on every close, including the one btnOk triggers, so the cell is always
        ' overwritten; a valid code is written exactly as displayed, including any grouping
        ' spaces.
        graellaBancs.Rows(fila).Cells("CompteDataGridViewTextBoxColumn").Value = txtCheckIBAN.Text
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim resposta As String = checkIBAN(txtCheckIBAN.Text)
        If resposta <> "ok" Then
            MsgBox(resposta, MsgBoxStyle.Critical, "Codi IBAN no vàlid")
            txtCheckIBAN.Text = ""
            chkSplitIBAN.Checked = False
        End If
        graellaBancs.Rows(fila).Cells("CompteDataGridViewTextBoxColumn").Value = txtCheckIBAN.Text
        Me.Close()
    End Sub
    Private Sub txtCheckIBAN_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCheckIBAN.LostFocus
        ' An empty box is left alone; otherwise a valid code replaces the text with its normalized
        ' form, uppercase without spaces.
        If txtCheckIBAN.Text = "" Then Exit Sub
        Dim resposta As String = checkIBAN(txtCheckIBAN.Text)
        If resposta <> "ok" Then
            MsgBox(resposta, MsgBoxStyle.Critical, "Codi IBAN no vàlid")
            chkSplitIBAN.Checked = False
        Else
            txtCheckIBAN.Text = codiIBANformed
            chkSplitIBAN.Checked = False
        End If
    End Sub
    Private Sub txtCheckIBAN_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCheckIBAN.KeyPress
        ' Setting KeyChar to Chr(0) discards the keystroke, so these punctuation characters never
        ' reach the box.
        Dim deslined As String = "@|!#$%&/()=?»«@£§€{}.-;~`'<>_,"
        If deslined.Contains(e.KeyChar) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub chkSplitIBAN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSplitIBAN.CheckedChanged
        Dim qtatCarac As Integer = 4
        Dim ibanTextAVisualitzar As String = txtCheckIBAN.Text
        If chkSplitIBAN.Checked = True Then
            ' Inserts a space after each group of four; the step of 5 allows for the space just
            ' added. A 24-character code gets 5 spaces and ends at 29 characters.
            While qtatCarac < ibanTextAVisualitzar.Length
                ibanTextAVisualitzar = ibanTextAVisualitzar.Insert(qtatCarac, " ")
                qtatCarac += 5
            End While
        Else
            ibanTextAVisualitzar = ibanTextAVisualitzar.Replace(" ", String.Empty)
        End If
        txtCheckIBAN.Text = ibanTextAVisualitzar
    End Sub

    Public Function checkIBAN(ByVal codiIBAN) As String
        Dim resposta As String = ""
        Dim sortidaIBAN As Integer = preocesValidar(codiIBAN)
        If sortidaIBAN = 0 Then
            txtCheckIBAN.Text = txtCheckIBAN.Text
            resposta = "ok"
        Else
            ' The country shown for code 2 is read back from the shared normalized string that
            ' preocesValidar has just stored.
            If sortidaIBAN = 1 Then
                resposta = "Codi de país no conegut."
            Else
                If sortidaIBAN = 2 Then
                    resposta = "Llargada IBAN no vàlida per codi país '" & getIBANformat().Substring(0, 2) & "'"
                Else
                    If sortidaIBAN = 3 Then
                        resposta = "Codi IBAN no vàlid."
                    Else
                        If sortidaIBAN = 4 Then
                            resposta = "Format codi IBAN no vàlid."
                        End If
                    End If
                End If
            End If
        End If
        Return resposta
    End Function

    Public Shared Function getIBANformat() As String
        Return codiIBANformed
    End Function
    Public Shared Function preocesValidar(codiIBAN As String) As Integer
        Dim checkdouble As String
        Dim digit As Integer
        Dim ibanStr As String
        Dim ibanLen As Integer
        Dim chkIBAN As Object
        Dim chkOK As Boolean
        Dim rear As String
        Dim result As Integer
        Dim idx As Integer

        codiIBAN = Replace(UCase(codiIBAN), " ", "") 'Treiem espais en blanc i mètem majúscules
        codiIBANformed = codiIBAN

        chkIBAN = CreateObject("vbscript.regexp")
        chkIBAN.IgnoreCase = True
        chkIBAN.Global = True
        ' Two letters, two digits, then 11 to 27 alphanumerics, so accepted lengths run from 15 to
        ' 31 characters.
        chkIBAN.Pattern = "^[a-zA-Z]{2}[0-9]{2}[a-zA-Z0-9]{11}([a-zA-Z0-9]?){0,16}$"

        chkOK = chkIBAN.Test(codiIBAN) 'general un error si el format no és correcte
        If chkOK = False Then Return 4

        ' Mod-97 preparation: the first four characters move to the end, and each letter A to Z
        ' becomes 10 to 35, since Chr(idx + 55) maps 10 to "A".
        ibanStr = Microsoft.VisualBasic.Right(codiIBAN, Len(codiIBAN) - 4) + Microsoft.VisualBasic.Left(codiIBAN, 4)
        For idx = 10 To 35 'convertim les lletres en nombres
            checkdouble = Chr(idx + 55)
            rear = Trim(idx)
            ibanStr = Replace(ibanStr, checkdouble, rear)
        Next

        result = 0
        ' A running remainder avoids building a huge number; for example, digits 1, 2, 3 give 1,
        ' 12, then 123 mod 97 = 26. A valid IBAN leaves 1.
        For idx = 1 To Len(ibanStr)
            digit = Mid(ibanStr, idx, 1)
            result = (10 * result + digit) Mod 97
        Next

        ' Length is checked only after the check digits pass, so a bad checksum returns 3 even for
        ' an unknown country.
        If result = 1 Then
            'Agafem els primers 2 dígits per verificar la llargada de l'IBAN
            If Len(codiIBAN) = llargIBAN(Microsoft.VisualBasic.Left(codiIBAN, 2)) Then
                Return 0
            Else
                If llargIBAN(Microsoft.VisualBasic.Left(codiIBAN, 2)) = 0 Then 'Nomès retornem l'error si el país no està a la cerca
                    Return 1
                End If
                Return 2
            End If
        Else
            Return 3
        End If

    End Function

    Private Shared Function llargIBAN(ByVal codiISO As String) As Integer
        Dim resultat As Integer
        Dim codi As String
        If Len(codiISO) <> 2 Then resultat = 0
        codi = codiISO
        ' Only these five country codes have a length; any other string gives 0, which
        ' preocesValidar reports as an unknown country.
        Select Case codi
            Case "AD" : resultat = 24
            Case "BE" : resultat = 16
            Case "ES" : resultat = 24
            Case "FR" : resultat = 27
            Case "PT" : resultat = 25
            Case Else : resultat = 0
        End Select
        Return resultat
    End Function

End Class
