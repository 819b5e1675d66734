' Proposes amounts for the Debit and Credit cells of the rows in the DGVEditable grid and writes
' them as two-decimal strings. ContrapartidaDebit and ContrapartidaCredit can fill a row with the
' magnitude of TotalSumary. They do so when ContraDebitCredit approves, after it checks the same
' column in the row above and asks Contraok whether TotalDebitSumary, TotalCreditSumary and
' TotalSumaryOk satisfy a balance equation; a nonzero ImportConcepte for the row overrides that
' amount. revisaDebitImportIGI, revisaCreditImportIGI and proposaDebit instead derive a row's
' amount as an IGIValor percentage of the row above, read through getImportAnterior, and keep that
' base in BaseImponible. Their cell value writes happen while proposantImport is True, and edits
' to the Compte column are passed on to AfegirDescCompte.
Partial Public Class OperacionsPredef
    Inherits System.Windows.Forms.Form

    ' $ es a 2 
    Private Sub ContrapartidaDebit(ByVal idx As Integer)
        Dim ret As Boolean = True
        If TotalSumary < 0 Then
            ret = False
            TotalSumary = (-1 * Math.Abs(TotalSumary))
        Else
            ret = True
        End If
        ' ContraDebitCredit(idx, 1) checks the Debit cell of the row above and the running totals,
        ' and its answer picks the branch below. Either branch writes Debit only while TxtOp is
        ' read-only, and it calls ContraDebitCredit again right before each write, so the total
        ' goes in only if that check passes at that moment.
        ret = ContraDebitCredit(idx, 1)
        If ret = False Then
            ' With a False answer, Debit is filled only when Credit is empty. A cell counts as
            ' empty when it is DBNull, Nothing or 0, and the DBNull test comes first so that the
            ' numeric comparisons run only on cells holding a value.
            If DGVEditable.Rows(idx).Cells("Credit").Value Is DBNull.Value Then
                If TxtOp.ReadOnly = True Then
                    If DGVEditable.Rows(idx).Cells("Debit").Value Is DBNull.Value Then
                        ret = ContraDebitCredit(idx, 1)
                        If ret = True Then
                            ' The proposed amount is the magnitude of TotalSumary with two
                            ' decimals: TotalSumary = -150.5 gives 150.50 in the current culture's
                            ' number format.
                            DGVEditable.Rows(idx).Cells("Debit").Value = Math.Abs(TotalSumary).ToString("N2")
                        End If
                    Else
                        If DGVEditable.Rows(idx).Cells("Debit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Debit").Value = (0) Then
                            ret = ContraDebitCredit(idx, 1)
                            If ret = True Then
                                DGVEditable.Rows(idx).Cells("Debit").Value = Math.Abs(TotalSumary).ToString("N2")
                            End If
                        End If

                    End If

                    ' A nonzero ImportConcepte replaces whatever was proposed, always as a
                    ' positive figure (-40 becomes 40.00), and this runs even when the check
                    ' before it failed.
                    If ImportConcepte(idx) <> 0 Then
                        DGVEditable.Rows(idx).Cells("Debit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
                    End If
                End If
            Else
                ' Both the Nothing and the 0 comparisons are evaluated, since Or does not
                ' short-circuit.
                If DGVEditable.Rows(idx).Cells("Credit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Credit").Value = (0) Then
                    If TxtOp.ReadOnly = True Then
                        If DGVEditable.Rows(idx).Cells("Debit").Value Is DBNull.Value Then
                            ret = ContraDebitCredit(idx, 1)
                            If ret = True Then
                                DGVEditable.Rows(idx).Cells("Debit").Value = Math.Abs(TotalSumary).ToString("N2")
                            End If
                        Else
                            If DGVEditable.Rows(idx).Cells("Debit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Debit").Value = (0) Then
                                ret = ContraDebitCredit(idx, 1)
                                If ret = True Then
                                    DGVEditable.Rows(idx).Cells("Debit").Value = Math.Abs(TotalSumary).ToString("N2")
                                End If
                            End If

                        End If

                        If ImportConcepte(idx) <> 0 Then
                            DGVEditable.Rows(idx).Cells("Debit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
                        End If
                    End If
                End If
            End If
        Else
            ' With a True answer the Debit cell itself is not inspected: it is overwritten
            ' whenever Credit is empty and TxtOp is read-only.
            If TxtOp.ReadOnly = True Then
                If DGVEditable.Rows(idx).Cells("Credit").Value Is DBNull.Value Then
                    ret = ContraDebitCredit(idx, 1)
                    If ret = True Then
                        DGVEditable.Rows(idx).Cells("Debit").Value = Math.Abs(TotalSumary).ToString("N2")
                    End If
                    If ImportConcepte(idx) <> 0 Then
                        DGVEditable.Rows(idx).Cells("Debit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
                    End If
                Else
                    If DGVEditable.Rows(idx).Cells("Credit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Credit").Value = (0) Then
                        ret = ContraDebitCredit(idx, 1)
                        If ret = True Then
                            DGVEditable.Rows(idx).Cells("Debit").Value = Math.Abs(TotalSumary).ToString("N2")
                        End If

                        If ImportConcepte(idx) <> 0 Then
                            DGVEditable.Rows(idx).Cells("Debit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
                        End If
                    End If


                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Mirrors ContrapartidaDebit for the Credit cell using ContraDebitCredit(idx, 2), but with the
    ''' branch rules swapped: a True answer needs both Debit and Credit to be empty before writing,
    ''' while a False answer needs only Debit to be empty.
    ''' </summary>
    Private Sub ContrapartidaCredit(ByVal idx As Integer)
        Dim ret As Boolean = True
        If TotalSumary < 0 Then
            ret = False
            TotalSumary = (-1 * Math.Abs(TotalSumary))
        Else
            ret = True
        End If
        ret = ContraDebitCredit(idx, 2)
        If ret = True Then
            If DGVEditable.Rows(idx).Cells("Debit").Value Is DBNull.Value Then
                If TxtOp.ReadOnly = True Then
                    If DGVEditable.Rows(idx).Cells("Credit").Value Is DBNull.Value Then
                        ret = ContraDebitCredit(idx, 2)
                        If ret = True Then
                            DGVEditable.Rows(idx).Cells("Credit").Value = Math.Abs(TotalSumary).ToString("N2")
                        End If
                    Else
                        If DGVEditable.Rows(idx).Cells("Credit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Credit").Value = (0) Then
                            ret = ContraDebitCredit(idx, 2)
                            If ret = True Then
                                DGVEditable.Rows(idx).Cells("Credit").Value = Math.Abs(TotalSumary).ToString("N2")
                            End If
                        End If

                    End If

                    If ImportConcepte(idx) <> 0 Then
                        DGVEditable.Rows(idx).Cells("Credit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
                    End If
                End If
            Else
                If DGVEditable.Rows(idx).Cells("Debit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Debit").Value = (0) Then
                    If TxtOp.ReadOnly = True Then
                        If DGVEditable.Rows(idx).Cells("Credit").Value Is DBNull.Value Then
                            ret = ContraDebitCredit(idx, 2)
                            If ret = True Then
                                DGVEditable.Rows(idx).Cells("Credit").Value = Math.Abs(TotalSumary).ToString("N2")
                            End If
                        Else
                            If DGVEditable.Rows(idx).Cells("Credit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Credit").Value = (0) Then
                                ret = ContraDebitCredit(idx, 2)
                                If ret = True Then
                                    DGVEditable.Rows(idx).Cells("Credit").Value = Math.Abs(TotalSumary).ToString("N2")
                                End If
                            End If

                        End If

                        If ImportConcepte(idx) <> 0 Then
                            DGVEditable.Rows(idx).Cells("Credit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
                        End If
                    End If
                End If
            End If
        Else
            ' per reomplir a 2 $es
            If TxtOp.ReadOnly = True Then
                ' In this branch the Credit cell is overwritten without looking at its current
                ' content.
                If DGVEditable.Rows(idx).Cells("Debit").Value Is DBNull.Value Then
                    ret = ContraDebitCredit(idx, 2)
                    If ret = True Then
                        DGVEditable.Rows(idx).Cells("Credit").Value = Math.Abs(TotalSumary).ToString("N2")
                    End If
                    If ImportConcepte(idx) <> 0 Then
                        DGVEditable.Rows(idx).Cells("Credit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
                    End If
                Else
                    If DGVEditable.Rows(idx).Cells("Debit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Debit").Value = (0) Then
                        ret = ContraDebitCredit(idx, 2)
                        If ret = True Then
                            DGVEditable.Rows(idx).Cells("Credit").Value = Math.Abs(TotalSumary).ToString("N2")
                        End If

                        If ImportConcepte(idx) <> 0 Then
                            DGVEditable.Rows(idx).Cells("Credit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
                        End If
                    End If


                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns False for the first row, which has no row above, and for any CelIdx other than 1
    ''' (Debit) or 2 (Credit).
    ''' </summary>
    Private Function ContraDebitCredit(ByVal idx As Integer, ByVal CelIdx As Integer) As Boolean
        Dim ret As Boolean = False

        If Not (idx - 1 < 0) Then
            Select Case CelIdx - 1
                Case 0
                    ' Debit
                    If DGVEditable.Rows(idx - 1).Cells("Debit").Value IsNot DBNull.Value Then
                        ' If the cell above is 0 or Nothing, the answer comes from the totals test
                        ' alone.
                        If DGVEditable.Rows(idx - 1).Cells("Debit").Value = (0) Or DGVEditable.Rows(idx - 1).Cells("Debit").Value = Nothing Then
                            If Contraok(1) = True Then ret = True
                        ElseIf DGVEditable.Rows(idx - 1).Cells("Debit").Value < 0 Then
                            ' A negative amount in the row above gives True only if this row's
                            ' debit cell is a tab stop, without consulting the totals.
                            If DGVEditable.Rows(idx).Cells("debit").TabStop Then
                                ret = True
                            End If
                        Else
                            ' For a positive amount above, Contraok(1) alone decides, because the
                            ' If/Else after the TabStop test sets ret in both cases.
                            ret = False
                            If DGVEditable.Rows(idx).Cells("Credit").TabStop = False Then
                                If Contraok(1) = True Then ret = True
                            End If
                            If Contraok(1) = True Then
                                ret = True
                            Else
                                ret = False
                            End If
                        End If
                    Else
                        ' A DBNull cell above is handled the same way as an empty one.
                        If Contraok(1) = True Then ret = True
                    End If
                    ' Whatever was decided above, a zero TotalSumary leaves nothing to balance and
                    ' yields False.
                    If TotalSumary = 0 Then
                        ret = False
                    End If

                ' Applies the same rules to the Credit column of the row above, using Contraok(2)
                ' and the tab stop of this row's Credit cell.
                Case 1
                    ' credit
                    If DGVEditable.Rows(idx - 1).Cells("Credit").Value IsNot DBNull.Value Then
                        If DGVEditable.Rows(idx - 1).Cells("Credit").Value = (0) Or DGVEditable.Rows(idx - 1).Cells("Credit").Value = Nothing Then
                            If Contraok(2) = True Then ret = True
                        ElseIf DGVEditable.Rows(idx - 1).Cells("Credit").Value < 0 Then
                            If DGVEditable.Rows(idx).Cells("Credit").TabStop Then
                                ret = True
                            End If
                        Else
                            ret = False
                            If DGVEditable.Rows(idx).Cells("Debit").TabStop = False Then
                                If Contraok(2) = True Then ret = True
                            End If
                            If Contraok(2) = True Then
                                ret = True
                            Else
                                ret = False
                            End If
                        End If
                    Else
                        If Contraok(2) = True Then ret = True
                    End If
                    If TotalSumary = 0 Then
                        ret = False
                    End If
            End Select
        End If

        Return ret
    End Function
    ''' <summary>
    ''' Returns True when any one of three balance equations holds; the later tests can only turn
    ''' False into True, never back.
    ''' </summary>
    Private Function Contraok(ByVal CellPos As Integer) As Boolean
        Dim ret As Boolean = False

        Select Case CellPos - 1
            Case 0
                ' Debit
                If TotalDebitSumary + TotalSumaryOk = 0 Then
                    ret = True
                Else
                    ret = False
                End If
                ' Debit example with TotalCreditSumary 300, TotalDebitSumary 200 and TotalSumaryOk
                ' 100: the first test gives 300, the second gives 200, and the third gives 300 -
                ' (200 + 100) = 0, so the result is True.
                If TotalCreditSumary - TotalSumaryOk = 0 Then
                    ret = True
                ElseIf TotalCreditSumary - (TotalDebitSumary + TotalSumaryOk) = 0 Then
                    ret = True
                End If
                Exit Select
            ' The Credit case swaps TotalDebitSumary and TotalCreditSumary; any CellPos other than
            ' 1 or 2 returns False.
            Case 1
                ' credit
                If TotalCreditSumary + TotalSumaryOk = 0 Then
                    ret = True
                Else
                    ret = False
                End If
                If TotalDebitSumary - TotalSumaryOk = 0 Then
                    ret = True
                ElseIf TotalDebitSumary - (TotalCreditSumary + TotalSumaryOk) = 0 Then
                    ret = True
                End If
                Exit Select
        End Select

        Return ret
    End Function
    Private Sub DGVEditable_AfterCellUpdate(sender As System.Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles DGVEditable.AfterCellUpdate
        ' Only edits to the Compte column reach AfegirDescCompte, which receives the index of the
        ' edited row.
        If e.Cell.Column.Key = "Compte" Then AfegirDescCompte(e.Cell.Row.Index)
    End Sub


    ''' <summary>
    ''' Returns the given column of the row above as a Decimal. For the first row, or when the cell
    ''' above is DBNull, it returns 0, because Nothing is the Decimal default.
    ''' </summary>
    Private Function getImportAnterior(idx As Integer, columna As String) As decimal
        getImportAnterior = Nothing
        If idx > 0 Then
            If Not DGVEditable.Rows(idx - 1).Cells(columna).Value Is DBNull.Value Then
                getImportAnterior = DGVEditable.Rows(idx - 1).Cells(columna).Value
            End If
        End If
    End Function

    ''' <summary>
    ''' Sets this row's Debit to an IGIValor percentage of the Debit in the row above and stores
    ''' that base in BaseImponible: 200 above with IGIValor 4.5 gives Debit 9.00 and BaseImponible
    ''' 200.00.
    ''' </summary>
    Private Sub revisaDebitImportIGI(idx As Integer)
        Dim base As decimal
        Dim import As decimal
        ' An index past the last row leaves before proposantImport is touched.
        If DGVEditable.Rows.Count - 1 < idx Then
            Exit Sub
        End If
        ' proposantImport is True only for the span of the cell writes below and is set back to
        ' False on normal exit.
        proposantImport = True
        If Not DGVEditable.Rows(idx).Cells("IGIValor").Value Is DBNull.Value Then
            ' Nothing compares as 0 here, so both tests pass only for a nonzero IGIValor, and a
            ' zero rate writes nothing.
            If DGVEditable.Rows(idx).Cells("IGIValor").Value <> Nothing Or DGVEditable.Rows(idx).Cells("IGIValor").Value <> 0 Then
                base = getImportAnterior(idx, "Debit")
                import = base * DGVEditable.Rows(idx).Cells("IGIValor").Value / 100
                DGVEditable.Rows(idx).Cells("Debit").Value = import.ToString("N2")
                DGVEditable.Rows(idx).Cells("BaseImponible").Value = base.ToString("N2")
            End If
        End If

        proposantImport = False
    End Sub

    ''' <summary>
    ''' Credit counterpart of revisaDebitImportIGI: the base comes from the Credit cell of the row
    ''' above, and the result goes to this row's Credit.
    ''' </summary>
    Private Sub revisaCreditImportIGI(idx As Integer)
        Dim base As decimal
        Dim import As decimal
        If DGVEditable.Rows.Count - 1 < idx Then
            Exit Sub
        End If
        proposantImport = True
        If Not DGVEditable.Rows(idx).Cells("IGIValor").Value Is DBNull.Value Then
            If DGVEditable.Rows(idx).Cells("IGIValor").Value <> Nothing Or DGVEditable.Rows(idx).Cells("IGIValor").Value <> 0 Then
                base = getImportAnterior(idx, "Credit")
                import = base * DGVEditable.Rows(idx).Cells("IGIValor").Value / 100
                DGVEditable.Rows(idx).Cells("Credit").Value = import.ToString("N2")
                DGVEditable.Rows(idx).Cells("BaseImponible").Value = base.ToString("N2")
            End If
        End If
        proposantImport = False
    End Sub

    ''' <summary>
    ''' Proposes a Debit amount only for a row whose Debit and Credit are both empty (DBNull,
    ''' Nothing or 0), and sets whether the cell in e may be edited.
    ''' </summary>
    Private Sub proposaDebit(idx As Integer, e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs)
        Dim canviar As Boolean = False
        Dim respImport As Decimal
        Dim respIgi As Decimal

        If DGVEditable.Rows(idx).Cells("Credit").Value Is DBNull.Value Then
            If DGVEditable.Rows(idx).Cells("Debit").Value Is DBNull.Value Then
                canviar = True
            Else
                If DGVEditable.Rows(idx).Cells("Debit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Debit").Value = (0) Then
                    canviar = True
                End If
            End If
        Else
            If DGVEditable.Rows(idx).Cells("Credit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Credit").Value = (0) Then
                If DGVEditable.Rows(idx).Cells("Debit").Value Is DBNull.Value Then
                    canviar = True
                Else
                    If DGVEditable.Rows(idx).Cells("Debit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Debit").Value = (0) Then
                        canviar = True
                    End If
                End If
            End If
        End If
        If canviar = True Then
            proposantImport = True

            ' Priority order: a nonzero ImportConcepte first, then the IGIValor percentage of the
            ' row above, then the balancing total.
            If ImportConcepte(idx) <> 0 Then
                DGVEditable.Rows(idx).Cells("Debit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
            Else
                ' Unlike revisaDebitImportIGI, a zero IGIValor still takes this path and proposes
                ' 0.00, and the cell in e is then locked with NoEdit.
                If Not DGVEditable.Rows(idx).Cells("IGIValor").Value Is DBNull.Value Then
                    respImport = getImportAnterior(idx, "Debit")
                    respIgi = respImport * DGVEditable.Rows(idx).Cells("IGIValor").Value / 100

                    DGVEditable.Rows(idx).Cells("Debit").Value = respIgi.ToString("N2")
                    DGVEditable.Rows(idx).Cells("BaseImponible").Value = respImport.ToString("N2")
                    e.Cell.Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                Else
                    ' The total is proposed on the Debit side only when TotalSumary is negative; a
                    ' zero or positive total leaves Debit untouched.
                    If TotalSumary < 0 Then
                        DGVEditable.Rows(idx).Cells("Debit").Value = Math.Abs(TotalSumary).ToString("N2")
                    End If

                End If

            End If
            proposantImport = False
        Else
            ' A row that already holds an amount keeps it, and its cell is locked when IGIValor is
            ' set and editable otherwise.
            If Not DGVEditable.Rows(idx).Cells("IGIValor").Value Is DBNull.Value Then
                e.Cell.Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Else
                e.Cell.Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            End If
        End If
    End Sub


End Class
