Imports Infragistics.Win.UltraWinGrid

' The grid's cell events, which run the per-cell steps of a line as in OperacionsPredef
' (EntradaApunts), and that form's rule for proposing the balancing amount (ContraDebitCredit).
Partial Public Class Amortitzacions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Before a cell is entered: Concepte takes the concept of the key, Compte the concept's
    ''' account, and Debit or Credit is proposed the amount that balances the entry.
    ''' </summary>
    Private Sub UGAmortitzacions_BeforeCellActivate(ByVal sender As Object, ByVal e As CancelableCellEventArgs) Handles UGAmortitzacions.BeforeCellActivate
        Select Case e.Cell.Column.Key
            Case "Concepte"
                afegirConcepte(e.Cell.Row.Index)
            Case "Compte"
                AfegirCompte(e.Cell.Row.Index)
            Case "Debit"
                ContrapartidaDebit(e.Cell.Row.Index)
            Case "Credit"
                ContrapartidaCredit(e.Cell.Row.Index)
        End Select
    End Sub

    ''' <summary>
    ''' After a cell is entered: DescCompte shows the account's designation (an unknown account is
    ''' offered for creation), and Venciment is left out of the tab order when the concept takes no
    ''' due date.
    ''' </summary>
    Private Sub UGAmortitzacions_AfterCellActivate(ByVal sender As Object, ByVal e As EventArgs) Handles UGAmortitzacions.AfterCellActivate
        If UGAmortitzacions.ActiveCell Is Nothing Then Exit Sub
        Select Case UGAmortitzacions.ActiveCell.Column.Key
            Case "DescCompte"
                AfegirDescCompte(UGAmortitzacions.ActiveRow.Index)
            Case "Venciment"
                If Not comprovarVenciment(UGAmortitzacions.ActiveRow.Index) Then
                    UGAmortitzacions.ActiveCell.TabStop = Infragistics.Win.DefaultableBoolean.False
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The account cell is not left while it holds no posting account (BloqueigPas).
    ''' </summary>
    Private Sub UGAmortitzacions_BeforeCellDeactivate(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UGAmortitzacions.BeforeCellDeactivate
        If UGAmortitzacions.ActiveCell IsNot Nothing AndAlso UGAmortitzacions.ActiveCell.Column.Key = "Compte" Then
            BloqueigPas(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' CelIdx 1 checks the Debit column and 2 checks Credit. The result depends on the previous
    ''' row's amount in that column and on the running totals checked by Contraok.
    ''' </summary>
    Private Function ContraDebitCredit(ByVal idx As Integer, ByVal CelIdx As Integer) As Boolean
        Dim ret As Boolean = False

        ' The first row has no previous row to compare with, so the result is always False for idx
        ' 0.
        If Not (idx - 1 < 0) Then
            Select Case CelIdx - 1
                Case 0
                    ' Debit
                    If UGAmortitzacions.Rows(idx - 1).Cells("Debit").Value IsNot DBNull.Value Then
                        If UGAmortitzacions.Rows(idx - 1).Cells("Debit").Value = (0) Or UGAmortitzacions.Rows(idx - 1).Cells("Debit").Value = Nothing Then
                            If Contraok(1) = True Then ret = True
                        ElseIf UGAmortitzacions.Rows(idx - 1).Cells("Debit").Value < 0 Then
                            If UGAmortitzacions.Rows(idx).Cells("debit").TabStop Then
                                ret = True
                            End If
                        Else
                            ret = False
                            If UGAmortitzacions.Rows(idx).Cells("Credit").TabStop = False Then
                                If Contraok(1) = True Then ret = True
                            End If
                            If Contraok(1) = True Then
                                ret = True
                            Else
                                ret = False
                            End If
                        End If
                    Else
                        If Contraok(1) = True Then ret = True
                    End If
                    ' With a zero sum there is nothing to balance, so no proposal is made whatever
                    ' the previous row holds.
                    If TotalSumary = 0 Then
                        ret = False
                    End If

                Case 1
                    ' credit
                    If UGAmortitzacions.Rows(idx - 1).Cells("Credit").Value IsNot DBNull.Value Then
                        If UGAmortitzacions.Rows(idx - 1).Cells("Credit").Value = (0) Or UGAmortitzacions.Rows(idx - 1).Cells("Credit").Value = Nothing Then
                            If Contraok(2) = True Then ret = True
                        ElseIf UGAmortitzacions.Rows(idx - 1).Cells("Credit").Value < 0 Then
                            If UGAmortitzacions.Rows(idx).Cells("Credit").TabStop Then
                                ret = True
                            End If
                        Else
                            ret = False
                            If UGAmortitzacions.Rows(idx).Cells("Debit").TabStop = False Then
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
                If TotalCreditSumary - TotalSumaryOk = 0 Then
                    ret = True
                ElseIf TotalCreditSumary - (TotalDebitSumary + TotalSumaryOk) = 0 Then
                    ret = True
                End If
                Exit Select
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

End Class
