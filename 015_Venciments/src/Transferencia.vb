' Shows rows of the venciment table for the current company, lets the user tick some, and passes
' the ticked set to ImpFormatBancs to preview, print, export or build a bank file, after which the
' rows can be marked as issued and ledger entries posted. MuntarSql turns the filter controls into
' a WHERE fragment, retornaConsulta wraps it in a SELECT, and consultaCampsSel appends the ticked
' ids while NumDiferentComptes fills the per-account totals that importsToString hands on. Loaded
' rows live in DsTaulesGral.Venciment behind the adapter DTX, which GuardarXec later uses to write
' Xec changes back. passarCon must run before the form is shown. The fields generar, GrupG, textG
' and consultaGenAuto carry state from the button handlers into the query builders and marcarXec.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Public Class Transferencia
    Dim con As ClassesBd.UtilitatsBD
    Dim Rutina As ClassesBd.RutinesUtilitaris
    Dim XtoLL As ClassesBd.X2Lletra
    ''' <summary>
    ''' Reassigned by every fill routine below, so it holds whichever adapter ran last.
    ''' </summary>
    Dim dt As MySql.Data.MySqlClient.MySqlDataAdapter
    ''' <summary>
    ''' Adapter for the grid's rows, created in omplirXecs; GuardarXec calls Update on it, so a load
    ''' must come before any save.
    ''' </summary>
    Dim DTX As MySql.Data.MySqlClient.MySqlDataAdapter
    ''' <summary>
    ''' Builds the UPDATE for DTX from its SELECT; configured in omplirXecs.
    ''' </summary>
    Dim CBX As MySql.Data.MySqlClient.MySqlCommandBuilder

    ''' <summary>
    ''' Scratch dataset whose Major table NumDiferentComptes uses to total the ticked credits per
    ''' account.
    ''' </summary>
    Dim dsTemp As New DsGeneral
    ''' <summary>
    ''' WHERE fragment without the leading "Where", rebuilt by MuntarSql on every retornaConsulta
    ''' call.
    ''' </summary>
    Dim sql As String = ""
    Dim SelBancs As ImpFormatBancs
    Dim VIE As Integer = 0
    Dim Total As Decimal
    Dim consulta As String = ""
    ''' <summary>
    ''' Set only inside btnSEPA_Click and emptied right after its marcarXec call; marcarXec reloads
    ''' rows with it to post ledger entries.
    ''' </summary>
    Dim consultaGenAuto As String = ""
    ''' <summary>
    ''' One total per distinct ticked account, in the row order of dsTemp.Major; stays Nothing until
    ''' NumDiferentComptes first runs.
    ''' </summary>
    Dim totalSeleccio() As Double
    ''' <summary>
    ''' When True, retornaConsulta returns explicit columns with Debit and Credit coalesced, and
    ''' summed when grouping is on, instead of "*".
    ''' </summary>
    Dim generar As Boolean = False
    ''' <summary>
    ''' Set from the grouping checkbox by the output handlers and passed to ImpFormatBancs; reset to
    ''' False after each action.
    ''' </summary>
    Dim GrupG As Boolean = False
    ''' <summary>
    ''' Generation text passed to ImpFormatBancs; empty unless grouping is on.
    ''' </summary>
    Dim textG As String = ""
    Dim Calculadora As Calculadora

    ''' <summary>
    ''' Must be called before the form is shown: Transferencia_Shown, netejaTot and every query use
    ''' con and Rutina, which are only set here.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As ClassesBd.UtilitatsBD)
        con = connectar

        Rutina = New ClassesBd.RutinesUtilitaris(connectar)
        XtoLL = New ClassesBd.X2Lletra(connectar)
    End Sub

    ''' <summary>
    ''' Closes the calculator window with the form; the empty Catch covers the case where it was
    ''' never opened, when Calculadora is still Nothing.
    ''' </summary>
    Private Sub Transferencia_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Calculadora.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' F5 opens the calculator and Ctrl+N clears the screen, the same action as TbtNou.
    ''' </summary>
    Private Sub Transferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            obrirCalc()
        ElseIf e.Control Then
            If e.KeyCode = Keys.N Then
                netejaTot()
            End If
        End If
    End Sub

    ''' <summary>
    ''' On the first call Calculadora is Nothing, so Hide throws and the Catch creates it; a
    ''' calculator that was closed by the user also ends up in the Catch and is replaced with a new
    ''' instance. Hide before Show brings an existing window forward again.
    ''' </summary>
    Private Sub obrirCalc()
        Try
            Calculadora.Hide()
            Calculadora.Show()
        Catch
            Calculadora = New Calculadora(Me)
            Calculadora.Show()
        End Try
    End Sub

    ''' <summary>
    ''' Without a fiscal year loaded the form closes at once; otherwise it resets the controls,
    ''' loads the chart of accounts, currencies and banks, and sets the date range to the year's
    ''' limits.
    ''' </summary>
    Private Sub Transferencia_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not Rutina.HiHaExercici Then
            MsgBox("No hi ha Exercicis")
            Me.Close()
        Else

            ' netejaTot also sets DataMin and DataMax, and omplirDs must follow because account
            ' lookups read DsGral.PlaCompte.
            netejaTot()
            Cursor.Current = Cursors.WaitCursor

            omplirDs()

            ' Clears any currency picked by data binding, so MuntarSql falls back to Divisa=1
            ' until the user chooses one.
            CbDivises.SelectedIndex = -1

            Me.Text = Me.Text & " - " & con.getNomEmpresa()

            DataMin.Value = Rutina.donamDataMinExer
            DataMax.Value = Rutina.donamDataMaxExer

            Try
                ' An exception here ends the handler early, so the currency setup below is
                ' skipped.
                DataXec.Value = GlobalVars.GVDates
            Catch ex As Exception
                Exit Sub
            End Try

            Try
                ' In multi-currency mode, value 1 is preselected; if no item has that value the
                ' assignment fails silently and nothing is selected.
                If Rutina.GetIsMultiMoneda Then
                    CbDivises.Enabled = True
                    Try
                        CbDivises.SelectedValue = 1L
                    Catch ex As Exception

                    End Try
                Else
                    CbDivises.Enabled = False
                End If
            Catch ex As Exception
                Exit Sub
            End Try

            Cursor.Current = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Builds the full SELECT on venciment for the current company. MuntarSql runs first to refresh
    ''' sql. The column list depends on generar and on the grouping checkbox: with both, Debit,
    ''' Credit and Import are summed so that a later "Group By compte" gives one row per account;
    ''' with generar alone they are coalesced to 0; otherwise "*" is used. Example: company 3 gives
    ''' "Select * From venciment Where IdEmpresa=3 And &lt;sql&gt;".
    ''' </summary>
    Private Function retornaConsulta() As String
        Dim sql2 As String = ""
        retornaConsulta = ""

        MuntarSql()

        If CBAgruparGeneracio.Checked Then
            If generar Then
                sql2 = " Id,Compte,Data,Operacio,Apunt,Concepte,SUM(Coalesce(Debit,0)) as Debit,SUM(Coalesce(Credit,0)) as Credit,Xec,Clau,DescCompte,Divisa,SUM(Coalesce(Import,0)) as Import,IdEmpresa,FormaPagament "
            Else
                sql2 = "*"
            End If
        Else
            If generar Then
                sql2 = " Id,Compte,Data,Operacio,Apunt,Concepte,Coalesce(Debit,0) as Debit,Coalesce(Credit,0) as Credit,Xec,Clau,DescCompte,Divisa,Import,IdEmpresa,FormaPagament "
            Else
                sql2 = "*"
            End If
        End If

        If sql <> "" Then
            retornaConsulta = "Select " + sql2 + " From venciment Where IdEmpresa=" & GlobalVars.GVIdEmpresa & " And " & sql
        Else
            retornaConsulta = "Select " + sql2 + " From venciment Where IdEmpresa=" & GlobalVars.GVIdEmpresa
        End If

    End Function

    ''' <summary>
    ''' Translates the filter controls into the sql field, joining each condition with AND. Order of
    ''' the parts: optional account prefix, optional date range, Debit or Credit side, currency,
    ''' issue state, and finally the payment-type subquery. The result always ends with sqlLocal, so
    ''' it is never empty on return.
    ''' </summary>
    Private Sub MuntarSql()
        Dim sqlLocal As String = ""
        ' Index 1 of cbxPaisTransfer selects payment type 12, and any other index selects 11. The
        ' subquery keeps only accounts of the current company and fiscal year that carry that
        ' type.
        Dim formapagament As Integer = 11

        If Me.cbxPaisTransfer.SelectedIndex = 1 Then
            formapagament = 12
        Else
            formapagament = 11
        End If

        sqlLocal = " (Compte in (Select compte From placompte Where (idempresa=" & GlobalVars.GVIdEmpresa & " and nomexercici='" & GlobalVars.GVNomExercici & "') and formaPagament=" + formapagament.ToString() + "))"

        If TxtCompte.Text <> "" Then
            ' The typed account is a prefix match, escaped with MySqlHelper.EscapeString; for
            ' example "43" matches 43000001 and 43999999.
            sql = " (Compte Like'" + MySql.Data.MySqlClient.MySqlHelper.EscapeString(TxtCompte.Text) + "%') and " + sqlLocal
        Else
            sql = ""
        End If

        ' Data is stored as dd/MM/yyyy text, so characters 7-10, 4-5 and 1-2 are rejoined as
        ' yyyy-MM-dd and cast to DATE before comparing with the picker values.
        If RDData.Checked Then
            If sql <> "" Then
                sql &= " And (Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date) Between cast('" & DataMin.Value.ToString("yyyy/MM/dd") & "' as date) AND cast('" & DataMax.Value.ToString("yyyy/MM/dd") & "'as date)"
                sql &= " OR Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date) Between cast('" & DataMin.Value.ToString("yyyy/MM/dd") & "' as date) AND cast('" & DataMax.Value.ToString("yyyy/MM/dd") & "' as date))"
            Else
                sql = "(Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date) Between cast('" & DataMin.Value.ToString("yyyy/MM/dd") & "' as date) AND cast('" & DataMax.Value.ToString("yyyy/MM/dd") & "' as date)"
                sql &= " OR Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date) Between cast('" & DataMin.Value.ToString("yyyy/MM/dd") & "' as date) AND cast('" & DataMax.Value.ToString("yyyy/MM/dd") & "' as date))"
            End If
        End If

        ' Debit shows rows with a non-zero debit and Credit rows with a non-zero credit; a third
        ' state adds no condition.
        If RDDebit.Checked Then
            If sql <> "" Then
                sql += " and (Debit<>0 and Debit Is Not Null) "
            Else
                sql = " (Debit<>0 and Debit Is Not Null) "
            End If
        ElseIf RDCredit.Checked Then
            If sql <> "" Then
                sql += " And (Credit<>0 and Credit IS NOT NULL)"
            Else
                sql = " (Credit<>0 and Credit IS NOT NULL)"
            End If
        Else
        End If

        ' With no currency selected the filter falls back to Divisa=1 rather than showing all
        ' currencies.
        If Not CbDivises.SelectedValue Is Nothing Then
            If sql <> "" Then
                sql = sql & " AND Divisa=" & CbDivises.SelectedValue
            Else
                sql = " Divisa=" & CbDivises.SelectedValue
            End If
        Else
            If sql <> "" Then
                sql += " AND Divisa=1 "
            Else
                sql = " Divisa=1 "
            End If
        End If


        ' Pending means Xec is 0 or NULL, issued means Xec=1, and the "all" option adds nothing.
        If RbPendent.Checked Then
            If sql <> "" Then
                sql += " AND (Xec=0 or Xec is null)"
            Else
                sql = "(Xec=0 or Xec is null)"
            End If
        ElseIf RbEmes.Checked Then
            If sql <> "" Then
                sql += " AND (Xec=1) "
            Else
                sql = "Xec=1"
            End If
        ElseIf RbTots.Checked Then
        End If

        If sql <> "" Then
            sql += " AND " + sqlLocal
        Else
            sql = sqlLocal
        End If
    End Sub

    ''' <summary>
    ''' Returns " AND id=a" for one ticked row whose Import is not null, " AND (id=a or id=b ...)"
    ''' for several. If nothing qualifies it returns "". The result is appended directly to the text
    ''' from retornaConsulta, so call retornaConsulta first.
    ''' </summary>
    Public Function consultaCampsSel() As String
        Dim sql3 As String = ""
        Dim control = 0

        consultaCampsSel = ""

        For control = 0 To DgVisor.Rows.Count - 1
            ' Rows whose tick cell was never set hold DBNull and are skipped here before any
            ' comparison with 1.
            If Not (DgVisor.Rows(control).Cells("ImprimirXec").Value Is DBNull.Value) Then
                If (DgVisor.Rows(control).Cells("Xec").Value Is DBNull.Value) Then
                    If DgVisor.Rows(control).Cells("ImprimirXec").Value = 1 Then
                        If Not DgVisor.Rows(control).Cells("Import").Value Is DBNull.Value Then
                            If sql3 <> "" Then
                                sql3 = sql3 & " or id=" & DgVisor.Rows(control).Cells("id").Value
                            Else
                                sql3 = " AND id=" & DgVisor.Rows(control).Cells("id").Value
                            End If
                        End If

                    End If
                ElseIf DgVisor.Rows(control).Cells("Xec").Value = 0 Or DgVisor.Rows(control).Cells("Xec").Value = False Then
                    If DgVisor.Rows(control).Cells("ImprimirXec").Value = 1 Then
                        If Not DgVisor.Rows(control).Cells("Import").Value Is DBNull.Value Then
                            If sql3 <> "" Then
                                sql3 = sql3 & " or id=" & DgVisor.Rows(control).Cells("id").Value
                            Else
                                sql3 = " AND id=" & DgVisor.Rows(control).Cells("id").Value
                            End If
                        End If

                    End If
                ElseIf DgVisor.Rows(control).Cells("Xec").Value = 1 Or DgVisor.Rows(control).Cells("Xec").Value = True Then
                    If DgVisor.Rows(control).Cells("ImprimirXec").Value = 1 Then
                        If Not DgVisor.Rows(control).Cells("Import").Value Is DBNull.Value Then
                            If sql3 <> "" Then
                                sql3 = sql3 & " or id=" & DgVisor.Rows(control).Cells("id").Value
                            Else
                                sql3 = " AND id=" & DgVisor.Rows(control).Cells("id").Value
                            End If
                        End If

                    End If
                End If

            Else

            End If
        Next
        NumDiferentComptes()

        ' Example: ticked ids 5 and 9 build " AND id=5 or id=9". Substring(5) drops the leading "
        ' AND ", giving " AND (id=5 or id=9)", so the ORs cannot escape the filters in front. A
        ' single id keeps the plain " AND id=5".
        If sql3.Contains(" or ") Then
            sql3 = " AND (" & sql3.Substring(5) & ")"
        End If
        consultaCampsSel = sql3

    End Function

    ''' <summary>
    ''' Rebuilds dsTemp.Major with one row per distinct ticked account, adding each row's Credit
    ''' into that row's Import. It then copies those sums into totalSeleccio in the same row order.
    ''' Example: accounts 400 (credits 100 and 50) and 410 (30) give totalSeleccio = {150, 30}.
    ''' </summary>
    Public Sub NumDiferentComptes()
        Dim control = 0
        Dim compte As Integer = 0
        Dim dr As DataRow
        dsTemp.Clear()

        For control = 0 To DgVisor.Rows.Count - 1
            If Not (DgVisor.Rows(control).Cells("ImprimirXec").Value Is DBNull.Value) Then
                If DgVisor.Rows(control).Cells("ImprimirXec").Value = 1 Then

                    Try
                        ' The account must convert to Integer; a failure for any row shows "Error
                        ' comptes" and that row is left out of the totals.
                        compte = CType(DgVisor.Rows(control).Cells("Compte").Value, Integer)

                        If dsTemp.Major.Select("Compte=" & compte, "").Length > 0 Then
                            dsTemp.Major.Select("Compte=" & compte, "")(0)("Import") += DgVisor.Rows(control).Cells("Credit").Value
                            dsTemp.Major.Select("Compte=" & compte, "")(0).EndEdit()
                        Else
                            ' New rows are added with a positional array: the account goes in the
                            ' sixth slot and the credit in the nineteenth, which is expected to be
                            ' the Import column read below.
                            dr = dsTemp.Major.Rows.Add(New Object() {0, Nothing, Nothing, Nothing, Nothing, compte, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, DgVisor.Rows(control).Cells("Credit").Value, Nothing})
                            dr.EndEdit()
                        End If
                    Catch ex As Exception
                        MsgBox("Error comptes")
                    End Try

                End If
            End If
        Next

        ' ReDim sizes the array to the table; with no ticked rows the range is 0 To -1, which
        ' gives an empty array.
        ReDim totalSeleccio(0 To dsTemp.Major.Rows.Count - 1)
        For control = 0 To dsTemp.Major.Rows.Count - 1

            totalSeleccio(control) = CType(dsTemp.Major.Rows(control)("Import"), Double)
        Next
    End Sub

    ''' <summary>
    ''' A space opens the account lookup instead of being typed; the same happens in the description
    ''' box below.
    ''' </summary>
    Private Sub TxtCompte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCompte.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ""
            ajudacompte()
        End If
    End Sub

    Private Sub TxtDescCompte_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescCompte.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ""
            ajudacompte()
        End If
    End Sub

    ''' <summary>
    ''' When leaving the account box, a non-empty value has its "." expanded into zeros by
    ''' afegirZeros.
    ''' </summary>
    Private Sub TxtCompte_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompte.LostFocus
        If Not TxtCompte.Text = "" Then
            afegirZeros()
        End If
    End Sub

    ''' <summary>
    ''' Ticking the date option enables the two pickers. Unticking does not disable them; only
    ''' netejaTot does.
    ''' </summary>
    Private Sub RDData_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RDData.CheckStateChanged
        If RDData.Checked = True Then
            DataMin.Enabled = True
            DataMax.Enabled = True
            DataMin.TabStop = True
            DataMax.TabStop = True

        Else

        End If
    End Sub

    Private Sub RDData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RDData.Click
        If RDData.Checked = True Then
            DataMin.Enabled = True
            DataMax.Enabled = True
            DataMin.TabStop = True
            DataMax.TabStop = True

        Else

        End If
    End Sub

    ''' <summary>
    ''' When focus enters the description box and the account text, with spaces removed, parses as a
    ''' number that exists in DsGral.PlaCompte, that account's Designacio is filled in.
    ''' </summary>
    Private Sub TxtDescCompte_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescCompte.GotFocus
        Dim compteNum As Long
        If Not TxtCompte.Text.Replace(" ", "") = "" AndAlso Long.TryParse(TxtCompte.Text.Replace(" ", ""), compteNum) Then

            If Not DsGral.PlaCompte.FindByCompte(compteNum) Is Nothing Then
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(compteNum).Designacio
            End If
        End If
    End Sub

    Private Sub BtAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtAjuda.Click
        ajudacompte()

    End Sub

    ''' <summary>
    ''' Visualitzar, Imprimir and Exportar only run when the grid has rows; each then checks that at
    ''' least one row is ticked.
    ''' </summary>
    Private Sub BtVisualitzar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtVisualitzar.Click, TbtVisualitzar.Click
        If DgVisor.RowCount > 0 Then
            Visualitzar()
        End If
    End Sub

    Private Sub BtImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimir.Click, TBTImprimir.Click
        If DgVisor.RowCount > 0 Then
            Imprimir()
        End If
    End Sub

    Private Sub BtExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtExportar.Click, TbtExportar.Click
        If DgVisor.RowCount > 0 Then
            Exportar()
        End If

    End Sub


    Private Sub TbtNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbtNou.Click
        netejaTot()
    End Sub


    ''' <summary>
    ''' Loads the grid with the current filters. generar is False here, so retornaConsulta selects
    ''' "*".
    ''' </summary>
    Private Sub BtCarregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCarregar.Click
        omplirXecs(retornaConsulta)
    End Sub

    ''' <summary>
    ''' Only clicks on the ImprimirXec column do anything. The edit is committed, then the "select
    ''' all" box is kept in step: if it was ticked, any click clears it; otherwise it is ticked only
    ''' when every row is ticked. The running total is then recalculated.
    ''' </summary>
    Private Sub DgVisor_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgVisor.CellContentClick

        Try

            Dim control = 0
            Dim marcat As Boolean

            Dim s As String = DgVisor.Columns.Item(e.ColumnIndex).Name


            If s = "Compte" Then

            ElseIf s = "ImprimirXec" Then
                Dim cela As DataGridViewCell = DgVisor.Rows(e.RowIndex).Cells(e.ColumnIndex)
                DgVisor.EndEdit()
                ' Mono stores a Boolean and stores it again when the cell is left: the edit ends here and
                ' the row takes the CheckState that marcarTot gives (drawn ticked, equal to 1 or 0).
                If TypeOf cela.Value Is Boolean Then cela.Value = If(CBool(cela.Value), CheckState.Checked, CheckState.Unchecked)


                If CBXSeleccionarTot.Checked Then
                    CBXSeleccionarTot.Checked = False


                Else

                    marcat = True
                    control = 0
                    ' The scan stops at the first row whose value converts to False;
                    ' CheckState.Unchecked is 0 and converts to False.
                    While control < DgVisor.Rows.Count And marcat = True
                        marcat = DgVisor.Rows(control).Cells("ImprimirXec").Value
                        control += 1

                    End While
                    If marcat Then
                        CBXSeleccionarTot.Checked = True
                    Else
                        CBXSeleccionarTot.Checked = False
                    End If
                End If
                TxtTSaldo.Text = totalGraellaMarcats.ToString("N2")
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub BTREfAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTREfAjuda.Click
        Try
            Dim Referencia As New AjudaRef.ReferenciaAplicacio("Transferencies.rtf")
            Referencia.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Ticks or clears every row to match the box, then shows the new total.
    ''' </summary>
    Private Sub CBXSeleccionarTot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBXSeleccionarTot.Click
        If CBXSeleccionarTot.Checked Then
            marcarTot()
        Else
            desmarcarTot()
        End If
        TxtTSaldo.Text = totalGraellaMarcats.ToString("N2")
    End Sub

    ''' <summary>
    ''' Adds Debit minus Credit over the ticked rows, rounding to 2 decimals at each step, and
    ''' returns the absolute value. Example: ticked credits 100.25 and 50 give 0 − 100.25 − 50 =
    ''' −150.25, shown as 150.25.
    ''' </summary>
    Private Function totalGraellaMarcats() As Double
        totalGraellaMarcats = 0.0

        Dim control As Integer = 0

        While control <= DgVisor.Rows.Count - 1
            If DgVisor.Rows(control).Cells("ImprimirXec").Value = 1 Then
                totalGraellaMarcats = Math.Round(totalGraellaMarcats + parsejaImport(DgVisor.Rows(control).Cells("Debit").Value) - parsejaImport(DgVisor.Rows(control).Cells("Credit").Value), 2)
            End If
            control = control + 1

        End While
        totalGraellaMarcats = Math.Abs(totalGraellaMarcats)
    End Function

    ''' <summary>
    ''' DBNull, empty or non-numeric cells make Double.Parse throw and count as 0; otherwise the
    ''' value is rounded to 2 decimals.
    ''' </summary>
    Private Function parsejaImport(ByVal d As Object) As Double


        parsejaImport = 0.0

        Try
            parsejaImport = Double.Parse(d)
        Catch ex As Exception
        End Try

        parsejaImport = Math.Round(parsejaImport, 2)

    End Function

    ''' <summary>
    ''' CheckState.Checked is drawn ticked by Mono and equals the 1 that MirarSiMarcats and the
    ''' selection code compare against.
    ''' </summary>
    Private Sub marcarTot()

        Try
            Dim control As Integer = 0

            While control <= DgVisor.Rows.Count - 1
                DgVisor.Rows(control).Cells("ImprimirXec").Value = CheckState.Checked
                control = control + 1
            End While
            CBXSeleccionarTot.Checked = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets every row to CheckState.Unchecked, which equals 0, so MirarSiMarcats and the selection
    ''' code treat the rows as not ticked.
    ''' </summary>
    Private Sub desmarcarTot()

        Try
            Dim control As Integer = 0

            While control <= DgVisor.Rows.Count - 1
                DgVisor.Rows(control).Cells("ImprimirXec").Value = CheckState.Unchecked
                control = control + 1
            End While
            CBXSeleccionarTot.Checked = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The generation text box is only visible and editable while grouping is ticked; Visualitzar,
    ''' Imprimir and Exportar refuse to run with grouping on and the box empty.
    ''' </summary>
    Private Sub CBAgruparGeneracio_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CBAgruparGeneracio.CheckedChanged
        If CBAgruparGeneracio.Checked Then
            TXTTextGeneracio.Enabled = True
            TXTTextGeneracio.Visible = True
        Else
            TXTTextGeneracio.Enabled = False
            TXTTextGeneracio.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Preview path. It needs a ticked row and, with grouping on, a non-blank generation text. It
    ''' builds the query with the ticked ids, sorted by the converted date, and opens ImpFormatBancs
    ''' with mode argument 1. Imprimir and Exportar are the same except for mode 2 and 3.
    ''' </summary>
    Public Sub Visualitzar()
        Dim agrupar As String = ""

        If Not MirarSiMarcats() Then
            MsgBox("No hi ha cap transferència marcada")
        Else
            If Me.CBAgruparGeneracio.Checked Then
                If Me.TXTTextGeneracio.Text.Replace(" ", "") = "" Then
                    MsgBox("El text de generació es necessari per que la casella d'agrupació està marcada")
                    agrupar = ""
                    Exit Sub
                Else
                    GrupG = True
                    agrupar = " Group By compte "
                    textG = Me.TXTTextGeneracio.Text
                End If
            Else
                GrupG = False
                agrupar = ""
                textG = ""
            End If

            ' generar is True only while the query is built, so the grouped form gets summed
            ' columns that match the " Group By compte " added below; it is reset straight after.
            If GrupG Then
                generar = True
            Else
                generar = False
            End If
            consulta = retornaConsulta()
            ' consultaCampsSel must follow retornaConsulta because its " AND ..." text is appended
            ' to that WHERE clause; it also fills totalSeleccio, which importsToString reads when
            ' the constructor arguments are evaluated.
            consulta = consulta & consultaCampsSel()
            generar = False

            Dim ImpVisor As ImpFormatBancs

            ImpVisor = New ImpFormatBancs(con, Me.cbxPaisTransfer.SelectedIndex, 1, consulta + agrupar + " order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", importsToString, Me.DataXec.Value, False, Me.CBAgruparGeneracio.Checked, textG, 1, 0, 0)
            ImpVisor.ShowDialog()

            ' Runs after the dialog closes whatever the user did there, so the issue prompt always
            ' appears and the screen is cleared afterwards.
            marcarXec()

            ImpVisor.Dispose()
            ImpVisor = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Print path: same steps as Visualitzar, with mode argument 2 to ImpFormatBancs.
    ''' </summary>
    Public Sub Imprimir()
        Dim agrupar As String = ""

        If Not MirarSiMarcats() Then
            MsgBox("No hi ha cap transferència marcada")
        Else

            If Me.CBAgruparGeneracio.Checked Then
                If Me.TXTTextGeneracio.Text.Replace(" ", "") = "" Then
                    MsgBox("El text de generació es necessari per que la casella d'agrupació està marcada")
                    agrupar = ""
                    Exit Sub
                Else
                    GrupG = True
                    agrupar = " Group By compte "
                    textG = Me.TXTTextGeneracio.Text
                End If
            Else
                GrupG = False
                agrupar = ""
                textG = ""
            End If

            If GrupG Then
                generar = True
            Else
                generar = False
            End If

            consulta = retornaConsulta()
            consulta = consulta & consultaCampsSel()
            generar = False

            Dim ImpVisor As ImpFormatBancs

            ImpVisor = New ImpFormatBancs(con, Me.cbxPaisTransfer.SelectedIndex, 2, consulta + agrupar + " order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", importsToString, Me.DataXec.Value, False, Me.CBAgruparGeneracio.Checked, textG, 1, 0, 0)
            ImpVisor.ShowDialog()

            Try

            Catch ex As Exception

            End Try
            marcarXec()

            ImpVisor.Dispose()
            ImpVisor = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Export path: same steps as Visualitzar, with mode argument 3 to ImpFormatBancs.
    ''' </summary>
    Public Sub Exportar()
        Dim agrupar As String = ""

        If Not MirarSiMarcats() Then
            MsgBox("No hi ha cap transferència marcada")
        Else

            If Me.CBAgruparGeneracio.Checked Then
                If Me.TXTTextGeneracio.Text.Replace(" ", "") = "" Then
                    MsgBox("El text de generació es necessari per que la casella d'agrupació està marcada")
                    agrupar = ""
                    Exit Sub
                Else
                    GrupG = True
                    agrupar = " Group By compte "
                    textG = Me.TXTTextGeneracio.Text
                End If
            Else
                GrupG = False
                agrupar = ""
                textG = ""
            End If

            If GrupG Then
                generar = True
            Else
                generar = False
            End If
            consulta = retornaConsulta()
            consulta = consulta & consultaCampsSel()
            generar = False

            Dim ImpVisor As ImpFormatBancs


            ImpVisor = New ImpFormatBancs(con, Me.cbxPaisTransfer.SelectedIndex, 3, consulta + agrupar + " order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", importsToString, Me.DataXec.Value, False, Me.CBAgruparGeneracio.Checked, textG, 1, 0, 0)
            ImpVisor.ShowDialog()

            marcarXec()

            ImpVisor.Dispose()
            ImpVisor = Nothing
        End If
    End Sub

    Private Sub ImprimirRPT(ByRef Visor As ImpVisorXecs)
        Dim PrinterName As String
        Dim PageFrom As Integer
        Dim PageTo As Integer
        Dim Collate As Boolean
        Dim Copies As Integer

        Try
            If PrintDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                PrinterName = PrintDialog.PrinterSettings.PrinterName
                PageFrom = PrintDialog.PrinterSettings.FromPage
                PageTo = PrintDialog.PrinterSettings.ToPage
                Collate = PrintDialog.PrinterSettings.Collate
                Copies = PrintDialog.PrinterSettings.Copies

                Visor.ImpXec1.PrintOptions.PrinterName = PrinterName
                Visor.ImpXec1.PrintOptions.PaperSize = PaperSize.PaperA4
                Visor.ImpXec1.PrintOptions.PaperSource = PaperSource.Auto
                Visor.ImpXec1.PrintToPrinter(Copies, Collate, PageFrom, PageTo)

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns one string per account total: the text produced by XtoLL.dec2Lletres for the amount,
    ''' then "#" and the account from the matching dsTemp.Major row. It requires NumDiferentComptes
    ''' to have filled totalSeleccio. An exception stops the loop and leaves the remaining entries
    ''' Nothing.
    ''' </summary>
    Public Function importsToString() As String()
        Dim con = 0
        Dim s(totalSeleccio.Length - 1) As String
        For con = 0 To totalSeleccio.Length - 1
            Try
                s(con) = XtoLL.dec2Lletres(totalSeleccio(con))
                s(con) = s(con) & "#" & dsTemp.Major.Rows(con)("Compte")
            Catch ex As Exception
                Exit For
            End Try

        Next
        Return s
    End Function

    ''' <summary>
    ''' Replaces each "." in the account with enough zeros to bring a one-dot value to 8 characters.
    ''' Example: "43.5" has length 4, so the loop runs x = 0 to 4 and makes "00000", giving
    ''' "43000005". Text with no dot is left unchanged.
    ''' </summary>
    Public Sub afegirZeros()
        Dim u As String = ""
        Dim x = 0
        For x = 0 To (7 - (TxtCompte.Text.Length - 1))
            u = u & 0
        Next
        TxtCompte.Text = TxtCompte.Text.Replace(".", u)

    End Sub

    ''' <summary>
    ''' Resets the grid, filters, selection and grouping state to their start values, and sets the
    ''' date range back to the fiscal year's limits. marcarXec calls it at the end of every issue
    ''' cycle.
    ''' </summary>
    Public Sub netejaTot()
        DsTaulesGral.Venciment.Clear()
        TxtCompte.Text = ""
        TxtDescCompte.Text = ""
        CbDivises.SelectedIndex = -1

        ' totalSeleccio is Nothing until the first selection, so Array.Clear throws then and the
        ' empty Catch ignores it.
        Try
            System.Array.Clear(totalSeleccio, 0, totalSeleccio.Length)
        Catch ex As Exception

        End Try
        VIE = 0
        sql = ""
        consulta = ""
        TXTTextGeneracio.Text = ""
        ' Credit is the default side, and payment type index 0 selects type 11 in MuntarSql.
        RDCredit.Checked = True
        TxtTSaldo.Text = ""
        RDData.Checked = False
        DataMin.Enabled = False
        DataMax.Enabled = False
        DataMin.TabStop = False
        DataMax.TabStop = False
        CBAgruparGeneracio.Checked = False
        TXTTextGeneracio.Enabled = False
        TXTTextGeneracio.Visible = False

        GrupG = False
        textG = ""
        CBXSeleccionarTot.Checked = False

        Total = 0
        cbxPaisTransfer.SelectedIndex = 0
        TxtCompte.Focus()

        DataMin.Value = Rutina.donamDataMinExer
        DataMax.Value = Rutina.donamDataMaxExer
    End Sub

    ''' <summary>
    ''' Asks whether to mark the ticked transfers as issued, and optionally posts ledger entries
    ''' first. Whatever the answers, the method ends with netejaTot, so
    ''' the grid and selection are always cleared.
    ''' </summary>
    Public Sub marcarXec()
        Dim con As Integer = 0
        Dim resp As Integer = 0
        Dim errorGeneraAuto As Boolean = False
        Dim resp2 As Integer = 0


        resp = MsgBox("Marcar transferències com a emeses?", MsgBoxStyle.YesNo)

        If resp = MsgBoxResult.Yes Then
            errorGeneraAuto = False
            resp2 = 0
            resp2 = MsgBox("Generar apunts comptables automàticament?", MsgBoxStyle.YesNo)
            If resp2 = MsgBoxResult.Yes Then
                ' Entry generation needs the bank row loaded by omplirDsBanc, with a non-empty
                ' ComptePlaCompte; that account receives the credit side of every entry.
                If Not DSGenAuto.Bancs.Rows.Count <= 0 Then
                    If Not DSGenAuto.Bancs.Rows(0)("ComptePlaCompte") Is DBNull.Value Then
                        If Not String.IsNullOrEmpty(DSGenAuto.Bancs.Rows(0)("ComptePlaCompte")) Then
                            ' consultaGenAuto is set only by btnSEPA_Click. After Relació,
                            ' Imprimir or Exportar it is empty.
                            If Not consultaGenAuto = "" Then
                                Dim i As Integer
                                Dim comptePercepcio As String
                                Dim compteCompte As String
                                Dim importPercepcio As Double
                                Dim acumularPercepcio As Boolean
                                Dim noOper As Integer
                                Dim apunt As Integer
                                Dim Concepte As String


                                DSGenAuto.Venciments.Clear()
                                dt = New MySql.Data.MySqlClient.MySqlDataAdapter(consultaGenAuto, Me.con.myCon)
                                ' consultaGenAuto is ordered by Compte, which the loop below
                                ' relies on, because only adjacent rows with the same account are
                                ' merged into one operation.
                                dt.Fill(DSGenAuto, "Venciments")

                                If DSGenAuto.Venciments.Rows.Count > 0 Then

                                    i = 0
                                    comptePercepcio = ""
                                    compteCompte = ""
                                    importPercepcio = 0.0
                                    acumularPercepcio = False

                                    ' Each account gets its own operation number, starting at the
                                    ' next free one, and its entry lines are numbered from 1.
                                    noOper = Me.getOperSeguent
                                    apunt = 1
                                    Concepte = ""


                                    ' For each run of rows with the same account, one debit line
                                    ' is written per row, then a single credit line to the bank
                                    ' account for the run's total. Example: rows A 100, A 50, B 30
                                    ' give operation n with lines A 100 debit, A 50 debit and bank
                                    ' 150 credit, then operation n+1 with lines B 30 debit and
                                    ' bank 30 credit.
                                    While i < DSGenAuto.Venciments.Rows.Count
                                        importPercepcio = 0.0
                                        comptePercepcio = DSGenAuto.Venciments.Rows(i)("Compte")
                                        compteCompte = DSGenAuto.Bancs.Rows(0)("ComptePlaCompte")
                                        ' The row's Credit value becomes the debit of the entry
                                        ' line, because paying the item clears the account's
                                        ' credit balance.
                                        importPercepcio = DSGenAuto.Venciments.Rows(i)("Credit")

                                        If i + 1 < DSGenAuto.Venciments.Rows.Count Then
                                            If DSGenAuto.Venciments.Rows(i + 1)("Compte") = comptePercepcio Then
                                                acumularPercepcio = True
                                            Else
                                                acumularPercepcio = False
                                            End If
                                        Else
                                            acumularPercepcio = False
                                        End If

                                        If Me.CBAgruparGeneracio.Checked Then
                                            If Not Me.TXTTextGeneracio.Text = "" Then
                                                Concepte = "Transferència " & Me.TXTTextGeneracio.Text
                                            Else
                                                Concepte = "Transferència " & DSGenAuto.Venciments.Rows(i)("Concepte")
                                            End If
                                        Else
                                            Concepte = "Transferència " & DSGenAuto.Venciments.Rows(i)("Concepte")
                                        End If

                                        Me.crearApuntMajor(noOper, apunt, comptePercepcio, DSGenAuto.Venciments.Rows(i)("Credit"), 0, Concepte, DSGenAuto.Venciments.Rows(i)("DescCompte"))
                                        apunt += 1

                                        ' Adds the following rows of the same account to the
                                        ' running total, advancing i, until the next row belongs
                                        ' to another account or the list ends.
                                        While acumularPercepcio

                                            i += 1
                                            importPercepcio += DSGenAuto.Venciments.Rows(i)("Credit")

                                            If i + 1 < DSGenAuto.Venciments.Rows.Count Then
                                                If DSGenAuto.Venciments.Rows(i + 1)("Compte") = comptePercepcio Then
                                                    acumularPercepcio = True
                                                Else
                                                    acumularPercepcio = False
                                                End If
                                            Else
                                                acumularPercepcio = False
                                            End If

                                            If Me.CBAgruparGeneracio.Checked Then
                                                If Not Me.TXTTextGeneracio.Text = "" Then
                                                    Concepte = "Transferència " & Me.TXTTextGeneracio.Text
                                                Else
                                                    Concepte = "Transferència " & DSGenAuto.Venciments.Rows(i)("Concepte")
                                                End If
                                            Else
                                                Concepte = "Transferència " & DSGenAuto.Venciments.Rows(i)("Concepte")
                                            End If

                                            Me.crearApuntMajor(noOper, apunt, comptePercepcio, DSGenAuto.Venciments.Rows(i)("Credit"), 0, Concepte, DSGenAuto.Venciments.Rows(i)("DescCompte"))
                                            apunt += 1

                                        End While


                                        ' The bank line's description uses the issue date and the
                                        ' description of the last row in the run; i then moves to
                                        ' the first row of the next account.
                                        Me.crearApuntMajor(noOper, apunt, compteCompte, 0, importPercepcio, "Transferència " & Me.DataXec.Value.ToString("dd/MM/yyyy") & " " & DSGenAuto.Venciments.Rows(i)("DescCompte"), DSGenAuto.Bancs.Rows(0)("NomBanc"))
                                        i += 1
                                        noOper += 1
                                        apunt = 1


                                    End While

                                Else
                                    MsgBox("No s'ha carregat dades de Venciments")
                                    errorGeneraAuto = True
                                End If
                            Else
                                MsgBox("No s'ha carregat dades de Venciments")
                                errorGeneraAuto = True
                            End If
                        Else
                            MsgBox("S'ha d'emplenar la informació del compte del pla de comptes corresponent a Fitxers > Bancs")
                            errorGeneraAuto = True
                        End If
                    Else
                        MsgBox("S'ha d'emplenar la informació del compte del pla de comptes corresponent a Fitxers > Bancs")
                        errorGeneraAuto = True
                    End If
                Else
                    MsgBox("No s'ha pogut recuperar les dades del banc seleccionat")
                    errorGeneraAuto = True
                End If
            End If

            If errorGeneraAuto Then
                resp = MsgBox("No s'ha pogut generar les operacions automàticament, marcar xecs com a emesos igualment?", MsgBoxStyle.YesNo)
                If resp = MsgBoxResult.Yes Then
                    For con = 0 To DgVisor.Rows.Count - 1
                        Dim hi As Boolean = DgVisor.Rows(con).Cells("ImprimirXec").Value = 1
                        If hi Then
                            DgVisor.Rows(con).Cells("Xec").Value = 1
                        End If
                    Next
                    GuardarXec()
                End If
            Else
                For con = 0 To DgVisor.Rows.Count - 1
                    Dim hi As Boolean = DgVisor.Rows(con).Cells("ImprimirXec").Value = 1
                    If hi Then
                        DgVisor.Rows(con).Cells("Xec").Value = 1
                    End If
                Next
                GuardarXec()
            End If
        End If

        netejaTot()

    End Sub

    ''' <summary>
    ''' Builds and runs one INSERT into major for an entry line. The date is clamped into the fiscal
    ''' year by comprovaDataExer, the currency and exchange rate are fixed at 1, and a zero debit or
    ''' credit is stored as NULL. Import is debit minus credit. Any failure only shows a message
    ''' naming the operation, so the lines before it stay inserted.
    ''' </summary>
    Public Sub crearApuntMajor(ByVal operacio As Integer, ByVal apunt As Integer, ByVal compte As String, ByVal debit As Double, ByVal credit As Double, ByVal concepte As String, ByVal desccompte As String)
        Dim sql As String = ""
        Dim importFinal As Double = 0.0

        Try

            sql = ""
            importFinal = 0.0

            sql = "Insert into major (`Operacio`,`Apunt`,`Dates`,`Moneda`,`Canvi`,`Compte`,`Clau`,`EstatOperacio`,`Usuari`,`Debit`,`Credit`,`CentreCost`,`NomExercici`,`Concepte`,`DescCompte`,`Import`,`IdEmpresa`) "
            sql += "values("
            sql += operacio & ","
            sql += apunt & ","

            sql += "'" & comprovaDataExer(Me.DataXec.Value) & "',"

            sql += "'1',"
            sql += "1,"
            sql += "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(compte) & "',"
            sql += "'" & "V" & "',"

            sql += "'" & "Diari" & "',"
            sql += "'" & "Transferència" & "',"
            If debit = 0 Then
                sql += "null,"
            Else
                ' Amounts are turned into SQL numbers from their N2 text. This expects a culture
                ' that writes "." for thousands and "," for decimals; for example 1234.5 becomes
                ' "1.234,50", then "1234,50", then "1234.50".
                sql += debit.ToString("N2").Replace(".", "").Replace(",", ".") & ","
            End If
            If credit = 0 Then
                sql += "null,"
            Else
                sql += credit.ToString("N2").Replace(".", "").Replace(",", ".") & ","
            End If

            Try
                ' A cost-centre code of -1 is written as an empty string, and an exception while
                ' reading it is written as '0'.
                If Rutina.getCodiCentreCost = -1 Then
                    sql += "'',"
                Else
                    sql += "'" & Rutina.getCodiCentreCost & "',"
                End If
            Catch ex As Exception
                sql += "'" & "0" & "',"
            End Try
            sql += "'" & GlobalVars.GVNomExercici & "',"

            ' Concepte and DescCompte are cut to their first 50 characters before escaping.
            If concepte.Length > 50 Then
                sql += "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(concepte.Substring(0, 50)) & "',"
            Else
                sql += "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(concepte) & "',"
            End If

            If desccompte.Length > 50 Then
                sql += "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(desccompte.Substring(0, 50)) & "',"
            Else
                sql += "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(desccompte) & "',"
            End If

            importFinal = debit - credit

            sql += importFinal.ToString("N2").Replace(".", "").Replace(",", ".") & ","
            sql += GlobalVars.GVIdEmpresa & ")"

            con.ExecutaInsert(sql)

        Catch ex As Exception
            MsgBox("Error al crear l'apunt comptable automàtic, revisi la operació " & operacio & " a Entrada de dades")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the date as dd/MM/yyyy text, clamped to the fiscal year read from
    ''' DSGenAuto.Exercicis row 0. A date after the start and before the end is kept; any date on or
    ''' before the start returns the start, and any date on or after the end returns the end.
    ''' </summary>
    Public Function comprovaDataExer(ByVal data As Date) As String
        Dim datainici As Date
        Dim datafinal As Date

        omplirDsExercici()

        datainici = Date.Parse(DSGenAuto.Exercicis.Rows(0)("DataInici"))
        datafinal = Date.Parse(DSGenAuto.Exercicis.Rows(0)("DataFinal"))

        If datainici < data Then
            If data < datafinal Then
                Return data.Day.ToString("00") & "/" & data.Month.ToString("00") & "/" & data.Year
            Else
                Return datafinal.Day.ToString("00") & "/" & datafinal.Month.ToString("00") & "/" & datafinal.Year
            End If
        Else
            Return datainici.Day.ToString("00") & "/" & datainici.Month.ToString("00") & "/" & datainici.Year
        End If
    End Function


    ''' <summary>
    ''' Commits pending edits on every Venciment row and then pushes the changes through DTX. Update
    ''' is tried up to 31 times (0 To 30) and the loop stops at the first attempt that does not
    ''' throw.
    ''' </summary>
    Public Sub GuardarXec()
        Dim con As Integer = 0
        Dim resposta As Boolean
        Dim intents As Integer = 0

        For con = 0 To DgVisor.Rows.Count - 1
            ' Rows are indexed by grid position, so this expects the grid to show the table's rows
            ' one for one.
            DsTaulesGral.Venciment.Rows(con).EndEdit()
        Next

        resposta = False
        For intents = 0 To 30
            Try
                resposta = False
                DTX.Update(DsTaulesGral, "Venciment")
            Catch ex As Exception
                resposta = True
            End Try

            If resposta = False Then
                Exit For
            End If
        Next
        ' AcceptChanges runs only when Update succeeded. Otherwise the user is told.
        If resposta Then
            MsgBox("No s'ha pogut desar l'estat de les transferències")
        Else
            DsTaulesGral.AcceptChanges()
        End If

    End Sub


    ''' <summary>
    ''' Loads the chart of accounts, currencies and banks for the current company into DsGral; the
    ''' lookups, NomBanc resolution and bank search all read these tables.
    ''' </summary>
    Public Sub omplirDs()
        'Comptes
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From placompte Where NomExercici='" & GlobalVars.GVNomExercici & "' and IdEmpresa=" & GlobalVars.GVIdEmpresa, con.myCon)
        dt.Fill(DsGral, "PlaCompte")


        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From moneda Where NomExercici='" & GlobalVars.GVNomExercici & "' and IdEmpresa=" & GlobalVars.GVIdEmpresa, con.myCon)
        dt.Fill(DsGral, "Divises")

        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From bancs Where IdEmpresa=" & GlobalVars.GVIdEmpresa, con.myCon)
        dt.Fill(DsGral, "Bancs")
    End Sub

    ''' <summary>
    ''' Clears and reloads DSGenAuto.Bancs with only the chosen bank, so marcarXec can read it as
    ''' row 0.
    ''' </summary>
    Public Sub omplirDsBanc(ByVal codiBanc As Integer)
        DSGenAuto.Bancs.Clear()
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From bancs Where IdEmpresa=" & GlobalVars.GVIdEmpresa & " And CodiBanc=" & codiBanc, con.myCon)
        dt.Fill(DSGenAuto, "Bancs")
    End Sub

    Public Sub omplirDsExercici()
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From exercicis Where IdEmpresa=" & GlobalVars.GVIdEmpresa & " And NomExercici='" & GlobalVars.GVNomExercici & "'", con.myCon)
        dt.Fill(DSGenAuto, "Exercicis")
    End Sub

    ''' <summary>
    ''' The next operation number is the highest in major for this company and fiscal year plus 1;
    ''' an empty table gives 1 through ifnull.
    ''' </summary>
    Public Function getOperSeguent() As Integer
        DSGenAuto.Aux.Clear()

        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select ifnull(max(operacio),0) as Valor From major Where IdEmpresa=" & GlobalVars.GVIdEmpresa & " And NomExercici='" & GlobalVars.GVNomExercici & "'", con.myCon)
        dt.Fill(DSGenAuto, "Aux")

        Return DSGenAuto.Aux.Rows(0)("Valor") + 1
    End Function

    ''' <summary>
    ''' Loads the query's rows, sorted by the converted date, into DsTaulesGral.Venciment, and keeps
    ''' the adapter and command builder for GuardarXec. It returns True only when rows came back; an
    ''' empty result or an SQL error shows a message and returns False.
    ''' </summary>
    Public Function omplirXecs(ByVal conSql As String) As Boolean
        Dim i As Integer

        DsTaulesGral.Venciment.Clear()

        Try
            'Carregar el dataset Xecs
            DTX = New MySql.Data.MySqlClient.MySqlDataAdapter(conSql & " order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", con.myCon)
            CBX = New MySql.Data.MySqlClient.MySqlCommandBuilder(DTX)
            ' With OverwriteChanges the generated UPDATE matches rows on the primary key alone,
            ' and SetAllValues False makes it write only the columns that changed.
            CBX.ConflictOption = ConflictOption.OverwriteChanges
            CBX.SetAllValues = False

            If DTX.Fill(DsTaulesGral, "Venciment") > 0 Then
                ' Adds the display-only columns once rows exist; on later loads the columns
                ' already exist and Columns.Add throws, which modCampXecEmes catches.
                modCampXecEmes()


                Try
                    i = 0
                    While i <= DsTaulesGral.Venciment.Rows.Count - 1
                        Try
                            ' NomBanc comes from the highest Banc value among the chart rows for
                            ' this account, looked up in DsGral.Bancs. Any row whose lookup fails
                            ' keeps an empty bank name.
                            DsTaulesGral.Venciment.Rows(i)("NomBanc") = DsGral.Bancs.Select("CodiBanc=" & DsGral.PlaCompte.Compute("Max(Banc)", "compte='" & DsTaulesGral.Venciment.Rows(i)("Compte") & "'"))(0)("NomBanc")
                        Catch ex As Exception

                        End Try
                        i = i + 1
                    End While
                Catch ex As Exception

                End Try

                omplirXecs = True
            Else
                MsgBox("No hi ha cap transferència a mostrar")
                omplirXecs = False
            End If
        Catch ex As Exception
            MsgBox("Error Sql: " & ex.Message)
            omplirXecs = False

        End Try
    End Function


    ''' <summary>
    ''' Adds a computed XecEme column showing 'Si' when Xec=1 and 'No' otherwise, binds it to the
    ''' grid column, and adds an empty NomBanc column. If XecEme already exists the method ends
    ''' early, since NomBanc was added on that same earlier call.
    ''' </summary>
    Private Sub modCampXecEmes()
        Dim i As Integer = 0

        Try
            DsTaulesGral.Venciment.Columns.Add("XecEme")
            DsTaulesGral.Venciment.Columns("XecEme").Expression = "IIF(Xec=1,'Si','No')"
            DgVisor.Columns("XecEme").DataPropertyName = "XecEme"
        Catch ex As Exception
            Exit Sub
        End Try

        Try
            DsTaulesGral.Venciment.Columns.Add("NomBanc")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BTBIBMGenerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim codiBanc As Integer = 0

        If Not MirarSiMarcats() Then
            MsgBox("No hi ha cap transferència marcada")
        Else
            textG = Me.TXTTextGeneracio.Text

            If Me.CBAgruparGeneracio.Checked Then
                GrupG = True
            End If

            generar = True
            consulta = retornaConsulta()
            consulta = consulta & consultaCampsSel()

            Try
                If DsGral.Bancs.Select("NomBanc='TELDAREN'", "").Length > 0 Then
                    codiBanc = DsGral.Bancs.Select("NomBanc='TELDAREN'", "")(0)("CodiBanc")
                End If
            Catch ex As Exception
                MsgBox("No es pot trobar el banc TELDAREN a la taula de bancs" & vbNewLine & "S'ha de crear amb el nom: TELDAREN")
                Exit Sub
            End Try

            If Me.CBAgruparGeneracio.Checked Then
                SelBancs = New ImpFormatBancs(con, Me.cbxPaisTransfer.SelectedIndex, 100, consulta + " Group by Compte order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", importsToString, Me.DataXec.Value, True, GrupG, textG, 1, 0, 0)

                If SelBancs.GenerarFitx(consulta + " Group by compte order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", codiBanc, Me.DataXec.Value, 2) Then
                    Try
                        SelBancs.Dispose()
                    Catch ex As Exception
                    End Try
                Else
                    MsgBox("Error al generar fitxer: " + "TELDAREN" + DataXec.Value.ToString.Replace("/", ""))
                    Exit Sub
                End If
            Else
                SelBancs = New ImpFormatBancs(con, Me.cbxPaisTransfer.SelectedIndex, 100, consulta + " Group by Compte order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", importsToString, Me.DataXec.Value, True, GrupG, textG, 1, 0, 0)

                If SelBancs.GenerarFitx(consulta + " order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", codiBanc, Me.DataXec.Value, 2) Then
                    Try
                        SelBancs.Dispose()
                    Catch ex As Exception
                    End Try
                Else
                    MsgBox("Error al generar fitxer: " + "TELDAREN" + DataXec.Value.ToString.Replace("/", ""))
                    Exit Sub
                End If
            End If

            marcarXec()

            GrupG = False
            textG = ""

            generar = False

            Me.CBAgruparGeneracio.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Bank-file path. It builds the ticked query with generar on, opens ImpFormatBancs with
    ''' typeExp 2, loads the bank chosen there, and stores an account-ordered query in
    ''' consultaGenAuto for entry generation. marcarXec runs only when the dialog reports okProces.
    ''' Afterwards the generation state is reset and grouping is unticked.
    ''' </summary>
    Private Sub btnSEPA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSEPA.Click
        If Not MirarSiMarcats() Then
            MsgBox("No hi ha cap transferència marcada")
        Else
            textG = Me.TXTTextGeneracio.Text

            If Me.CBAgruparGeneracio.Checked Then
                GrupG = True

            End If

            generar = True
            consulta = retornaConsulta()
            consulta = consulta & consultaCampsSel()

            Try
                If Me.CBAgruparGeneracio.Checked Then
                    SelBancs = New ImpFormatBancs(con, Me.cbxPaisTransfer.SelectedIndex, 1, consulta + " Group by Compte Order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", importsToString, Me.DataXec.Value, True, GrupG, textG, 1, 0, 0)
                    SelBancs.typeExp = 2
                    SelBancs.ShowDialog()
                    omplirDsBanc(SelBancs.codiBanc)
                    ' Grouped generation gives one summed row per account; the ungrouped form
                    ' keeps one row per item. Both are ordered by Compte for marcarXec's run
                    ' detection.
                    consultaGenAuto = consulta + " GROUP BY Compte ORDER BY Compte"
                Else
                    textG = ""

                    SelBancs = New ImpFormatBancs(con, Me.cbxPaisTransfer.SelectedIndex, 1, consulta + " Order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", importsToString, Me.DataXec.Value, True, GrupG, textG, 1, 0, 0)
                    SelBancs.typeExp = 2
                    SelBancs.ShowDialog()
                    omplirDsBanc(SelBancs.codiBanc)

                    consultaGenAuto = consulta + " ORDER BY Compte"
                End If

            Catch ex As Exception
                MsgBox("Error: " & ex.Message)
                ' On an error SelBancs is set to Nothing, so the check below skips marcarXec.
                SelBancs = Nothing
            End Try

            If SelBancs IsNot Nothing AndAlso SelBancs.okProces Then
                marcarXec()
            End If
            consultaGenAuto = ""

            GrupG = False
            textG = ""

            generar = False

            Me.CBAgruparGeneracio.Checked = False

        End If
    End Sub

    ''' <summary>
    ''' Returns True as soon as any grid row's ImprimirXec equals 1. Rows whose comparison throws,
    ''' such as DBNull cells, are skipped.
    ''' </summary>
    Private Function MirarSiMarcats() As Boolean
        Dim con As Integer = 0
        MirarSiMarcats = False

        For con = 0 To DgVisor.Rows.Count - 1
            Try
                If DgVisor.Rows(con).Cells("ImprimirXec").Value = 1 Then
                    MirarSiMarcats = True
                    Exit For
                End If
            Catch ex As Exception

            End Try

        Next

    End Function

    ''' <summary>
    ''' Opens the account lookup in one of three modes. With an account typed, it searches that
    ''' prefix; with only a description, it searches Designacio containing that text; otherwise it
    ''' lists the whole chart. After the dialog, the account left in AjudesPetites.Valors.getCompte
    ''' fills both boxes, but only if it exists in DsGral.PlaCompte.
    ''' </summary>
    Private Sub ajudacompte()
        Dim AjudaC As AjudesPetites.AjudaCompte

        If Not String.IsNullOrEmpty(TxtCompte.Text.Replace(" ", "")) Then
            AjudaC = New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GlobalVars.GVNomExercici & "' and idEmpresa=" & GlobalVars.GVIdEmpresa & " And cast(Compte as char) like'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(TxtCompte.Text.Replace(" ", "")) & "%'", TxtCompte.Text.Replace(" ", ""))
            AjudaC.ShowDialog()
            If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                TxtCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If

        ElseIf Not String.IsNullOrEmpty(TxtDescCompte.Text) Then
            AjudaC = New AjudesPetites.AjudaCompte(con)
            AjudaC.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GVNomExercici & "' and Designacio LIKE'%" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(TxtDescCompte.Text) & "%' and idEmpresa=" & GlobalVars.GVIdEmpresa)
            AjudaC.ShowDialog()
            If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                TxtCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio

            End If
        Else
            AjudaC = New AjudesPetites.AjudaCompte(con)
            AjudaC.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GVNomExercici & "' and idEmpresa=" & GlobalVars.GVIdEmpresa)
            AjudaC.ShowDialog()
            If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                TxtCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toolbar equivalent of F5.
    ''' </summary>
    Private Sub TBTCalculadora_Click(sender As System.Object, e As System.EventArgs) Handles TBTCalculadora.Click
        obrirCalc()
    End Sub
End Class
