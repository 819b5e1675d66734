' Event handlers behind the amortisation form: the entry grid, the toolbar buttons, the
' plan-number box, the currency combo and the value box. Grid events check typed keys, keep the
' row key and amount totals in the form's shared fields, and pass saves to GuardarCanvis. Typing
' an existing plan number loads that plan into the bound data through BindingSource1. Deleting a
' plan unlinks its ledger rows, removes its entries row by row, reloads the plan list and then
' removes the plan's marks once no entry is left. Blocked keys are replaced with Chr(0) so they
' are not typed.
Imports GlobalVars.GV
Imports System.Math
Imports System.Decimal
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win
Partial Public Class Amortitzacions
    Inherits System.Windows.Forms.Form

    'BD

    '##############################################################################
    ''' <summary>
    ''' Al fer clic sobre una cel·la. Segons la columna en que estiguem, obrim la finestra d'ajuda corresponent: Comptes, centres de cost, conceptes
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UGAmortitzacions_ClickCellButton(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UGAmortitzacions.ClickCellButton
        ' Picks the help window from the clicked column. "Clau" and "Concepte" open nothing, and
        ' any column not listed is ignored.
        Select Case e.Cell.Column.Key

            Case "Clau"
            Case "Concepte"
                Exit Sub
            Case "Compte"
                ajudaCompte(Nothing, Nothing)
            Case "DescCompte"
                ajudaCompteKeyPres()
            Case "CentreCost"
                ajudaCentreCost()
        End Select
    End Sub


    '###############################################################################
    ''' <summary>
    ''' Al activar una fila de la graella
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UGAmortitzacions_BeforeRowActivate(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UGAmortitzacions.BeforeRowActivate
        ' Runs on every row activation, so the CentreCost column always follows the current
        ' CCVisible flag.
        If CCVisible = True Then
            UGAmortitzacions.Rows.ColumnFilters("CentreCost").Column.Hidden = False
        Else
            UGAmortitzacions.Rows.ColumnFilters("CentreCost").Column.Hidden = True
        End If

        ' Clears conCompte for the row about to become active.
        conCompte = ""
        Try

            'Mirem si el valor de a clau s'ha perdut, i si es la cas el recuperem
            If UGAmortitzacions.Rows(e.Row.Index).Cells("Clau").Value Is DBNull.Value Then


                ' A row whose key was lost takes the value held in conCadena. conCadena is then
                ' cleared so the same key can't be written into a second row.
                UGAmortitzacions.Rows(e.Row.Index).Cells("Clau").Value = conCadena
                conCadena = ""

            Else
                ' An empty string counts as a lost key, the same as DBNull.
                If String.IsNullOrEmpty(UGAmortitzacions.Rows(e.Row.Index).Cells("Clau").Value) Then
                    UGAmortitzacions.Rows(e.Row.Index).Cells("Clau").Value = conCadena
                    conCadena = ""
                End If
            End If


        Catch I As IndexOutOfRangeException
            ' An index that doesn't match a grid row is ignored. With no active row the handler
            ' simply stops.
            If UGAmortitzacions.ActiveRow Is Nothing Then
                Exit Sub
            End If
        End Try
    End Sub


    Private Sub UGAmortitzacions_BeforeRowDeactivate(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UGAmortitzacions.BeforeRowDeactivate

        Try
            ' Removes every underscore from the concept before the row is left. Any error, such as
            ' having no active row, is ignored.
            UGAmortitzacions.ActiveRow.Cells("Concepte").Value = UGAmortitzacions.ActiveRow.Cells("Concepte").Value.ToString.Replace("_", "")
        Catch I As Exception

        End Try

        Try

            ' Deactivation is explicitly allowed when Debit and Credit each hold DBNull or 0. If
            ' reading the cells throws, the handler leaves before the change check below.
            If UGAmortitzacions.ActiveRow.Cells("Debit").Value Is DBNull.Value Then

                If UGAmortitzacions.ActiveRow.Cells("Credit").Value Is DBNull.Value Then
                    e.Cancel = False
                ElseIf UGAmortitzacions.ActiveRow.Cells("Credit").Value = 0 Then
                    e.Cancel = False

                End If
            ElseIf UGAmortitzacions.ActiveRow.Cells("Debit").Value = 0 Then
                If UGAmortitzacions.ActiveRow.Cells("Credit").Value Is DBNull.Value Then
                    e.Cancel = False
                ElseIf UGAmortitzacions.ActiveRow.Cells("Credit").Value = 0 Then
                    e.Cancel = False

                End If
            End If

        Catch I As Exception
            Exit Sub
        End Try
        ' While a new number is being typed and nothing has changed, there is nothing to pass on.
        ' Otherwise UGAmortitzacionsCurrentCellChanged handles the row change.
        If TXTNumAmortitzacio.ReadOnly = False And DSAmortitzacions.HasChanges = False Then
            Exit Sub

        Else
            UGAmortitzacionsCurrentCellChanged()
        End If

    End Sub


    ''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' Eliminar una fila seleccionada d'una graella
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UGAmortitzacions_BeforeRowsDeleted(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UGAmortitzacions.BeforeRowsDeleted

        ' Hides the grid's own prompt so that only this Yes/No box is shown. No is the default
        ' button.
        e.DisplayPromptMsg = False
        Select Case MsgBox("Eliminar fila seleccionada?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
            Case MsgBoxResult.Yes
                e.Cancel = False


            Case MsgBoxResult.No
                ' Refusing keeps the rows and sets the status combo to index 1.
                e.Cancel = True
                TxtEstat.SelectedIndex = 1


        End Select

    End Sub


    Private Sub UGAmortitzacions_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UGAmortitzacions.KeyUp
        If Not UGAmortitzacions.ActiveCell Is Nothing Then

            Select Case UGAmortitzacions.ActiveCell.Column.Key

                Case "Concepte"
                    ' The End key moves the caret past the last character of the concept, on the
                    ' cell and on both of its editor controls.
                    If e.KeyCode = Keys.End Then
                        Try
                            ' If the editor isn't an UltraMaskedEdit, DirectCast throws and the
                            ' catch ignores it. The SelStart set on the line above stays as set.
                            UGAmortitzacions.ActiveCell.SelStart = UGAmortitzacions.ActiveCell.Value.ToString.Length

                            DirectCast(UGAmortitzacions.ActiveCell.EditorControl, UltraMaskedEdit).SelectionStart = UGAmortitzacions.ActiveCell.Value.ToString.Length

                            DirectCast(UGAmortitzacions.ActiveCell.EditorControlResolved, UltraMaskedEdit).SelectionStart = UGAmortitzacions.ActiveCell.Value.ToString.Length

                        Catch I As Exception

                        End Try
                    End If

            End Select


        End If
    End Sub


    Private Sub UGAmortitzacions_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UGAmortitzacions.KeyPress

        If Not UGAmortitzacions.ActiveCell Is Nothing Then
            Select Case UGAmortitzacions.ActiveCell.Column.Key
                Case "Concepte"

                Case "Compte"
                    ' A space in the account column opens the account help window. Errors from the
                    ' help window are swallowed.
                    If e.KeyChar.ToString = " " Then
                        Try
                            ajudaCompte(Nothing, Nothing)
                        Catch I As Exception

                        End Try
                    End If

                    ' Allows only one "." in an account: a second one is dropped if the cell value
                    ' already has a dot.
                    If UGAmortitzacions.ActiveCell.Value.ToString.Contains(".") And e.KeyChar = "." Then
                        e.KeyChar = Chr(0)

                    End If

                    ' And binds tighter than Or here, so letters, symbols and surrogates are
                    ' always dropped, and punctuation is dropped unless it is ".". Digits and
                    ' control keys pass.
                    If Char.IsLetter(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Or Char.IsSurrogate(e.KeyChar) Or Char.IsPunctuation(e.KeyChar) And e.KeyChar <> "." Then
                        e.KeyChar = Chr(0)
                    End If
                Case "DescCompte"

                    If e.KeyChar.ToString = " " Then
                        ajudaCompteKeyPres()
                    End If
                Case "Concepte"
                Case "Debit"
                    ' Amount columns drop letters, symbols, surrogates and separators such as
                    ' space. Digits, control keys and punctuation pass.
                    If Char.IsSymbol(e.KeyChar) Or Char.IsLetter(e.KeyChar) Or Char.IsSurrogate(e.KeyChar) Or Char.IsSeparator(e.KeyChar) Then
                        e.KeyChar = Chr(0)

                    End If
                    ' The "." key is turned into ",", so either key types the comma that the
                    ' amounts use as decimal mark.
                    If e.KeyChar = "." Then
                        e.KeyChar = ","

                    End If
                Case "Credit"
                    If Char.IsSymbol(e.KeyChar) Or Char.IsLetter(e.KeyChar) Or Char.IsSurrogate(e.KeyChar) Or Char.IsSeparator(e.KeyChar) Then
                        e.KeyChar = Chr(0)

                    End If
                    If e.KeyChar = "." Then
                        e.KeyChar = ","

                    End If
                Case "Moneda"

                    ' The currency column lets through only what is not a letter, punctuation,
                    ' separator or symbol, mainly digits and control keys.
                    If Char.IsLetter(e.KeyChar) Or Char.IsPunctuation(e.KeyChar) Or Char.IsSeparator(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Then
                        e.KeyChar = Chr(0)
                    End If

            End Select

        End If
    End Sub


    Private Sub UGAmortitzacions_SummaryValueChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.SummaryValueChangedEventArgs) Handles UGAmortitzacions.SummaryValueChanged

        Try

            ' Summary 2 of band 0 is moved under Debit when DifDebit is negative and under Credit
            ' otherwise. For example, -150 shows under Debit.
            If e.SummaryValue.Value < 0 And e.SummaryValue.Key = "DifDebit" Then
                UGAmortitzacions.DisplayLayout.Bands(0).Summaries(2).SummaryPositionColumn = UGAmortitzacions.Rows(0).Cells("Debit").Column
            ElseIf e.SummaryValue.Key = "DifDebit" Then
                UGAmortitzacions.DisplayLayout.Bands(0).Summaries(2).SummaryPositionColumn = UGAmortitzacions.Rows(0).Cells("Credit").Column
            End If


            'columna de la sumatoria d'import
            If e.SummaryValue.Key = "TotalDebit" Then

                ' A zero total keeps the previous TotalDebitSumary. Otherwise the absolute value
                ' is stored.
                If e.SummaryValue.Value <> 0 Then

                    TotalDebitSumary = System.Math.Abs(e.SummaryValue.Value)

                End If

            ElseIf e.SummaryValue.Key = "TotalCredit" Then


                If e.SummaryValue.Value <> 0 Then
                    TotalCreditSumary = System.Math.Abs(e.SummaryValue.Value)

                End If
            End If

            ' Every summary change overwrites TotalSumary and TotalSumaryOk, whatever the key. The
            ' last summary to fire wins, e.g. DifDebit -150 leaves 150.
            TotalSumary = System.Math.Abs(e.SummaryValue.Value)
            TotalSumaryOk = TotalSumary

        Catch ex As IndexOutOfRangeException

        End Try
    End Sub


    Private Sub UGAmortitzacions_AfterRowsDeleted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UGAmortitzacions.AfterRowsDeleted
        ' Row deletions are saved at once, without waiting for the save button.
        GuardarCanvis()

    End Sub


    '##############################################################################
    'Botons del menu '##############################################################################
    '''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' Guardar la amortitzacio
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TBTGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTGuardar.Click
        guarda()


    End Sub


    Private Sub guarda()
        ' Focus moves to the toolbar first, taking it off the grid and text boxes before
        ' GuardarCanvis runs.
        TBEines.Focus()
        GuardarCanvis()

        blockControls()
        ' The form is cleared only when err isn't True. After a failed save the entered data stays
        ' on screen.
        If err <> True Then
            natejaTot()
        End If
    End Sub

    Private Sub txtnumamortitzacio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTNumAmortitzacio.Click
        ' Clicking the number box unlocks it for typing a plan number to look up.
        TXTNumAmortitzacio.ReadOnly = False
    End Sub


    Private Sub TXTNumAmortitzacio_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TXTNumAmortitzacio.MouseDown
        TXTNumAmortitzacio.ReadOnly = False
    End Sub


    Private Sub txtnumamortitzacio_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXTNumAmortitzacio.KeyPress
        Select Case e.KeyChar
            Case "a"c, "b"c, "c"c, "d"c, "e"c, "f"c, "g"c, "h"c, "i"c, "j"c, "k"c, "l"c, "m"c, "n"c, "o"c, "p"c, "q"c, "r"c, "s"c, "t"c, "u"c, "v"c, "w"c, "x"c, "z"c, "ñ"c
                e.KeyChar = Chr(0)
            Case "A"c, "B"c, "C"c, "D"c, "F"c, "G"c, "H"c, "I"c, "K"c, "L"c, "M"c, "N"c, "O"c, "P"c, "Q"c, "R"c, "S"c, "T"c, "U"c, "V"c, "W"c, "X"c, "Y"c, "Z"c, "Ñ"c
                e.KeyChar = Chr(0)
            Case "'"c, ","c, "."c, ":"c, ";"c, "`"c, "¨"c, "´"c
                e.KeyChar = Chr(0)

        End Select
        ' This final check is the one that lets through only digits and control keys such as
        ' Backspace. Letters missing from the lists above are still dropped here.
        If Not Char.IsNumber(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then

            e.KeyChar = Chr(0)

        End If

    End Sub

    Private Sub txtnumamortitzacio_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTNumAmortitzacio.LostFocus

        ' Works only while the box is unlocked and not empty.
        If Not TXTNumAmortitzacio.ReadOnly Then

            If Not TXTNumAmortitzacio.Text = "" Then


                ' The text converts to an Integer; text that does not fit one clears the field.
                Dim numOp As Integer
                ' Text that is too long for an Integer makes TryParse fail, which clears the box.
                If Not Integer.TryParse(TXTNumAmortitzacio.Text, numOp) Then
                    TXTNumAmortitzacio.Text = ""
                    Exit Sub
                End If
                contOperacio = numOp

                ' Only existing numbers can be opened. With obtenirMaxOp() at 12, typing 15 clears
                ' the box and shows the message, while 7 moves to plan 7 and loads its marks.
                If contOperacio <= obtenirMaxOp() Then
                    Try
                        ' Find locates the bound row whose NumAmortitzacio matches the text, and
                        ' the binding moves to it. Errors are reported, and the form is still
                        ' cleared and the marks loaded.
                        BindingSource1.Position = BindingSource1.Find("NumAmortitzacio", TXTNumAmortitzacio.Text)
                    Catch ex As Exception
                        MsgBox("Error de l'aplicació: " + ex.Message)

                    End Try
                    natejaTot()
                    ' Loads the marks of this plan for the current company.
                    OmplirDsMarques("Select * From marcaamortitzacions Where NumAmortitzacio=" & contOperacio & " And IdEmpresa=" & idEmpresa)
                Else
                    TXTNumAmortitzacio.Text = ""

                    MsgBox("No es pot ficar una operació mes gran que l'última en mode modificació")

                End If
            End If


        End If

    End Sub


    Private Sub TXTNumAmortitzacio_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTNumAmortitzacio.GotFocus
        ' On entry, all the text is selected so that typing replaces the previous number.
        netejaTot()

    End Sub


    Private Sub netejaTot()
        ' Selection happens only while the box is unlocked.
        If TXTNumAmortitzacio.ReadOnly = False Then

            Try

                TXTNumAmortitzacio.SelectAll()

            Catch ex As Exception

            End Try
        End If

    End Sub


    Private Sub TBTNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTNou.Click
        Dim find As Integer = 0
        ' Locks the controls and clears the form, then puts the cursor in the TxtCompteIm box so a
        ' new entry can be typed.
        blockControls()

        natejaTot()

        TxtCompteIm.Focus()
    End Sub


    Private Sub TBTBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTBorrar.Click

        Dim num As Integer

        Dim contador As Integer = 0
        Dim error_trobat As Boolean = False
        Dim msg As String = ""
        Dim cont_update As Integer = 0

        msg = "Desitja borrar l'amortització."

        ' Set before any update, so the Update calls below run on this setting for failing rows.
        DTAmo.ContinueUpdateOnError = True

        num = MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
        If num = vbYes Then
            ' The first pass checks all loaded rows. A single "Tancat" row refuses the whole
            ' delete before anything is removed.
            For contador = 0 To DSAmortitzacions.Amortitzacions.Rows.Count - 1
                If DSAmortitzacions.Amortitzacions.Rows(contador).Item("EstatOperacio") Is DBNull.Value = False AndAlso DSAmortitzacions.Amortitzacions.Rows(contador).Item("EstatOperacio") = "Tancat" Then
                    MsgBox("No es pot borrar aquesta operació perque el seu estat és: TANCAT")
                    num = vbNo
                    Exit For
                End If
            Next
        End If
        If num = vbYes Then


            'Esborrar de Manera de Proceso
            For contador = DSAmortitzacions.Amortitzacions.Rows.Count - 1 To 0 Step -1
                Try

                    If DSAmortitzacions.Amortitzacions.Rows(contador).Item("EstatOperacio") Is DBNull.Value = False Then
                        ' A closed row stops the loop; plans with a closed row are already turned
                        ' away before the loop starts.
                        If DSAmortitzacions.Amortitzacions.Rows(contador).Item("EstatOperacio") = "Tancat" Then

                            MsgBox("No es pot borrar aquesta operació perque el seu estat és: TANCAT")
                            Exit For
                        End If
                    End If



                    Try
                        ' Ledger rows pointing at this plan number lose their link before the
                        ' entry is deleted. If this fails, the loop stops and the remaining rows
                        ' are kept.
                        con.ExecutaInsert("Update major set NumAmortitzacio=Null Where NumAmortitzacio=" & DSAmortitzacions.Amortitzacions.Rows(contador).Item("NumAmortitzacio") & " AND idempresa=" & GlobalVars.GV.GVIdEmpresa)

                    Catch ex As Exception
                        MsgBox("Error de l'aplicació: " + ex.Message)
                        Exit For
                    End Try

                    ' Holds the number of the last row handled. It is used after the loop to
                    ' decide whether the plan's marks go too.
                    cont_update = DSAmortitzacions.Amortitzacions.Rows(contador).Item("NumAmortitzacio")

                    Try
                        ' Deletes this entry by company, plan number and Apunt. Database errors
                        ' here are ignored.
                        con.ExecutaInsert("Delete From amortitzacions Where IdEmpresa=" & idEmpresa & " And NumAmortitzacio=" & DSAmortitzacions.Amortitzacions.Rows(contador).Item("NumAmortitzacio") & " And Apunt=" & DSAmortitzacions.Amortitzacions.Rows(contador).Item("Apunt"))

                    Catch ex As Exception

                    End Try


                    ' The row is also deleted from the dataset and sent through the adapter.
                    ' AcceptChanges then clears the deleted state.
                    DSAmortitzacions.Amortitzacions.Rows(contador).Delete()
                    Try
                        DTAmo.Update(DSAmortitzacions, "Amortitzacions")
                        DSAmortitzacions.Amortitzacions.AcceptChanges()

                    Catch ex As Data.DBConcurrencyException
                        MsgBox("No es pot borrar")

                    End Try
                Catch ex As IndexOutOfRangeException
                    ' An index that no longer matches a row ends the loop.
                    num = 5
                    Exit For
                End Try
            Next

        End If

        ' Reloads the plan list with one row per NumAmortitzacio for the current company, then
        ' moves to the last plan.
        OmplirDsAmortitzacionsG("Select NumAmortitzacio,IdEmpresa,EstatOperacio,Usuari From amortitzacions Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " Group by numamortitzacio")

        Try
            BindingSource1.MoveLast()
        Catch ex As Exception

        End Try


        ' The marks are deleted only when no row with the deleted number is left after the reload.
        If DSAmortitzacions.Amortitzacions.Select("NumAmortitzacio=" & cont_update & " And IdEmpresa=" & idEmpresa, "").Length = 0 Then
            Try
                con.ExecutaInsert("Delete From marcaamortitzacions Where idEmpresa=" & idEmpresa & " And NumAmortitzacio=" & cont_update)

            Catch ex As Exception

            End Try
        End If

        'si hi ha cap error no es mostra cap message
        natejaTot()

        natejatot2()

    End Sub


    Private Sub CbDivisa_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbDivisa.LostFocus
        ' Selected value 1 disables the exchange value box, and any other value enables it. The
        ' change event below applies the same rule.
        If CbDivisa.SelectedValue = 1 Then
            TXTValorA.Enabled = False
        Else
            TXTValorA.Enabled = True

        End If

    End Sub

    Private Sub CbDivisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbDivisa.SelectedIndexChanged
        If CbDivisa.SelectedValue = 1 Then
            TXTValorA.Enabled = False
        Else
            TXTValorA.Enabled = True

        End If

        Try

            ' Shows the selected id and loads its "Valor" from the Moneda table. A missing
            ' selection or an id not found is ignored, and the old value stays.
            LdivA.Text = CbDivisa.SelectedValue.ToString
            TXTValorA.Text = DSGralDades.Moneda.FindByid(CbDivisa.SelectedValue.ToString)("Valor")
        Catch ex As Exception

        End Try
    End Sub

    '''aixo son els calculs de la quota i del valor CUOTA = VALOR TOTAL / NUM MESOS

    Private Sub TxtValor_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtValor.KeyPress
        ' The "." key types "," so that the value uses a comma decimal mark.
        If e.KeyChar = "." Then
            e.KeyChar = ","

        End If

    End Sub

    Private Sub TxtValor_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtValor.LostFocus
        Try
            ' Reformats the value to two decimals with group separators for the current culture.
            ' Text that doesn't convert is left unchanged.
            TxtValor.Text = CDec(TxtValor.Text).ToString("N2")
        Catch ex As Exception

        End Try

        ' The monthly quota is worked out only when both months and value hold text.
        If TXTNumeroMesos.Text <> "" And TxtValor.Text <> "" Then

            Try
                TXTCuotaMensual.Text = CalculQuota(TXTNumeroMesos.Text, TxtValor.Text)

            Catch ex As Exception
                ' If the month text makes CalculQuota throw, the quota is worked out again with 0
                ' months.
                TXTCuotaMensual.Text = CalculQuota(0, TxtValor.Text)
            End Try
        End If


    End Sub
End Class
