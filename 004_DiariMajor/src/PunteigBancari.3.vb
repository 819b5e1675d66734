Imports ClassesBd
Imports GlobalVars
Imports MySql.Data.MySqlClient

''' <summary>
''' Bank matching: the lines of the bank statement (imported from an ABA file or from Excel, or typed)
''' are compared with the entries of the bank's account in the ledger. The differences are listed
''' on their own; the bank lines missing from the ledger can be posted against a bridge account
''' (Integració automàtica).
''' </summary>
Partial Public Class PunteigBancari

    ''' <summary>
    ''' Must be called before the form is shown, because the Shown handler and nearly every query
    ''' use con and Rutines. Without it the first access to Rutines fails.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As UtilitatsBD)
        con = connectar
        Rutines = New RutinesUtilitaris(connectar)
    End Sub

    ''' <summary>
    ''' Checks that an exercise exists before loading anything, then fills the currencies, the chart
    ''' of accounts and the banks of the current company and exercise into DsGral. Later account
    ''' validation and combos read only these in-memory tables.
    ''' </summary>
    Private Sub PunteigBancari_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If Rutines.HiHaExercici = False Then
            MsgBox("En la empresa actual no hi ha exercicis configurats")
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor

        DsGral.Divises.Clear()
        dt = New MySqlDataAdapter("Select * From moneda Where NomExercici=@NomExercici and idEmpresa=@IdEmpresa", con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        dt.Fill(DsGral, "Divises")
        ' With several currencies the combo starts on currency 1, and a failure to select it is
        ' swallowed. Otherwise the combo is hidden, which makes monedaSel fall back to "1".
        If Rutines.GetIsMultiMoneda() Then
            Try
                CBDivises.SelectedValue = 1L
            Catch ex As Exception
            End Try
        Else
            CBDivises.Visible = False
            Label2.Visible = False
        End If

        DsGral.PlaCompte.Clear()
        dt = New MySqlDataAdapter("Select * From placompte Where NomExercici=@NomExercici and IdEmpresa=@IdEmpresa", con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        dt.Fill(DsGral, "PlaCompte")

        DsGral.Bancs.Clear()
        dt = New MySqlDataAdapter("Select * From bancs Where IdEmpresa=@IdEmpresa Order By NomBanc", con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        dt.Fill(DsGral, "Bancs")

        ' Runs after the loads so the date range can be reset to the exercise bounds and the
        ' statement grid starts empty.
        netejaTot()
        Me.Text = Me.Text & " - " & con.getNomEmpresa
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub PunteigBancari_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            obrirCalc()
        ElseIf e.Control = True And e.KeyCode = Keys.N Then
            netejaTot()
        End If
    End Sub

    Private Sub PunteigBancari_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing is wrapped because the calculator may never have been opened or may already
            ' be disposed.
            Calculadora.Close()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form to a new matching: it empties the statement and the differences, sets the
    ''' range to the whole exercise and shows the statement grid. The listing buttons stay disabled
    ''' until the next comparison, and the totals boxes return to zero.
    ''' </summary>
    Private Sub netejaTot()
        DsGral.PunteigBancXml.Clear()
        DsGral.ResumPunteigBanc.Clear()
        DataMin.Value = Rutines.donamDataMinExer()
        DataMax.Value = Rutines.donamDataMaxExer()
        mostrarResum(False)
        BtVisualitzar.Enabled = False
        BtImprimir.Enabled = False
        BtExportar.Enabled = False
        recalcularTotals()
    End Sub

    ''' <summary>
    ''' By bank, the account is the bank's ledger account (the combo's binding); by account, it is
    ''' typed or chosen with the help.
    ''' </summary>
    Private Sub opBanc_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opBanc.CheckedChanged
        Dim perBanc As Boolean = opBanc.Checked
        cbBancs.Enabled = perBanc
        btBancs.Enabled = perBanc
        TxtCompte.Enabled = Not perBanc
        TxtDescCompte.Enabled = Not perBanc
        BtAjuda.Enabled = Not perBanc
        If perBanc Then
            ' Bindings are added only when none exist, since binding the same Text property twice
            ' would throw. The code then follows the bank currently selected in
            ' BancsBindingSource.
            If TxtCompte.DataBindings.Count = 0 Then
                TxtCompte.DataBindings.Add(New Binding("Text", BancsBindingSource, "ComptePlaCompte", True))
                TxtDescCompte.DataBindings.Add(New Binding("Text", BancsBindingSource, "NomBanc", True))
            End If
        Else
            ' Leaving bank mode must drop the bindings first; otherwise clearing the text would
            ' write back into the current bank row.
            TxtCompte.DataBindings.Clear()
            TxtDescCompte.DataBindings.Clear()
            TxtCompte.Text = ""
            TxtDescCompte.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The account code is the text with every space removed, so "572 00 1" is used as "572001" for
    ''' lookups, imports and queries.
    ''' </summary>
    Private Function compteSel() As String
        Return TxtCompte.Text.Replace(" ", "")
    End Function

    ''' <summary>
    ''' Validation applies only in account mode, because in bank mode the code comes from the bank
    ''' row. An unknown code clears both boxes rather than leaving a stale description.
    ''' </summary>
    Private Sub TxtCompte_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtCompte.LostFocus
        If opCompte.Checked And compteSel() <> "" Then
            If DsGral.PlaCompte.FindByCompte(compteSel()) Is Nothing Then
                MsgBox("Compte inexistent")
                TxtCompte.Text = ""
                TxtDescCompte.Text = ""
            Else
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(compteSel()).Designacio
            End If
        End If
    End Sub

    ''' <summary>
    ''' Space is swallowed in both the code and the description boxes and opens the account help
    ''' instead, so a space never reaches the text.
    ''' </summary>
    Private Sub TxtCompte_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtCompte.KeyPress, TxtDescCompte.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ""
            ajudaCompte()
        End If
    End Sub

    Private Sub BtAjuda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtAjuda.Click
        ajudaCompte()
    End Sub

    ''' <summary>
    ''' The boxes are overwritten only when the help returns an account that exists in the loaded
    ''' plan. A cancelled help leaves them untouched.
    ''' </summary>
    Private Sub ajudaCompte()
        Dim triat As String = triarCompte(compteSel(), TxtDescCompte.Text)
        If triat <> "" Then
            TxtCompte.Text = triat
            TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(triat).Designacio
        End If
    End Sub

    ''' <summary>
    ''' The account chosen in the help, or "" when none of the plan was chosen.
    ''' </summary>
    Private Function triarCompte(ByVal codi As String, ByVal desc As String) As String
        ' The help dialog reports its choice through the shared AjudesPetites.Valors state rather
        ' than a return value. The choice is accepted only if it exists in DsGral.PlaCompte.
        Dim AjudaComptes As New AjudesPetites.AjudaCompte(con)
        AjudaComptes.OmplirDsPlCompte(codi, desc)
        AjudaComptes.ShowDialog()
        Dim triat As String = ""
        If DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
            triat = AjudesPetites.Valors.getCompte.ToString
        End If
        ' The shared selection is reset after reading so the next help call, including the bridge
        ' account help, does not see this choice.
        AjudesPetites.Valors.natejarVars()
        Return triat
    End Function

    Private Sub CBDivises_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles CBDivises.KeyPress
        ' Printable keys are discarded so a currency can only be picked from the list; control
        ' keys still pass through.
        If Not Char.IsControl(e.KeyChar) Then
            e.KeyChar = ""
        End If
    End Sub

    Private Sub DataMax_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles DataMax.LostFocus
        ' Clamps the end date to the exercise end and never before the start date. For example, an
        ' end typed earlier than DataMin is raised to DataMin.
        If DataMax.Value > Rutines.donamDataMaxExer Then
            DataMax.Value = Rutines.donamDataMaxExer
        End If
        If DataMax.Value < DataMin.Value Then
            DataMax.Value = DataMin.Value
        End If
    End Sub

    Private Function monedaSel() As String
        ' Returns the selected currency id as text, or "1" when the combo is hidden (single
        ' currency) or nothing is selected.
        If CBDivises.Visible AndAlso CBDivises.SelectedValue IsNot Nothing Then
            Return CBDivises.SelectedValue.ToString
        End If
        Return "1"
    End Function

#Region "Extracte del banc"
    ''' <summary>
    ''' ABA statement files follow the AEB 43 record layout: a "22" record per movement (operation
    ''' date YYMMDD at 11, 1 = charge or 2 = payment in at 28, amount in cents at 29-42, reference
    ''' at 65-80) and "23" records with its concept.
    ''' </summary>
    Private Sub btnExtracteABA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExtracteABA.Click
        ' The final *.* pattern lets files with any extension be chosen.
        ObrirFitxer.Filter = "Extracte ABA|*.aba;*.q43;*.txt;*.*"
        If ObrirFitxer.ShowDialog() = DialogResult.OK Then
            importarABA(ObrirFitxer.FileName)
        End If
    End Sub

    Private Sub importarABA(ByVal fitxer As String)
        ' With the new-file option the statement is replaced; otherwise the file's lines are
        ' appended to those already loaded.
        If RBNouFitxer.Checked Then DsGral.PunteigBancXml.Clear()
        Dim darrera As DsDades.PunteigBancXmlRow = Nothing
        ' Read with the system ANSI code page, which these bank files are expected to use.
        For Each linia As String In IO.File.ReadAllLines(fitxer, System.Text.Encoding.Default)
            ' Requires at least 42 characters because the amount field ends at index 41. Shorter
            ' "22" records are ignored.
            If linia.StartsWith("22") And linia.Length >= 42 Then
                ' The operation date is taken from characters 10 to 15 as YYMMDD, and the year is
                ' always placed in the 2000s.
                Dim data As Date = New Date(2000 + CInt(linia.Substring(10, 2)), CInt(linia.Substring(12, 2)), CInt(linia.Substring(14, 2)))
                ' The amount is in cents with no decimal point, so "00000000012345" becomes
                ' 123.45.
                Dim import As Double = CDbl(linia.Substring(28, 14)) / 100
                ' The reference is read only when the record goes past index 64; otherwise it is
                ' left empty.
                Dim referencia As String = If(linia.Length > 64, linia.Substring(64).Trim, "")
                ' A payment in (2) is a debit of the bank's account, a charge (1) a credit.
                If linia.Substring(27, 1) = "2" Then
                    ' The returned row is kept so a following concept record can overwrite its
                    ' Concepte.
                    darrera = afegirLinia(data, referencia, import, 0)
                Else
                    darrera = afegirLinia(data, referencia, 0, import)
                End If
            ElseIf linia.StartsWith("2301") And darrera IsNot Nothing Then
                ' The first concept record names the movement better than its reference.
                darrera.Concepte = linia.Substring(4).Trim
            End If
        Next
        ' Rebuilds the running balance and the totals boxes once, after all lines are added.
        recalcularTotals()
    End Sub

    Private Sub bImportarExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bImportarExcel.Click
        ObrirFitxer.Filter = "Excel|*.xls;*.xlsx"
        If ObrirFitxer.ShowDialog() = DialogResult.OK Then
            importarExcel(ObrirFitxer.FileName)
        End If
    End Sub

    ''' <summary>
    ''' The first sheet holds Data, Concepte, Import (positive comes in) or Data, Concepte, Dèbit,
    ''' Crèdit; rows whose first cell is not a date (the titles) are skipped.
    ''' </summary>
    Private Sub importarExcel(ByVal fitxer As String)
        ' Excel is driven late-bound through COM, which Option Strict Off allows, so Excel must be
        ' installed on the machine.
        Dim appXLS = CreateObject("Excel.Application")
        Dim llibre = appXLS.Workbooks.Open(fitxer)
        Try
            Dim full = appXLS.Worksheets(1)
            If RBNouFitxer.Checked Then DsGral.PunteigBancXml.Clear()
            Dim fila As Integer = 1
            Dim buides As Integer = 0
            ' Scanning stops after five consecutive rows with an empty first cell. Non-date rows
            ' are skipped but do not reset the count.
            While buides < 5
                Dim data As Object = full.Cells(fila, 1).Value
                If data Is Nothing OrElse data.ToString.Trim = "" Then
                    buides += 1
                ElseIf TypeOf data Is Date Or IsDate(data) Then
                    buides = 0
                    Dim concepte As Object = full.Cells(fila, 2).Value
                    ' The cell value is converted with the invariant culture so the decimal
                    ' separator is ".", which is what Val parses regardless of locale; 1234.5
                    ' stays 1234.5.
                    Dim import As Double = Val(Convert.ToString(full.Cells(fila, 3).Value, Globalization.CultureInfo.InvariantCulture))
                    Dim credit As Object = full.Cells(fila, 4).Value
                    ' A filled fourth column means separate debit and credit columns. Otherwise
                    ' the sign of column 3 decides: -80 becomes a credit of 80, and 80 becomes a
                    ' debit of 80.
                    If credit IsNot Nothing AndAlso credit.ToString.Trim <> "" Then
                        afegirLinia(CDate(data), Convert.ToString(concepte), import, Val(Convert.ToString(credit, Globalization.CultureInfo.InvariantCulture)))
                    ElseIf import >= 0 Then
                        afegirLinia(CDate(data), Convert.ToString(concepte), import, 0)
                    Else
                        afegirLinia(CDate(data), Convert.ToString(concepte), 0, -import)
                    End If
                End If
                fila += 1
            End While
        Finally
            ' The workbook is closed without saving and Excel is quit even when reading fails, so
            ' no Excel process is left behind.
            llibre.Close(False)
            appXLS.Quit()
        End Try
        recalcularTotals()
    End Sub

    ''' <summary>
    ''' Stamps each statement line with the account, description, currency and date range current at
    ''' import time. The row is returned so the ABA import can set its concept later.
    ''' </summary>
    Private Function afegirLinia(ByVal data As Date, ByVal concepte As String, ByVal debit As Double, ByVal credit As Double) As DsDades.PunteigBancXmlRow
        Dim fila As DsDades.PunteigBancXmlRow = DsGral.PunteigBancXml.NewPunteigBancXmlRow()
        fila.Compte = compteSel()
        fila.DescCompte = TxtDescCompte.Text
        fila.Moneda = monedaSel()
        ' Numbered from the table's current row count, so numbering restarts at 1 after a clear.
        fila.Linia = DsGral.PunteigBancXml.Rows.Count + 1
        fila.Data = data.Date
        fila.Concepte = concepte
        fila.IdEmpresa = GV.GVIdEmpresa
        ' Amounts are rounded to two decimals here so the exact equality in comparar works.
        fila.Debit = Math.Round(debit, 2)
        fila.Credit = Math.Round(credit, 2)
        ' Total is a placeholder; recalcularTotals fills the running balance.
        fila.Total = 0
        fila.Verificat = False
        fila.DataIni = DataMin.Value.Date
        fila.DataFi = DataMax.Value.Date
        DsGral.PunteigBancXml.AddPunteigBancXmlRow(fila)
        Return fila
    End Function

    Private Sub DGVEditable_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGVEditable.CellEndEdit
        ' Keeps the running balance and totals in step with manual edits to the statement grid.
        recalcularTotals()
    End Sub

    ''' <summary>
    ''' Cúmul is the running balance of the statement; the boxes below hold its totals.
    ''' </summary>
    Private Sub recalcularTotals()
        Dim debit As Double = 0, credit As Double = 0
        For Each fila As DsDades.PunteigBancXmlRow In DsGral.PunteigBancXml.Rows
            ' Deleted rows are skipped because reading their fields would throw.
            If fila.RowState = DataRowState.Deleted Then Continue For
            ' Rows typed in the grid may leave Debit or Credit null, and these count as zero. Each
            ' sum is rounded at every step to avoid floating drift.
            debit = Math.Round(debit + If(IsDBNull(fila("Debit")), 0, fila.Debit), 2)
            credit = Math.Round(credit + If(IsDBNull(fila("Credit")), 0, fila.Credit), 2)
            ' Running balance example: lines debit 100, credit 30, credit 50 give Totals of 100,
            ' 70 and 20, and the boxes show 100.00, 80.00 and 20.00.
            fila.Total = Math.Round(debit - credit, 2)
        Next
        txtDebit.Text = debit.ToString("N2")
        txtCredit.Text = credit.ToString("N2")
        txtTotal.Text = (debit - credit).ToString("N2")
    End Sub
#End Region

#Region "Comparar"
    Private Sub BtComprovar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtComprovar.Click, TBTComparar.Click
        comparar()
    End Sub

    ''' <summary>
    ''' Each statement line in the date range is paired with an entry of the account with the same
    ''' debit and credit, the nearest in date first; the pair is verified. The lines and entries
    ''' left unpaired are the differences (Origen "Banc" or "Comptabilitat").
    ''' </summary>
    Private Sub comparar()
        ' The compared account is kept so bIntAuto posts to this account even if the box is
        ' changed afterwards.
        compteOriginal = compteSel()
        If compteOriginal = "" Then
            MsgBox("Cal triar el compte o el banc")
            Exit Sub
        End If
        ' Commits any cell still being edited so its amount takes part in the comparison.
        DGVEditable.EndEdit()
        recalcularTotals()

        DsTemp.MajorConcil.Clear()
        ' Dates in major are dd/mm/yyyy text, so STR_TO_DATE turns them into the Dia column used
        ' both to filter the range and to measure date distance. Draft operations are excluded.
        dt = New MySqlDataAdapter("SELECT *, STR_TO_DATE(Dates,'%d/%m/%Y') Dia FROM major WHERE IdEmpresa=@IdEmpresa AND NomExercici=@NomExercici" &
                                  " AND Compte=@Compte AND Moneda=@Moneda AND EstatOperacio<>'Esborrany'" &
                                  " AND STR_TO_DATE(Dates,'%d/%m/%Y') BETWEEN @DataMin AND @DataMax ORDER BY Dia, Operacio, Apunt", con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        dt.SelectCommand.Parameters.AddWithValue("@Compte", compteOriginal)
        dt.SelectCommand.Parameters.AddWithValue("@Moneda", monedaSel())
        dt.SelectCommand.Parameters.AddWithValue("@DataMin", DataMin.Value.Date)
        dt.SelectCommand.Parameters.AddWithValue("@DataMax", DataMax.Value.Date)
        dt.Fill(DsTemp, "MajorConcil")

        ' Working copy of the ledger entries: each matched entry is removed, so one entry can pair
        ' with at most one statement line.
        Dim apunts As List(Of DataRow) = DsTemp.MajorConcil.Rows.Cast(Of DataRow).ToList()
        DsGral.ResumPunteigBanc.Clear()
        For Each fila As DsDades.PunteigBancXmlRow In DsGral.PunteigBancXml.Rows
            ' Lines outside the range are neither matched nor listed, and their Verificat flag
            ' keeps its previous value.
            If fila.Data < DataMin.Value.Date Or fila.Data > DataMax.Value.Date Then Continue For
            Dim parella As DataRow = Nothing
            For Each apunt As DataRow In apunts
                ' Pairing needs the exact rounded debit and credit. Among equal amounts the
                ' nearest Dia wins, and the strict < keeps the earlier entry in query order on a
                ' tie. Example: a 50 debit on day 10 with entries on days 8 and 11 picks day 11.
                If import(apunt("Debit")) = import(fila("Debit")) And import(apunt("Credit")) = import(fila("Credit")) Then
                    If parella Is Nothing OrElse Math.Abs(CDate(apunt("Dia")).Subtract(fila.Data).TotalDays) < Math.Abs(CDate(parella("Dia")).Subtract(fila.Data).TotalDays) Then
                        parella = apunt
                    End If
                End If
            Next
            fila.Verificat = parella IsNot Nothing
            If parella IsNot Nothing Then
                apunts.Remove(parella)
            Else
                ' An unmatched statement line becomes a "Banc" difference that keeps its statement
                ' line number.
                afegirDiferencia(fila.Linia, fila.Data, fila.Concepte, import(fila("Debit")), import(fila("Credit")), "Banc")
            End If
        Next
        For Each apunt As DataRow In apunts
            ' Entries left unpaired become "Comptabilitat" differences, with the operation number
            ' stored in the Linia field.
            afegirDiferencia(apunt("Operacio"), apunt("Dia"), apunt("Concepte").ToString, import(apunt("Debit")), import(apunt("Credit")), "Comptabilitat")
        Next

        mostrarResum(True)
        BtVisualitzar.Enabled = True
        BtImprimir.Enabled = True
        BtExportar.Enabled = True
        ' An empty difference list means every line in the range and every entry found a partner.
        If DsGral.ResumPunteigBanc.Rows.Count = 0 Then
            MsgBox("L'extracte del banc quadra amb la comptabilitat")
        End If
    End Sub

    Private Function import(ByVal valor As Object) As Double
        ' Null amounts count as zero and values are rounded to two decimals, so ledger and
        ' statement figures compare exactly.
        If IsDBNull(valor) Then Return 0
        Return Math.Round(CDbl(valor), 2)
    End Function

    ''' <summary>
    ''' A bank line gets the bank's bridge account for its side as the proposed counterpart.
    ''' </summary>
    Private Sub afegirDiferencia(ByVal linia As Long, ByVal data As Date, ByVal concepte As String, ByVal debit As Double, ByVal credit As Double, ByVal origen As String)
        Dim fila As DsDades.ResumPunteigBancRow = DsGral.ResumPunteigBanc.NewResumPunteigBancRow()
        ' Id follows the row count, so it restarts at 1 after each comparison clears the table.
        fila.Id = DsGral.ResumPunteigBanc.Rows.Count + 1
        fila.Sel = False
        fila.Linia = linia
        fila.Data = data
        fila.Concepte = concepte
        fila.Debit = debit
        fila.Credit = credit
        fila.Origen = origen
        fila("ComptePont") = DBNull.Value
        ' A bridge account is proposed only for bank lines in bank mode, and only if the bank
        ' table has the bridge columns. A line with a debit takes ComptePontDebit; otherwise it
        ' takes ComptePontCredit.
        If origen = "Banc" And opBanc.Checked And BancsBindingSource.Current IsNot Nothing Then
            Dim banc As DataRow = CType(BancsBindingSource.Current, DataRowView).Row
            If banc.Table.Columns.Contains("ComptePontDebit") Then
                fila("ComptePont") = If(debit <> 0, banc("ComptePontDebit"), banc("ComptePontCredit"))
            End If
        End If
        DsGral.ResumPunteigBanc.AddResumPunteigBancRow(fila)
    End Sub

    Private Sub mostrarResum(ByVal veure As Boolean)
        ' Switches between the editable statement grid and the differences grid, together with the
        ' buttons that act on the differences.
        VisorResum.Visible = veure
        DGVEditable.Visible = Not veure
        btnTornar.Visible = veure
        btSelTot.Visible = veure
        btSelCap.Visible = veure
        btSelInv.Visible = veure
        bIntAuto.Visible = veure
        chOpÚnica.Visible = veure
    End Sub

    Private Sub btnTornar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTornar.Click
        mostrarResum(False)
    End Sub

    Private Sub btSelTot_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btSelTot.Click, btSelCap.Click, btSelInv.Click
        ' Commits a checkbox still being edited so it is not overwritten afterwards.
        VisorResum.EndEdit()
        For Each fila As DsDades.ResumPunteigBancRow In DsGral.ResumPunteigBanc.Rows
            ' One handler serves all three buttons, told apart by sender. Inverting treats a null
            ' Sel as unchecked, so it becomes True.
            If sender Is btSelTot Then
                fila.Sel = True
            ElseIf sender Is btSelCap Then
                fila.Sel = False
            Else
                fila.Sel = Not (fila("Sel") IsNot DBNull.Value AndAlso fila.Sel)
            End If
        Next
    End Sub

    Private Sub VisorResum_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles VisorResum.CellContentClick
        ' Ignores header clicks (RowIndex -1) and reacts only to the help button column.
        If e.RowIndex >= 0 AndAlso VisorResum.Columns(e.ColumnIndex) Is Ajuda Then
            ajudaComptePont(e.RowIndex)
        End If
    End Sub

    Private Sub VisorResum_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles VisorResum.KeyDown
        If VisorResum.CurrentCell Is Nothing Then Exit Sub
        ' Space or F2 on the bridge account column opens the help, and Handled stops the grid's
        ' default handling of the key.
        If (e.KeyCode = Keys.Space Or e.KeyCode = Keys.F2) And VisorResum.CurrentCell.OwningColumn Is ComptePont Then
            e.Handled = True
            ajudaComptePont(VisorResum.CurrentCell.RowIndex)
        End If
    End Sub

    Private Sub ajudaComptePont(ByVal fila As Integer)
        ' The current cell value seeds the help search. The cell is replaced only if a valid
        ' account is chosen.
        compteEdit = Convert.ToString(VisorResum.Rows(fila).Cells("ComptePont").Value)
        Dim triat As String = triarCompte(compteEdit, "")
        If triat <> "" Then
            VisorResum.Rows(fila).Cells("ComptePont").Value = triat
        End If
    End Sub

    ''' <summary>
    ''' Posts each selected bank line missing from the ledger: the bank's account takes the line's
    ''' debit or credit and the bridge account the other side. All go in one operation when asked,
    ''' else one operation each.
    ''' </summary>
    Private Sub bIntAuto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bIntAuto.Click
        VisorResum.EndEdit()
        Dim linies As New List(Of DsDades.ResumPunteigBancRow)
        ' Every selected bank line is checked first; if any has no bridge account, nothing is
        ' posted.
        senseComptePont = False
        For Each fila As DsDades.ResumPunteigBancRow In DsGral.ResumPunteigBanc.Rows
            If fila("Sel") IsNot DBNull.Value AndAlso fila.Sel AndAlso Convert.ToString(fila("Origen")) = "Banc" Then
                If fila("ComptePont") Is DBNull.Value OrElse fila.ComptePont.Trim = "" Then senseComptePont = True
                linies.Add(fila)
            End If
        Next
        If linies.Count = 0 Then
            MsgBox("No hi ha cap línia del banc seleccionada")
            Exit Sub
        End If
        If senseComptePont Then
            MsgBox("Hi ha línies seleccionades sense compte pont")
            Exit Sub
        End If

        Dim operacio As Long
        ' The next operation number is taken once from the current maximum, 0 when the exercise
        ' has none.
        Using cmd As New MySqlCommand("Select IfNull(Max(Operacio),0) From major Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici", con.myCon)
            cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            cmd.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            operacio = CLng(cmd.ExecuteScalar())
        End Using
        Dim apunt As Integer = 0
        For Each fila As DsDades.ResumPunteigBancRow In linies
            ' With a single operation every line shares one operation and the entries are numbered
            ' on; otherwise each line opens its own. With maximum 120 and three lines, single
            ' gives operation 121 with entries 1 to 6; separate gives 121, 122 and 123 with
            ' entries 1 and 2 each.
            If Not chOpÚnica.Checked Or apunt = 0 Then
                operacio += 1
                apunt = 0
            End If
            apunt += 1
            inserirApunt(operacio, apunt, fila.Data, compteOriginal, fila.Concepte, fila.Debit, fila.Credit)
            apunt += 1
            ' The bridge account takes the opposite side, so each pair balances: a 40 debit on the
            ' bank becomes a 40 credit on the bridge account.
            inserirApunt(operacio, apunt, fila.Data, fila.ComptePont.Trim, fila.Concepte, fila.Credit, fila.Debit)
        Next
        ' Re-running the comparison pairs the new entries with their lines, so posted lines drop
        ' out of the differences.
        comparar()
    End Sub

    Private Sub inserirApunt(ByVal operacio As Long, ByVal apunt As Integer, ByVal data As Date, ByVal compte As String, ByVal concepte As String, ByVal debit As Double, ByVal credit As Double)
        ' The description comes from the loaded plan and stays empty if the account is not found
        ' there.
        Dim desc As String = ""
        If DsGral.PlaCompte.FindByCompte(compte) IsNot Nothing Then desc = DsGral.PlaCompte.FindByCompte(compte).Designacio
        Using cmd As New MySqlCommand("Insert Into major (Operacio, Apunt, Dates, Moneda, Canvi, Compte, Clau, Debit, EstatOperacio, Usuari, Credit, NomExercici, Concepte, DescCompte, Import, IdEmpresa)" &
                                      " Values (@Operacio, @Apunt, @Dates, @Moneda, 1, @Compte, @Clau, @Debit, 'Diari', @Usuari, @Credit, @NomExercici, @Concepte, @DescCompte, @Import, @IdEmpresa)", con.myCon)
            cmd.Parameters.AddWithValue("@Operacio", operacio)
            cmd.Parameters.AddWithValue("@Apunt", apunt)
            ' Stored as dd/MM/yyyy text, the same format that comparar parses with STR_TO_DATE.
            ' The 'Diari' state keeps the entry from being treated as a draft.
            cmd.Parameters.AddWithValue("@Dates", data.ToString("dd/MM/yyyy"))
            cmd.Parameters.AddWithValue("@Moneda", monedaSel())
            cmd.Parameters.AddWithValue("@Compte", compte)
            cmd.Parameters.AddWithValue("@Clau", Rutines.GetConcepteLliure())
            cmd.Parameters.AddWithValue("@Debit", debit)
            cmd.Parameters.AddWithValue("@Usuari", Rutines.GetNomUsr())
            cmd.Parameters.AddWithValue("@Credit", credit)
            cmd.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            cmd.Parameters.AddWithValue("@Concepte", concepte)
            cmd.Parameters.AddWithValue("@DescCompte", desc)
            ' Import is the absolute net amount: debit 0 and credit 45.10 give 45.10.
            cmd.Parameters.AddWithValue("@Import", Math.Abs(debit - credit))
            cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            cmd.ExecuteNonQuery()
        End Using
    End Sub
#End Region

#Region "Llistats"
    Private Sub BtVisualitzar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtVisualitzar.Click, TBTVisualitzar.Click
        llistar("v")
    End Sub

    Private Sub BtImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtImprimir.Click, TBTImprimir.Click
        llistar("i")
    End Sub

    Private Sub BtExportar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtExportar.Click, TBTExportar.Click
        llistar("e")
    End Sub

    Private Sub llistar(ByVal tipusVIE As String)
        ' Nothing is listed while both the statement and the differences are empty.
        If DsGral.PunteigBancXml.Rows.Count = 0 And DsGral.ResumPunteigBanc.Rows.Count = 0 Then Exit Sub
        ' The viewer reads the in-memory DsGral tables and receives the account and range as
        ' header text.
        Dim visor As New ImpVisorPunteigBanc(con, DsGral, compteSel() & "  " & TxtDescCompte.Text, DataMin.Value.ToShortDateString, DataMax.Value.ToShortDateString)
        Select Case tipusVIE
            Case "i"
                Try
                    ' Printing goes to the chosen printer on A4 with the dialog's copies,
                    ' collation and page range. Any report error is shown in a message instead of
                    ' propagating.
                    If PrintDialog.ShowDialog = DialogResult.OK Then
                        visor.ImpPunteigBanc1.PrintOptions.PrinterName = PrintDialog.PrinterSettings.PrinterName
                        visor.ImpPunteigBanc1.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                        visor.ImpPunteigBanc1.PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Auto
                        visor.ImpPunteigBanc1.PrintToPrinter(PrintDialog.PrinterSettings.Copies, PrintDialog.PrinterSettings.Collate, PrintDialog.PrinterSettings.FromPage, PrintDialog.PrinterSettings.ToPage)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            Case "e" : ExportarDadesCRV.exportaReport(visor.CRVisor)
            ' "v" and any other code show the preview.
            Case Else : visor.Show()
        End Select
    End Sub
#End Region

    Private Sub TBTNou_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTNou.Click
        netejaTot()
    End Sub

    Private Sub TBTCalculadora_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTCalculadora.Click
        obrirCalc()
    End Sub

    Private Sub obrirCalc()
        Try
            ' Hide then Show brings an existing calculator to the front. If it is missing or was
            ' closed, the call throws and a new one is created.
            Calculadora.Hide()
            Calculadora.Show()
        Catch
            Calculadora = New Calculadora(Me)
            Calculadora.Show()
        End Try
    End Sub

    Private Sub BtRefAjuda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtRefAjuda.Click
        ' Opens the reference help for this screen from its RTF document.
        Dim Ajuda As New AjudaRef.ReferenciaAplicacio("PunteigBancari.rtf")
        Ajuda.ShowDialog()
    End Sub

End Class
