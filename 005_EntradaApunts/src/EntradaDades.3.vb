' Proposes amounts and shows side information for the editable entry grid DGVEditable.
' proposaDebit and proposaCredit fill an empty line from ImportConcepte, from an IGI rate applied
' to getImportAnterior, or from TotalSumary, and they set proposantImport while they write.
' mostraSaldo shows the balance of the account under the cursor, using getSaldoCompte.
' mostraResumIGI uses mostraBaseIGI, getNRTOperacio and infoIGI to fill up to three label groups
' for IGI lines. The MySQL queries are scoped by the company and year in GlobalVars.GV, and two
' grid handlers place the caret and set Fcus.
Imports ClassesBd
Imports MySql.Data.MySqlClient
Imports MultiIdioma
Imports System.Resources
Imports ControlsNetHermes

Partial Public Class EntradaDades
    Inherits System.Windows.Forms.Form

    'Fields



    Private Sub proposaDebit(ByVal idx As Integer, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs)
        ' isNull ends True only when both Debit and Credit are DBNull, Nothing or 0, so an amount
        ' is proposed only for a line that has no amount in either column.
        Dim isNull As Boolean = False
        If IsDBNull(DGVEditable.Rows(idx).Cells("Credit").Value) Then
            If IsDBNull(DGVEditable.Rows(idx).Cells("Debit").Value) Then
                isNull = True
            ElseIf DGVEditable.Rows(idx).Cells("Debit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Debit").Value = 0 Then
                isNull = True
            End If
        ElseIf DGVEditable.Rows(idx).Cells("Credit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Credit").Value = 0 Then
            If IsDBNull(DGVEditable.Rows(idx).Cells("Debit").Value) Then
                isNull = True
            ElseIf DGVEditable.Rows(idx).Cells("Debit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Debit").Value = 0 Then
                isNull = True
            End If
        End If

        If isNull Then
            ' proposantImport stays True only while the cell values below are written, so code
            ' elsewhere can tell a proposed value from typed input.
            proposantImport = True
            ' The value sources are tried in order: a nonzero ImportConcepte, then an IGI rate,
            ' then a debit-side TotalSumary. If the first source is used, the cell's Activation is
            ' left unchanged.
            If ImportConcepte(idx) <> 0 Then
                DGVEditable.Rows(idx).Cells("Debit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
            ElseIf Not IsDBNull(DGVEditable.Rows(idx).Cells("IGIValor").Value) Then
                Dim importAnterior As Decimal = getImportAnterior(idx, "Debit")
                ' The proposed amount is the earlier amount times the rate in percent. For
                ' example, importAnterior 200 with IGIValor 4.5 gives 200*4.5/100 = 9.00, and
                ' 200.00 goes into BaseImponible.
                Dim nouImport As Decimal = (importAnterior * DGVEditable.Rows(idx).Cells("IGIValor").Value) / 100
                ' Values are stored as strings formatted with N2, so the result follows the
                ' current culture's separators.
                DGVEditable.Rows(idx).Cells("Debit").Value = nouImport.ToString("N2")
                DGVEditable.Rows(idx).Cells("BaseImponible").Value = importAnterior.ToString("N2")
                ' A calculated IGI amount makes the cell activate-only, so the user can't
                ' overwrite it.
                e.Cell.Activation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            ElseIf TotalSumary < 0 Then
                DGVEditable.Rows(idx).Cells("Debit").Value = Math.Abs(TotalSumary).ToString("N2")
            End If
            proposantImport = False
        ElseIf Not IsDBNull(DGVEditable.Rows(idx).Cells("IGIValor").Value) Then
            e.Cell.Activation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Else
            e.Cell.Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        End If
    End Sub

    ''' <summary>
    ''' Does the same as proposaDebit with the columns swapped, except that TotalSumary is used only
    ''' when it is positive.
    ''' </summary>
    Private Sub proposaCredit(ByVal idx As Integer, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs)
        Dim isNull As Boolean = False
        If IsDBNull(DGVEditable.Rows(idx).Cells("Debit").Value) Then
            If IsDBNull(DGVEditable.Rows(idx).Cells("Credit").Value) Then
                isNull = True
            ElseIf DGVEditable.Rows(idx).Cells("Credit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Credit").Value = 0 Then
                isNull = True
            End If
        ElseIf DGVEditable.Rows(idx).Cells("Debit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Debit").Value = 0 Then
            If IsDBNull(DGVEditable.Rows(idx).Cells("Credit").Value) Then
                isNull = True
            ElseIf DGVEditable.Rows(idx).Cells("Credit").Value = Nothing Or DGVEditable.Rows(idx).Cells("Credit").Value = 0 Then
                isNull = True
            End If
        End If

        If isNull Then
            proposantImport = True
            If ImportConcepte(idx) <> 0 Then
                DGVEditable.Rows(idx).Cells("Credit").Value = Math.Abs(ImportConcepte(idx)).ToString("N2")
            ElseIf Not IsDBNull(DGVEditable.Rows(idx).Cells("IGIValor").Value) Then
                Dim importAnterior As Decimal = getImportAnterior(idx, "Credit")
                Dim nouImport As Decimal = (importAnterior * DGVEditable.Rows(idx).Cells("IGIValor").Value) / 100
                DGVEditable.Rows(idx).Cells("Credit").Value = nouImport.ToString("N2")
                DGVEditable.Rows(idx).Cells("BaseImponible").Value = importAnterior.ToString("N2")
                e.Cell.Activation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            ElseIf TotalSumary > 0 Then
                DGVEditable.Rows(idx).Cells("Credit").Value = Math.Abs(TotalSumary).ToString("N2")
            End If
            proposantImport = False
        ElseIf Not IsDBNull(DGVEditable.Rows(idx).Cells("IGIValor").Value) Then
            e.Cell.Activation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Else
            e.Cell.Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        End If

    End Sub

    Private Sub mostraSaldo()
        Dim compte As String = ""
        Dim saldo As Double
        Try
            lSaldo.Visible = False
            ' An account is taken whenever any cell is in edit mode, but outside edit mode only
            ' when the cursor is on Compte or DescCompte. In all other cases the label stays
            ' hidden.
            If Not DGVEditable.ActiveCell Is Nothing Then
                If DGVEditable.ActiveCell.IsInEditMode Then
                    If Not IsDBNull(DGVEditable.ActiveRow.Cells("Compte").Value) Then
                        compte = DGVEditable.ActiveRow.Cells("Compte").Value
                    End If
                Else
                    If DGVEditable.ActiveCell.Column.Key = "Compte" Or DGVEditable.ActiveCell.Column.Key = "DescCompte" Then
                        If Not IsDBNull(DGVEditable.ActiveRow.Cells("Compte").Value) Then
                            compte = DGVEditable.ActiveRow.Cells("Compte").Value
                        End If
                    End If
                End If
            End If
            ' An empty account means lSaldo, which was hidden at the start, stays hidden.
            If compte <> "" Then
                saldo = getSaldoCompte(compte)
                ' If the balance query fails, the error is reported and the label stays hidden.
                lSaldo.Text = Format(saldo, "#,###,##0.00")
                lSaldo.Visible = True
            End If
        Catch ex As Exception
            MessageBox.Show("Error (mostraSaldo) : " & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Returns the net Debit minus Credit, rounded to two places, for the current company and year,
    ''' excluding 'Esborrany' operations.
    ''' </summary>
    Private Function getSaldoCompte(ByVal compte As String) As Double
        Dim ds As New DsAux
        ' Each amount is divided by its currency's Valor, defaulting to 1. The inner join to
        ' moneda drops rows whose Moneda has no match. LIKE with a trailing % turns the account
        ' into a prefix, so "57" also sums "5720001".
        Dim sqlSaldo As String = "SELECT " & _
                                "ROUND(SUM((IFNULL(m.Debit,0)-IFNULL(m.Credit,0))/IFNULL(mon.Valor,1)),2) AS Valor " & _
                                "FROM major m, (SELECT Valor,Id FROM moneda WHERE IdEmpresa=@idEmpresa " & _
                                "AND NomExercici=@nomExercici) mon " & _
                                "WHERE m.EstatOperacio<>'Esborrany' AND m.IdEmpresa=@idEmpresa " & _
                                "AND m.NomExercici=@nomExercici " & _
                                "AND m.Moneda=mon.Id " & _
                                "AND m.Compte LIKE CONCAT(@compte, '%')"

        Dim adp As MySqlDataAdapter
        Dim Result As Double = 0
        Try
            adp = New MySqlDataAdapter(sqlSaldo, con.myCon)
            adp.SelectCommand.Parameters.AddWithValue("@idEmpresa", GlobalVars.GV.GVIdEmpresa)
            adp.SelectCommand.Parameters.AddWithValue("@nomExercici", GlobalVars.GV.GVNomExercici)
            adp.SelectCommand.Parameters.AddWithValue("@compte", compte)
            adp.Fill(ds, "Aux1")
            ' SUM over no rows returns NULL, which fails to convert to Double. The catch then
            ' leaves the result at 0, while a database error is passed on to the caller.
            Result = ds.Aux1.Rows(0).Item("Valor")
        Catch myEx As MySqlException
            ' Database errors are rethrown to mostraSaldo, which reports them, while any other
            ' error leaves the result at 0.
            Throw

        Catch ex As Exception

        End Try
        getSaldoCompte = Result

    End Function

    ''' <summary>
    ''' All IGI label groups are hidden first. Then each row with an IGIValor takes the next slot,
    ''' and rows after the third are counted but not shown.
    ''' </summary>
    Private Sub mostraResumIGI()
        Dim numIgi As Integer = 0
        infoIGI(False)
        For Each dgvRow As Infragistics.Win.UltraWinGrid.UltraGridRow In DGVEditable.Rows
            If Not IsDBNull(dgvRow.Cells("IGIValor").Value) Then
                numIgi = numIgi + 1
                Dim idx As Integer = dgvRow.Index
                ' A row counts toward numIgi even if its BaseImponible is null, and in that case
                ' mostraBaseIGI leaves that slot hidden.
                If numIgi <= 3 Then mostraBaseIGI(idx, numIgi)
            End If
        Next
        BtPendents.ForeColor = Color.Black
        ' The button text turns red when operacionPendents returns True, and black otherwise.
        If operacionPendents() Then BtPendents.ForeColor = Color.Red
        BtPendents.Refresh()
    End Sub

    Private Sub mostraBaseIGI(ByVal idx As Integer, ByVal numIgi As Integer)
        Dim importAssigant As Double = 0
        ' The amount shown is the Debit, or the Credit when the Debit is null or 0.
        If Not IsDBNull(DGVEditable.Rows(idx).Cells("Debit").Value) Then importAssigant = DGVEditable.Rows(idx).Cells("Debit").Value
        If importAssigant = 0 Then
            If Not IsDBNull(DGVEditable.Rows(idx).Cells("Credit").Value) Then importAssigant = DGVEditable.Rows(idx).Cells("credit").Value
        End If
        If Not IsDBNull(DGVEditable.Rows(idx).Cells("IGIValor").Value) Then
            If Not IsDBNull(DGVEditable.Rows(idx).Cells("BaseImponible").Value) Then
                ' lNRT.Text must be set before infoIGI runs, because infoIGI shows lNRTText only
                ' when lNRT has text.
                lNRT.Text = getNRTOperacio(idx)
                Select Case numIgi
                    Case 1
                        lBaseImponible.Text = Format(DGVEditable.Rows(idx).Cells("BaseImponible").Value, "#,##0.00")
                        lIGI.Text = Format(DGVEditable.Rows(idx).Cells("IGIValor").Value, "#,##0.00")
                        lImportIGI.Text = Format(importAssigant, "#,##0.00")
                        infoIGI(True, 1)
                    Case 2
                        lBaseImponible2.Text = Format(DGVEditable.Rows(idx).Cells("BaseImponible").Value, "#,##0.00")
                        lIGI2.Text = Format(DGVEditable.Rows(idx).Cells("IGIValor").Value, "#,##0.00")
                        lImportIGI2.Text = Format(importAssigant, "#,##0.00")
                        infoIGI(True, 2)
                    Case 3
                        lBaseImponible3.Text = Format(DGVEditable.Rows(idx).Cells("BaseImponible").Value, "#,##0.00")
                        lIGI3.Text = Format(DGVEditable.Rows(idx).Cells("IGIValor").Value, "#,##0.00")
                        lImportIGI3.Text = Format(importAssigant, "#,##0.00")
                        infoIGI(True, 3)
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks for the account that supplies the NRT. The first account starting with "57" wins.
    ''' Otherwise the first account starting with "4", but not "47", is used.
    ''' </summary>
    Private Function getNRTOperacio(ByVal idx As Integer) As String
        '57 o Client o Proveidors
        Dim compte37 As String = ""
        Dim compteClientProv As String = ""
        Dim compte As String = ""
        Dim nrt As String = ""

        For i As Integer = 0 To DGVEditable.Rows.Count - 1
            If Not IsDBNull(DGVEditable.Rows(i).Cells("Compte").Value) Then
                compte = DGVEditable.Rows(i).Cells("Compte").Value
                If compte <> "" Then
                    ' Accounts shorter than two characters are ignored. Once a "57" account is
                    ' found, the loop keeps running but only fills compteClientProv.
                    If compte.Length >= 2 Then
                        If compte.Substring(0, 2) = "57" And compte37 = "" Then
                            compte37 = compte
                        ElseIf compte.Substring(0, 1) = "4" And compteClientProv = "" And compte.Substring(0, 2) <> "47" Then
                            compteClientProv = compte
                        End If
                    End If
                End If
            End If
        Next
        ' Example: for rows 4300001 and then 5720001, the NRT comes from 5720001 even though it
        ' comes later. If neither kind is found, the result is empty.
        If compte37 <> "" Then
            nrt = getNRTCompte(compte37)
        ElseIf compteClientProv <> "" Then
            nrt = getNRTCompte(compteClientProv)
        End If
        getNRTOperacio = nrt

    End Function

    Private Function getNRTCompte(ByVal compte As String) As String
        Dim ds As New DsAux
        Dim sqlBase As String = "SELECT NRT FROM plaCompte WHERE IdEmpresa=@idEmpresa AND NomExercici =@nomExercici AND Compte = @compte"
        Dim nrt As String = ""
        Try
            ' The adapter goes into the form's DTM field, replacing whatever it held before.
            DTM = New MySqlDataAdapter(sqlBase, con.myCon)
            DTM.SelectCommand.Parameters.AddWithValue("@idEmpresa", GlobalVars.GV.GVIdEmpresa)
            DTM.SelectCommand.Parameters.AddWithValue("@nomExercici", GlobalVars.GV.GVNomExercici)
            DTM.SelectCommand.Parameters.AddWithValue("@compte", compte)
            DTM.Fill(ds, "Aux1")
            ' If the account isn't in plaCompte, Rows(0) throws, and the empty catch returns "",
            ' the same as for a null NRT.
            If Not ds.Aux1.Rows(0).Item("NRT") Is DBNull.Value Then
                nrt = ds.Aux1.Rows(0).Item("NRT")
            End If

        Catch myEx As MySqlException

        Catch ex As Exception

        End Try
        getNRTCompte = nrt
    End Function

    ''' <summary>
    ''' numIgi 0 applies the visibility to all three groups, and 1 to 3 applies it only to that
    ''' group. The shared panel and NRT labels are always set.
    ''' </summary>
    Private Sub infoIGI(ByVal visible As Boolean, Optional ByVal numIgi As Integer = 0)
        pBases.Visible = visible
        lNRTText.Visible = visible And lNRT.Text <> ""
        lNRT.Visible = visible
        If numIgi = 0 Or numIgi = 1 Then
            lBaseImponible.Visible = visible
            lBaseImponibleText.Visible = visible
            lIGI.Visible = visible
            lIGIText.Visible = visible
            lImportIGI.Visible = visible
            lImportIGIText.Visible = visible
        End If
        If numIgi = 0 Or numIgi = 2 Then
            lBaseImponible2.Visible = visible
            lBaseImponibleText2.Visible = visible
            lIGI2.Visible = visible
            lIGIText2.Visible = visible
            lImportIGI2.Visible = visible
            lImportIGIText2.Visible = visible
        End If
        If numIgi = 0 Or numIgi = 3 Then
            lBaseImponible3.Visible = visible
            lBaseImponibleText3.Visible = visible
            lIGI3.Visible = visible
            lIGIText3.Visible = visible
            lImportIGI3.Visible = visible
            lImportIGIText3.Visible = visible
        End If
        ' Repaints at once so the label changes show up while the grid work goes on.
        Me.Refresh()
    End Sub

    Private Sub DGVEditable_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVEditable.AfterEnterEditMode
        Try
            Dim idxStart As Integer = 0
            Dim idxEnd As Integer = 0
            Dim sumStart As Boolean = False
            Dim sumEnd As Boolean = False
            If Not DGVEditable.ActiveCell Is Nothing Then

                ' Only Concepte and Compte cells get caret placement, and all other columns are
                ' left alone.
                Select Case DGVEditable.ActiveCell.Column.Key
                    Case "Concepte"
                        ' The concept template is found by the row's Clau. The position of its "#"
                        ' goes in idxStart and the position of its "@" goes in idxEnd, and each
                        ' stays 0 when that marker is absent.
                        If Not IsDBNull(DGVEditable.ActiveRow.Cells("Clau").Value) Then
                            If Not String.IsNullOrEmpty(DGVEditable.ActiveRow.Cells("Clau").Value) Then
                                If Not DsConceptes.Conceptes.FindByClau(DGVEditable.ActiveRow.Cells("Clau").Value) Is Nothing Then
                                    If Not IsDBNull(DsConceptes.Conceptes.FindByClau(DGVEditable.ActiveRow.Cells("Clau").Value).Concepte) Then
                                        If DsConceptes.Conceptes.FindByClau(DGVEditable.ActiveRow.Cells("Clau").Value).Concepte.Contains("#") Then
                                            idxStart = DsConceptes.Conceptes.FindByClau(DGVEditable.ActiveRow.Cells("Clau").Value).Concepte.IndexOf("#")
                                            sumStart = True
                                        End If
                                        If DsConceptes.Conceptes.FindByClau(DGVEditable.ActiveRow.Cells("Clau").Value).Concepte.Contains("@") Then
                                            idxEnd = DsConceptes.Conceptes.FindByClau(DGVEditable.ActiveRow.Cells("Clau").Value).Concepte.IndexOf("@")
                                            sumEnd = True
                                        End If
                                    End If
                                Else
                                    idxStart = 0 : idxEnd = 0
                                End If
                            End If
                        End If
                        Try
                            If DGVEditable.ActiveCell.IsInEditMode Then
                                DGVEditable.ActiveCell.SelLength = 0
                                ' Traces: "Factura # de @" gives 8 and 13, so the caret goes to 8.
                                ' With only "@" at 5 (0 < 5, no "#"), the caret goes to 5. With
                                ' only "#" at 5 (5 > 0, no "@"), the caret goes to 5. With no
                                ' markers, the caret goes to 0. Because SelLength is 0, nothing is
                                ' selected.
                                If idxStart < idxEnd Then
                                    If sumStart Then
                                        DGVEditable.ActiveCell.SelStart = idxStart
                                    Else
                                        DGVEditable.ActiveCell.SelStart = idxEnd
                                    End If
                                ElseIf idxStart > idxEnd Then
                                    If sumEnd Then
                                        DGVEditable.ActiveCell.SelStart = idxEnd
                                    Else
                                        DGVEditable.ActiveCell.SelStart = idxStart
                                    End If
                                ElseIf idxStart = idxEnd And idxStart <> 0 Then
                                    DGVEditable.ActiveCell.SelStart = idxStart
                                ElseIf idxStart = 0 And idxEnd = 0 Then
                                    DGVEditable.ActiveCell.SelStart = 0
                                End If
                            End If
                        Catch ex As Exception

                        End Try

                    Case "Compte"
                        ' The caret is put at the start of the account so typing begins from its
                        ' first character.
                        If DGVEditable.ActiveCell.IsInEditMode Then DGVEditable.ActiveCell.SelStart = 0
                End Select

            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub DGVEditable_BeforePerformAction(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeUltraGridPerformActionEventArgs) Handles DGVEditable.BeforePerformAction
        ' Exceptions are swallowed, so the grid action always goes on whatever happens to Fcus.
        Try
            If e.UltraGridAction = Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode Then
                ' Fcus is True only when the action about to run is ExitEditMode. Every other
                ' action clears it.
                Fcus = True
            Else
                Fcus = False
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
