' Validates and fills the debit and credit cells of the UGAmortitzacions grid, using the chart of
' accounts in DSGralDades.PlaCompte and the concept amounts in DSGralDades.Conceptes. An account
' counts as having sub-accounts when PlaCompte holds rows whose CompteSuperior equals it;
' BuscarFill reports this, and BloqueigPas uses the same test. BloqueigPas also checks for an
' empty, zero or non-numeric Compte, and in any of these cases it cancels the grid event and
' returns the user to edit mode unless Fcus is set. ContrapartidaDebit and ContrapartidaCredit
' write a balancing amount into one row's Debit or Credit cell: the absolute value of the shared
' TotalSumary, replaced by a non-zero amount from ImportConcepte. Apart from a quota prefill on
' the first row, they write only while TXTNumAmortitzacio is read-only, and TotalSumary only when
' ContraDebitCredit, called with 1 for debit or 2 for credit, returns True.
Partial Public Class Amortitzacions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when PlaCompte has a row whose CompteSuperior equals Comp and the first
    ''' such row has a non-null Compte; an empty chart is loaded first.
    ''' </summary>
    Private Function BuscarFill(ByVal Comp As Integer) As Boolean

        If DSGralDades.PlaCompte.Rows.Count <= 0 Then
            'omplir pla
            If Not omplirdsplacompte("") Then
                ' If loading fails the user is told and the function exits with its default
                ' result, False.
                MsgBox("No hi ha pla comptable.")
                Exit Function
            End If
        End If

        ' The integer is concatenated into the filter, so Comp 4300 gives the expression
        ' CompteSuperior=4300.
        If DSGralDades.PlaCompte.Select("CompteSuperior=" & Comp, "").Length > 0 Then
            ' Only the first matching row is inspected; a null Compte there gives False even if
            ' later matches have one.
            If DSGralDades.PlaCompte.Select("CompteSuperior=" & Comp, "")(0)("Compte") Is DBNull.Value Then
                BuscarFill = False
            Else
                BuscarFill = True
            End If
        Else
            BuscarFill = False
        End If

    End Function

    ''' <summary>
    ''' Gives the absolute amount of the concept keyed by the row's Clau cell, or 0 when the key is
    ''' null, the amount is zero or empty, or anything throws; an amount of -50 returns 50.
    ''' </summary>
    Private Function ImportConcepte(ByVal ix As Integer) As Double
        If UGAmortitzacions.Rows(ix).Cells("Clau").Value Is DBNull.Value Then Return 0
        Try
            ' And evaluates both sides, so the concept is looked up several times; any exception
            ' from the lookup or from comparing the amount is caught and yields 0.
            If DSGralDades.Conceptes.FindByClau(CStr(UGAmortitzacions.Rows(ix).Cells("Clau").Value))("Imports") <> 0 _
            And Not (DSGralDades.Conceptes.FindByClau(CStr(UGAmortitzacions.Rows(ix).Cells("Clau").Value))("Imports") = Nothing) Then
                Return Math.Abs(DSGralDades.Conceptes.FindByClau(CStr(UGAmortitzacions.Rows(ix).Cells("Clau").Value))("Imports"))
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Cancels the grid event and puts the active cell back into edit mode when the active row's
    ''' Compte is null, zero, empty or non-numeric, and, if the active cell holds a non-empty value,
    ''' also when Compte has sub-accounts. Fcus set to True suppresses every cancellation.
    ''' </summary>
    Private Sub BloqueigPas(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        If Not UGAmortitzacions.ActiveCell.Value Is DBNull.Value Then
            ' An empty-string active cell gets the null, zero and non-numeric checks but not the
            ' sub-account test.
            If String.IsNullOrEmpty(UGAmortitzacions.ActiveCell.Value) Then

                If UGAmortitzacions.ActiveRow.Cells.Item("Compte").Value Is DBNull.Value Then
                    If Not Fcus Then
                        e.Cancel = True
                        UGAmortitzacions.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, True, True)
                    End If
                Else
                    Try

                        ' Or evaluates both comparisons; Compte text such as abc cannot be
                        ' compared with 0 and throws InvalidCastException, which the Catch treats
                        ' like an empty account.
                        If UGAmortitzacions.ActiveRow.Cells.Item("Compte").Value = 0 _
                        Or UGAmortitzacions.ActiveRow.Cells.Item("Compte").Value = "" Then
                            If Not Fcus Then
                                e.Cancel = True
                                UGAmortitzacions.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, True, True)
                            End If
                        Else
                        End If

                    Catch ex As System.InvalidCastException
                        If Not Fcus Then
                            e.Cancel = True
                            UGAmortitzacions.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, True, True)
                        End If
                    End Try

                End If
            Else
                If UGAmortitzacions.ActiveRow.Cells.Item("Compte").Value Is DBNull.Value Then
                    If Not Fcus Then
                        e.Cancel = True
                        UGAmortitzacions.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, True, True)
                    End If
                Else
                    Try
                        If UGAmortitzacions.ActiveRow.Cells.Item("Compte").Value = 0 _
                        Or UGAmortitzacions.ActiveRow.Cells.Item("Compte").Value = "" Then
                            If Not Fcus Then
                                e.Cancel = True
                                UGAmortitzacions.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, True, True)
                            End If
                        Else
                            ' A Compte that appears as CompteSuperior of other PlaCompte rows has
                            ' sub-accounts, so leaving the row with it is blocked; the cell value
                            ' is spliced into the filter text as it stands.
                            If DSGralDades.PlaCompte.Select("CompteSuperior=" & UGAmortitzacions.ActiveRow.Cells.Item("Compte").Value, _
                            "").Length > 0 Then
                                If Not Fcus Then
                                    e.Cancel = True
                                    UGAmortitzacions.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, True, True)
                                End If
                            End If
                        End If

                    Catch ex As System.InvalidCastException
                        If Not Fcus Then
                            e.Cancel = True
                            UGAmortitzacions.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, True, True)
                        End If
                    End Try
                End If
            End If
        Else
            ' A null active cell gets the same checks as the empty-string branch, again without
            ' the sub-account test.
            If UGAmortitzacions.ActiveRow.Cells.Item("Compte").Value Is DBNull.Value Then
                If Not Fcus Then
                    e.Cancel = True
                    UGAmortitzacions.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, True, True)
                End If
            Else
                Try
                    If UGAmortitzacions.ActiveRow.Cells.Item("Compte").Value = 0 _
                    Or UGAmortitzacions.ActiveRow.Cells.Item("Compte").Value = "" Then
                        If Not Fcus Then
                            e.Cancel = True
                            UGAmortitzacions.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, True, True)
                        End If
                    End If

                Catch ex As System.InvalidCastException
                    If Not Fcus Then
                        e.Cancel = True
                        UGAmortitzacions.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, True, True)
                    End If
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the Debit cell of row idx; which checks run depends on ContraDebitCredit(idx, 1).
    ''' </summary>
    Private Sub ContrapartidaDebit(ByVal idx As Integer)
        Dim Signe As Boolean = True
        If TotalSumary < 0 Then
            Signe = False
            TotalSumary = (-1) * Math.Abs(TotalSumary)
        Else
            Signe = True
        End If
        ' On the False path nothing is written unless Credit is null, Nothing or 0; TotalSumary
        ' then fills only a null or zero Debit.
        Signe = ContraDebitCredit(idx, 1)
        If Not Signe Then
            If UGAmortitzacions.Rows(idx).Cells("Credit").Value Is DBNull.Value Then
                If TXTNumAmortitzacio.ReadOnly Then
                    If UGAmortitzacions.Rows(idx).Cells("Debit").Value Is DBNull.Value Then
                        Signe = ContraDebitCredit(idx, 1)
                        ' Example: TotalSumary -1234.5 writes 1234.5 formatted as N2 with the
                        ' current culture's separators, but only if the repeated ContraDebitCredit
                        ' call returns True.
                        If Signe Then UGAmortitzacions.Rows(idx).Cells("Debit").Value = Math.Abs(TotalSumary).ToString("N2")
                    ElseIf UGAmortitzacions.Rows(idx).Cells("Debit").Value = Nothing Or UGAmortitzacions.Rows(idx).Cells("Debit").Value = 0 Then
                        Signe = ContraDebitCredit(idx, 1)
                        If Signe Then UGAmortitzacions.Rows(idx).Cells("Debit").Value = Math.Abs(TotalSumary).ToString("N2")
                    End If
                    ' A non-zero concept amount takes precedence and overwrites whatever Debit
                    ' holds, even an amount kept above.
                    If ImportConcepte(idx) <> 0 Then UGAmortitzacions.Rows(idx).Cells("Debit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
                End If
            Else
                ' A Credit holding a non-zero amount leaves the row untouched.
                If UGAmortitzacions.Rows(idx).Cells("Credit").Value = Nothing Or UGAmortitzacions.Rows(idx).Cells("Credit").Value = 0 Then
                    If TXTNumAmortitzacio.ReadOnly Then
                        If UGAmortitzacions.Rows(idx).Cells("Debit").Value Is DBNull.Value Then
                            Signe = ContraDebitCredit(idx, 1)
                            If Signe Then UGAmortitzacions.Rows(idx).Cells("Debit").Value = Math.Abs(TotalSumary).ToString("N2")
                        ElseIf UGAmortitzacions.Rows(idx).Cells("Debit").Value = Nothing Or UGAmortitzacions.Rows(idx).Cells("Debit").Value = 0 Then
                            Signe = ContraDebitCredit(idx, 1)
                            If Signe Then UGAmortitzacions.Rows(idx).Cells("Debit").Value = Math.Abs(TotalSumary).ToString("N2")
                        End If
                        If ImportConcepte(idx) <> 0 Then UGAmortitzacions.Rows(idx).Cells("Debit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
                    End If
                End If
            End If
        Else
            'Signe positiu
            If TXTNumAmortitzacio.ReadOnly Then
                ' On the True path only Credit is checked, so an existing Debit is overwritten
                ' whenever Credit is null or 0.
                If UGAmortitzacions.Rows(idx).Cells("Credit").Value Is DBNull.Value Then
                    Signe = ContraDebitCredit(idx, 1)
                    If Signe Then UGAmortitzacions.Rows(idx).Cells("Debit").Value = Math.Abs(TotalSumary).ToString("N2")
                    If ImportConcepte(idx) <> 0 Then UGAmortitzacions.Rows(idx).Cells("Debit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
                ElseIf UGAmortitzacions.Rows(idx).Cells("Credit").Value = Nothing Or UGAmortitzacions.Rows(idx).Cells("Credit").Value = 0 Then
                    Signe = ContraDebitCredit(idx, 1)
                    If Signe Then UGAmortitzacions.Rows(idx).Cells("Debit").Value = Math.Abs(TotalSumary).ToString("N2")
                    If ImportConcepte(idx) <> 0 Then UGAmortitzacions.Rows(idx).Cells("Debit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of ContrapartidaDebit for the Credit cell, using ContraDebitCredit(idx, 2) with the
    ''' branches reversed: the path that keeps an existing amount runs on True, the overwriting path
    ''' on False.
    ''' </summary>
    Private Sub ContrapartidaCredit(ByVal idx As Integer)
        Dim Signe As Boolean = True
        If TotalSumary < 0 Then
            Signe = False
            TotalSumary = (-1) * Math.Abs(TotalSumary)
        Else
            Signe = True
        End If
        Try
            ' On the first row only, when its Compte equals TXTCompte, Credit is prefilled with
            ' the TXTCuotaMensual text; any exception here is ignored so the fill below still
            ' runs.
            If idx = 0 Then
                If Not String.IsNullOrEmpty(TXTCompte.Text) Then
                    If UGAmortitzacions.Rows(idx).Cells("Compte").Value = TXTCompte.Text Then
                        If Not String.IsNullOrEmpty(TXTCuotaMensual.Text) Then
                            UGAmortitzacions.Rows(idx).Cells("Credit").Value = TXTCuotaMensual.Text
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

        ' A prefilled quota counts as an existing Credit, so on the True path TotalSumary replaces
        ' it only when it equals 0, while a non-zero concept amount still overrides it.
        Signe = ContraDebitCredit(idx, 2)
        If Signe Then
            If UGAmortitzacions.Rows(idx).Cells("Debit").Value Is DBNull.Value Then
                If TXTNumAmortitzacio.ReadOnly Then
                    If UGAmortitzacions.Rows(idx).Cells("Credit").Value Is DBNull.Value Then
                        Signe = ContraDebitCredit(idx, 2)
                        If Signe Then UGAmortitzacions.Rows(idx).Cells("Credit").Value = Math.Abs(TotalSumary).ToString("N2")
                    ElseIf UGAmortitzacions.Rows(idx).Cells("Credit").Value = Nothing Or UGAmortitzacions.Rows(idx).Cells("Credit").Value = 0 Then
                        Signe = ContraDebitCredit(idx, 2)
                        If Signe Then UGAmortitzacions.Rows(idx).Cells("Credit").Value = Math.Abs(TotalSumary).ToString("N2")
                    End If
                    If ImportConcepte(idx) <> 0 Then UGAmortitzacions.Rows(idx).Cells("Credit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
                End If
            Else
                ' A Debit holding a non-zero amount leaves the row untouched.
                If UGAmortitzacions.Rows(idx).Cells("Debit").Value = Nothing Or UGAmortitzacions.Rows(idx).Cells("Debit").Value = 0 Then
                    If TXTNumAmortitzacio.ReadOnly Then
                        If UGAmortitzacions.Rows(idx).Cells("Credit").Value Is DBNull.Value Then
                            Signe = ContraDebitCredit(idx, 2)
                            If Signe Then UGAmortitzacions.Rows(idx).Cells("Credit").Value = Math.Abs(TotalSumary).ToString("N2")
                        ElseIf UGAmortitzacions.Rows(idx).Cells("Credit").Value = Nothing Or UGAmortitzacions.Rows(idx).Cells("Credit").Value = 0 Then
                            Signe = ContraDebitCredit(idx, 2)
                            If Signe Then UGAmortitzacions.Rows(idx).Cells("Credit").Value = Math.Abs(TotalSumary).ToString("N2")
                        End If
                        If ImportConcepte(idx) <> 0 Then UGAmortitzacions.Rows(idx).Cells("Credit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
                    End If
                End If
            End If
        Else
            ' On the False path Credit is overwritten, prefilled quota included, whenever Debit is
            ' null or 0 and the repeated call returns True.
            If TXTNumAmortitzacio.ReadOnly Then
                If UGAmortitzacions.Rows(idx).Cells("Debit").Value Is DBNull.Value Then
                    Signe = ContraDebitCredit(idx, 2)
                    If Signe Then UGAmortitzacions.Rows(idx).Cells("Credit").Value = Math.Abs(TotalSumary).ToString("N2")
                    If ImportConcepte(idx) <> 0 Then UGAmortitzacions.Rows(idx).Cells("Credit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
                ElseIf UGAmortitzacions.Rows(idx).Cells("Debit").Value = Nothing Or UGAmortitzacions.Rows(idx).Cells("Debit").Value = 0 Then
                    Signe = ContraDebitCredit(idx, 2)
                    If Signe Then UGAmortitzacions.Rows(idx).Cells("Credit").Value = Math.Abs(TotalSumary).ToString("N2")
                    If ImportConcepte(idx) <> 0 Then UGAmortitzacions.Rows(idx).Cells("Credit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
                End If
            End If
        End If
    End Sub

End Class
