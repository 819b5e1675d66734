' Builds the per-cost-centre spreadsheet query for the balance form and handles the option buttons
' that record the chosen balance settings. OmplirDadesExcel first calls getCentreCostos to load
' the company's cost centres into DsExportExcel. It then joins one extra copy of the ledger per
' distinct cost-centre prefix, adds one amount column per copy, and fills DsExportExcel.dades.
' Each option handler calls afegirFila before it writes its code into row 0 of DsGral.Balanc, and
' most also store the code in the matching Tipus2, Tipus3 or Tipus4 field. Other handlers reload a
' saved balance by name, format the cost-centre list, filter keystrokes and gate XML generation on
' the contracted modules.
Imports ControlsNetHermes ' classe que controla els Combo i les Textbox automátiques
Imports DataSetGeneral
Imports ClassesBd.GestioDadesBd
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports GlobalVars


Partial Public Class ExecucioBalanc
    Inherits System.Windows.Forms.Form

#Region "Funcions Omplir Objectes"

    Public Function OmplirDadesExcel() As Boolean
        Dim Exportq As String = ""
        Dim campimport As String = ""
        Dim leftjoin As String = ""
        Dim i As Integer = 0
        Dim CuentaMin As String = ""
        Dim CuentaMax As String = ""

        ' Pads and cuts both bounds to 8 characters, so a prefix covers every account that starts
        ' with it: "43" gives "43000000" as minimum and "43999999" as maximum. Input longer than 8
        ' characters is cut to its first 8.
        CuentaMin = Strings.Left(TxtCompteMin.Text + "00000000", 8)
        CuentaMax = Strings.Left(TxtCompteMax.Text + "99999999", 8)

        ' Holds the last prefix that was given a join. Rows arrive ordered by codi, so equal
        ' prefixes sit next to each other and only the first row of each run adds a join.
        Dim valorcomparacio As Object = ""
        Dim CCBD As Object = ""
        ' Number of leading characters of a cost-centre code that form one group; it is the length
        ' used for the Substring and LEFT() below.
        Dim nCentrecost As Object = NumericUpDownCC.Value.ToString
        Dim paramsCC As New List(Of Object)

        ' If no cost centre is loaded or the query fails, the function exits without assigning its
        ' result, so it returns False.
        If Not getCentreCostos() Then Exit Function


        For Each drCentrecost As DataRow In DsExportExcel.CentreCostos.Rows
            ' maxCC caps how many joins and columns are built; i counts only the prefixes actually
            ' added, and later rows are still visited but add nothing.
            If i < maxCC Then
                Try
                    Dim codiCC As String = drCentrecost.Item("codi")
                    codiCC = codiCC.ToString.PadLeft(5, "0")
                    ' Example with nCentrecost = 2 and codes "0101", "0102", "0201": the prefixes
                    ' are "01", "01", "02", giving m0 with @cc0 = "01" and m1 with @cc1 = "02". A
                    ' code shorter than nCentrecost makes Substring throw, and the Catch then
                    ' matches the whole code. With 0 the prefix is "", which equals the initial
                    ' value, so no join is added.
                    CCBD = drCentrecost.Item("codi").Substring(0, Convert.ToInt32(nCentrecost))
                    If valorcomparacio <> CCBD Then
                        ' Each alias m{i} matches the same entry as the outer row m (company,
                        ' exercise, operation, apunt) and keeps only cost centres whose first
                        ' nCentrecost characters equal @cc{i}.
                        leftjoin += " left join major m" & i & " on m" & i & ".idempresa = m.idempresa and m" & i & ".nomexercici = m.nomexercici and m" & i & ".operacio = m.operacio and m" & i & ".apunt = m.apunt and LEFT(m" & i & ".centrecost, " & Convert.ToInt32(nCentrecost) & ") = @cc" & i
                        paramsCC.Add(CCBD)
                        valorcomparacio = CCBD
                        If RdConsolidat.Checked Then
                            ' In consolidated mode the column is divided by the currency's Valor,
                            ' or by 1 when there is no currency row. Otherwise it stays in the
                            ' entry's own currency.
                            campimport += " , coalesce(sum(coalesce(m" & i & ".debit,0)-coalesce(m" & i & ".credit,0))/coalesce(mon.Valor,1),0) As Import" & i
                        Else
                            campimport += " , coalesce(sum(coalesce(m" & i & ".debit,0)-coalesce(m" & i & ".credit,0)),0) As Import" & i
                        End If
                        i += 1
                    End If
                Catch ex As Exception
                    CCBD = drCentrecost.Item("codi")
                    If valorcomparacio <> CCBD Then
                        ' Fallback for codes too short to cut: the join compares the full
                        ' centrecost with the parameter instead of its LEFT() prefix.
                        leftjoin += " left join major m" & i & " on m" & i & ".idempresa = m.idempresa and m" & i & ".nomexercici = m.nomexercici and m" & i & ".operacio = m.operacio and m" & i & ".apunt = m.apunt and m" & i & ".centrecost = @cc" & i
                        paramsCC.Add(CCBD)
                        valorcomparacio = CCBD
                        If RdConsolidat.Checked Then
                            campimport += " , coalesce(sum(coalesce(m" & i & ".debit,0)-coalesce(m" & i & ".credit,0))/coalesce(mon.Valor,1),0) As Import" & i
                        Else
                            campimport += " , coalesce(sum(coalesce(m" & i & ".debit,0)-coalesce(m" & i & ".credit,0)),0) As Import" & i
                        End If

                        ' i advances only when a join is added, so aliases, column names Import{i}
                        ' and parameter indexes stay aligned with paramsCC positions.
                        i += 1
                    End If
                End Try
            End If
        Next

        ' Consolidated output has one row per account. Otherwise nomMoneda is selected and grouped
        ' on, giving one row per account and currency.
        If RdConsolidat.Checked Then
            Exportq = "select m.compte, c.designacio, sum(coalesce(m.debit,0)-coalesce(m.credit,0))/coalesce(mon.Valor,1) As Import " & campimport
        Else
            Exportq = "select m.compte, c.designacio, mon.nomMoneda,  sum(coalesce(m.debit,0)-coalesce(m.credit,0)) As Import " & campimport
        End If
        ' Company id and the two dates are written into the text directly; the exercise, the
        ' account bounds and the cost-centre prefixes go as parameters. m.dates is stored as
        ' dd/mm/yyyy text and is converted before the range test.
        Exportq &= " from major m " & leftjoin & " left join moneda mon on mon.idempresa = m.idempresa and mon.nomexercici = m.nomexercici and mon.id = m.moneda " _
        & " left join placompte c on c.idempresa = m.idempresa and c.nomexercici = m.nomexercici and c.compte = m.compte " _
        & " where(m.idempresa = " & GV.GVIdEmpresa & " ) and m.nomexercici = @nomExercici " _
        & " and str_to_date(m.dates,'%d/%m/%Y') between '" & Format(DataMin.Value, "yyyy-MM-dd") & "' and '" & Format(DataMax.Value, "yyyy-MM-dd") & "' " _
        & " and m.compte between @cuentaMin and @cuentaMax"
        If RdConsolidat.Checked Then
            Exportq &= " group by m.compte order by m.compte "
        Else
            Exportq &= " group by m.compte, mon.nomMoneda order by mon.nomMoneda, m.compte "
        End If

        ' Cleared first because Fill appends to an existing table.
        DsExportExcel.dades.Clear()

        Try
            Dim aDaptadorVies As New MySqlDataAdapter(Exportq, con.myCon)
            aDaptadorVies.SelectCommand.Parameters.AddWithValue("@nomExercici", GV.GVNomExercici)
            aDaptadorVies.SelectCommand.Parameters.AddWithValue("@cuentaMin", CuentaMin)
            aDaptadorVies.SelectCommand.Parameters.AddWithValue("@cuentaMax", CuentaMax)
            ' Names @cc0 to @cc{n-1} line up with the aliases in leftjoin because both come from
            ' the same position in paramsCC.
            For nParam As Integer = 0 To paramsCC.Count - 1
                aDaptadorVies.SelectCommand.Parameters.AddWithValue("@cc" & nParam, paramsCC(nParam))
            Next
            ' True only when at least one row comes back. A MySqlException gives False; other
            ' exceptions propagate to the caller.
            OmplirDadesExcel = (aDaptadorVies.Fill(DsExportExcel, "dades") > 0)
        Catch myex As MySqlException
            Return False
        End Try

    End Function
#End Region

    ''' <summary>
    ''' Loads the current company's cost centres ordered by codi, the order that the prefix grouping
    ''' in OmplirDadesExcel relies on. Returns True only when at least one row is read, and False on
    ''' a MySqlException.
    ''' </summary>
    Private Function getCentreCostos()
        Dim sq As String = "select codi, designacio from centreCostos where idEmpresa = " & GV.GVIdEmpresa & " order by codi"
        DsExportExcel.CentreCostos.Clear()

        Try
            Dim aDaptadorVies As New MySqlDataAdapter(sq, con.myCon)
            Return (aDaptadorVies.Fill(DsExportExcel, "centreCostos") > 0)
        Catch myex As MySqlException
            Return False
        End Try
    End Function
    ''' <summary>
    ''' CheckedChanged fires both for the button that loses the check and for the one that gains it.
    ''' afegirFila runs on both, but only the newly checked button writes its code; in this group 3
    ''' is all, 2 saldos and 1 movements.
    ''' </summary>
    Private Sub RdTots_CheckedChanged(sender As Object, e As EventArgs)
        Log.Log.escriuLiniaLog("EXBAL", "RdTots_CheckedChanged")
        Call afegirFila()
        If RdTots.Checked = True Then DsGral.Balanc.Rows(0).Item("Tipus2") = 3 : Tipus2 = 3
    End Sub

    Private Sub RdSal_CheckedChanged(sender As Object, e As EventArgs)
        Log.Log.escriuLiniaLog("EXBAL", "RdSal_CheckedChanged")
        Call afegirFila()
        If RdSal.Checked = True Then DsGral.Balanc.Rows(0).Item("Tipus2") = 2 : Tipus2 = 2
    End Sub

    Private Sub RdMov_CheckedChanged(sender As Object, e As EventArgs)
        Log.Log.escriuLiniaLog("EXBAL", "RdMov_CheckedChanged")
        Call afegirFila()
        If RdMov.Checked = True Then DsGral.Balanc.Rows(0).Item("Tipus2") = 1 : Tipus2 = 1
    End Sub

    ''' <summary>
    ''' Tipus3 codes: 3 for both, 2 for consolidated, 1 for divisa. RdConsolidat.Checked also
    ''' selects the currency conversion in OmplirDadesExcel.
    ''' </summary>
    Private Sub RdAmbdos_CheckedChanged(sender As Object, e As EventArgs)
        Log.Log.escriuLiniaLog("EXBAL", "RdAmbdos_CheckedChanged")
        Call afegirFila()
        If RdAmbdos.Checked = True Then DsGral.Balanc.Rows(0).Item("Tipus3") = 3 : Tipus3 = 3
    End Sub

    Private Sub RdConsolidat_CheckedChanged(sender As Object, e As EventArgs)
        Log.Log.escriuLiniaLog("EXBAL", "RdConsolidat_CheckedChanged")
        Call afegirFila()
        If RdConsolidat.Checked = True Then DsGral.Balanc.Rows(0).Item("Tipus3") = 2 : Tipus3 = 2
    End Sub

    Private Sub RdDiv_CheckedChanged(sender As Object, e As EventArgs)
        Log.Log.escriuLiniaLog("EXBAL", "RdDiv_CheckedChanged")
        Call afegirFila()
        If RdDiv.Checked = True Then DsGral.Balanc.Rows(0).Item("Tipus3") = 1 : Tipus3 = 1
    End Sub

    ''' <summary>
    ''' Tipus4 report kinds. Each one resets cbSenseObertura to unchecked; only codes 2, 1 and 4
    ''' leave it enabled.
    ''' </summary>
    Private Sub RdCumSal_CheckedChanged(sender As Object, e As EventArgs)
        Log.Log.escriuLiniaLog("EXBAL", "RdCumSal_CheckedChanged")
        Call afegirFila()
        If RdCumSal.Checked = True Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 2
            Tipus4 = 2
            cbSenseObertura.Enabled = True
            cbSenseObertura.Checked = False
            BtGenerarXML.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Code 17 forces movements mode: checking RdMov runs its own handler, which sets Tipus2 to 1.
    ''' Saldos and all stay disabled until this button loses its check, which runs the Else branch.
    ''' </summary>
    Private Sub RdCumSalOb_CheckedChanged(sender As Object, e As EventArgs)
        Log.Log.escriuLiniaLog("EXBAL", "RdCumSalOb_CheckedChanged")
        Call afegirFila()
        If RdCumSalOb.Checked = True Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 17
            Tipus4 = 17
            cbSenseObertura.Enabled = False
            cbSenseObertura.Checked = False
            RdMov.Checked = True
            RdSal.Enabled = False
            RdTots.Enabled = False
            BtGenerarXML.Enabled = False
        Else
            RdSal.Enabled = True
            RdTots.Enabled = True
        End If
    End Sub
    Private Sub RdNomesSal_CheckedChanged(sender As Object, e As EventArgs)
        Log.Log.escriuLiniaLog("EXBAL", "RdNomesSal_CheckedChanged")
        ' afegirFila runs before row 0 is written, as in every handler here.
        Call afegirFila()     'nomesSal(1 = saldos, resultat)
        If RdNomesSal.Checked = True Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 1
            Tipus4 = 1
            cbSenseObertura.Enabled = True
            cbSenseObertura.Checked = False
            BtGenerarXML.Enabled = False
        End If
    End Sub
    Private Sub RBPressupost_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBPressupost.CheckedChanged
        Log.Log.escriuLiniaLog("EXBAL", "RBPressupost_CheckedChanged")
        Call afegirFila()  ''tipus4 = 3 = Pressupost
        If RBPressupost.Checked = True Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 3
            Tipus4 = 3
            cbSenseObertura.Enabled = False
            cbSenseObertura.Checked = False
            BtGenerarXML.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Unlike its siblings, code 5 leaves the XML button in whatever state it had.
    ''' </summary>
    Private Sub RBEspecial_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBEspecial.CheckedChanged
        Log.Log.escriuLiniaLog("EXBAL", "RBEspecial_CheckedChanged")
        Call afegirFila()
        If RBEspecial.Checked = True Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 5
            Tipus4 = 5
            cbSenseObertura.Enabled = False
            cbSenseObertura.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The prefix-length control and its label are shown only while the cost-centre report is
    ''' checked, and hidden when another report replaces it.
    ''' </summary>
    Private Sub RBCentreCost_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBCentreCost.CheckedChanged
        Log.Log.escriuLiniaLog("EXBAL", "RBCentreCost_CheckedChanged")
        Call afegirFila()  ''tipus4 = 0 = CCosts
        If RBCentreCost.Checked = True Then
            NumericUpDownCC.Visible = True
            Label14.Visible = True
            DsGral.Balanc.Rows(0).Item("Tipus4") = 0
            Tipus4 = 0
            cbSenseObertura.Enabled = False
            cbSenseObertura.Checked = False
            BtGenerarXML.Enabled = False
        Else
            NumericUpDownCC.Visible = False
            Label14.Visible = False
        End If
    End Sub
    Private Sub RBComparatiu_CheckedChanged(sender As Object, e As EventArgs)
        Log.Log.escriuLiniaLog("EXBAL", "RBComparatiu_CheckedChanged")
        Call afegirFila()  ''tipus4 = 4 = Comparatiu
        If RBComparatiu.Checked = True Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 4
            Tipus4 = 4
            cbSenseObertura.Enabled = True
            cbSenseObertura.Checked = False
            BtGenerarXML.Enabled = False
        End If
    End Sub

    Private Sub RB9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB9.CheckedChanged
        Log.Log.escriuLiniaLog("EXBAL", "RB9_CheckedChanged")
        Call afegirFila()   '' Tipus4 = 9 = PG
        If RB9.Checked = True Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 9
            Tipus4 = 9
            cbSenseObertura.Enabled = False
            cbSenseObertura.Checked = False
            BtGenerarXML.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Code 10 enables the XML button, but BtGenerarXML_Click still refuses to export while RB10 is
    ''' checked.
    ''' </summary>
    Private Sub RB10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB10.CheckedChanged
        Log.Log.escriuLiniaLog("EXBAL", "RB10_CheckedChanged")
        Call afegirFila()   '' Tipus4 = 10 = Declaracio
        If RB10.Checked = True Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 10
            Tipus4 = 10
            cbSenseObertura.Enabled = False
            cbSenseObertura.Checked = False
            BtGenerarXML.Enabled = True
        End If
    End Sub

    Private Sub RB11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB11.CheckedChanged
        Log.Log.escriuLiniaLog("EXBAL", "RB11_CheckedChanged")
        Call afegirFila()   '' Tipus4 = 11 = VIES
        If RB11.Checked = True Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 11
            Tipus4 = 11
            cbSenseObertura.Enabled = False
            cbSenseObertura.Checked = False
            BtGenerarXML.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when more than one distinct file name is found. With one name or none the
    ''' function ends unassigned and returns False; any exception also gives False.
    ''' </summary>
    Private Function omplirNomsFitxers(ByRef dsNomFitxer As DsGeneral) As Boolean
        Dim DAdaptador As MySqlDataAdapter
        Dim nReg As Integer = 0

        Try
            DAdaptador = New MySqlDataAdapter("SELECT DISTINCT NomFitxer AS Valor FROM balancap9", con.myCon)
            If DAdaptador.Fill(dsNomFitxer, "Aux") > 1 Then
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
#Region "Checks de les Opcions"
    'Ordre
    Private Sub RdNumeric_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdNumeric.CheckedChanged
        Log.Log.escriuLiniaLog("EXBAL", "RdNumeric_CheckedChanged")
        Call afegirFila()
        If RdNumeric.Checked = True Then
            DsGral.Balanc.Rows(0).Item("Tipus5") = 1
        End If
    End Sub

    Private Sub RDAlfabetic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDAlfabetic.CheckedChanged
        Log.Log.escriuLiniaLog("EXBAL", "RDAlfabetic_CheckedChanged")
        Call afegirFila()
        If RDAlfabetic.Checked = True Then
            DsGral.Balanc.Rows(0).Item("Tipus5") = 0
        End If
    End Sub
    ''' <summary>
    ''' The name is uppercased on leaving the box, then the saved balance is reloaded. The quoted
    ''' name is escaped with MySqlHelper, while the company id is appended as it is.
    ''' </summary>
    Private Sub txtNom_LostFocus(sender As Object, e As EventArgs) Handles txtNom.Leave
        Log.Log.escriuLiniaLog("EXBAL", "txtNom_LostFocus")
        txtNom.Text = txtNom.Text.ToUpper
        If txtNom.Text <> "" Then
            omplirBalanc("Select * From balanc Where IdEmpresa=" & GV.GVIdEmpresa & " And Balanc='" & MySqlHelper.EscapeString(txtNom.Text.ToUpper) & "'")
        End If
    End Sub

    ''' <summary>
    ''' Letters and symbol characters such as "+" or "$" are dropped by replacing the key with char
    ''' 0. Digits, punctuation and control keys such as Backspace pass through.
    ''' </summary>
    Private Sub txtMascara_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMascara.KeyPress
        Log.Log.escriuLiniaLog("EXBAL", "txtMascara_KeyPress")
        If Char.IsLetter(e.KeyChar) Then
            e.KeyChar = ChrW(0)
        ElseIf Char.IsSymbol(e.KeyChar) Then
            If e.KeyChar <> "?" Then
                e.KeyChar = ChrW(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any error while reading SelectedValue leaves TxtCadena empty instead of stopping the
    ''' handler.
    ''' </summary>
    Private Sub CBBalancEncadenat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBBalancEncadenat.SelectedIndexChanged
        Log.Log.escriuLiniaLog("EXBAL", "CBBalancEncadenat_SelectedIndexChanged")
        Try
            TxtCadena.Text = CBBalancEncadenat.SelectedValue

        Catch ex As Exception
            TxtCadena.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Every printable key is discarded, so the combo cannot be typed into; only control keys such
    ''' as Backspace get through.
    ''' </summary>
    Private Sub CBBalanc_KeyPress(sender As Object, e As KeyPressEventArgs)
        Log.Log.escriuLiniaLog("EXBAL", "CBBalanc_KeyPress")
        If Char.IsControl(e.KeyChar) = False Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    ''' <summary>
    ''' Items show as "codi - designacio", or as the code plus two spaces when the designation is
    ''' null. Errors are ignored and the item keeps its default text.
    ''' </summary>
    Private Sub CbCentreCost_Format(ByVal sender As Object, ByVal e As System.Windows.Forms.ListControlConvertEventArgs) Handles CbCentreCost.Format
        Log.Log.escriuLiniaLog("EXBAL", "CbCentreCost_Format")
        If TypeOf (e.ListItem) Is DataRowView Then
            Dim Drv As DataRowView = DirectCast(e.ListItem, DataRowView)
            If TypeOf Drv.Row Is DsGeneral.CentreCostosRow Then
                Try
                    Dim CC As DsGeneral.CentreCostosRow = Drv.Row
                    If CC.IsNull("Designacio") Then
                        e.Value = CC.Codi + "  "
                    Else
                        e.Value = CC.Codi + " - " + CC.Designacio
                    End If

                Catch ex As Exception

                End Try
            End If
        End If
    End Sub
    Private Sub CBBalanc_SelectedValueChanged(sender As Object, e As EventArgs)
        Log.Log.escriuLiniaLog("EXBAL", "CBBalanc_SelectedValueChanged")
        ' The selected text is copied into txtNom and the saved balance is loaded. The account
        ' descriptions and the cost centre are then refreshed from the values that the load places
        ' in the text boxes.
        CBBalanc.SelectAll()
        txtNom.Text = CBBalanc.SelectedText
        txtNom.Focus()
        If txtNom.Text <> "" Then
            omplirBalanc("Select * From balanc Where IdEmpresa=" & GV.GVIdEmpresa & " And Balanc='" & MySqlHelper.EscapeString(txtNom.Text.ToUpper) & "'")
            ' FindByCompte gives Nothing for an unknown account. The resulting error is swallowed
            ' and that description is left as it was; the other bound is still looked up.
            Try
                TxtDescComp1.Text = DsGral.Placompte.FindByCompte(TxtCompteMin.Text).Designacio
            Catch
            End Try
            Try
                TxtDescComp2.Text = DsGral.Placompte.FindByCompte(TxtCompteMax.Text).Designacio
            Catch
            End Try

            If TXTCodiCCost.Text IsNot DBNull.Value Then
                If String.IsNullOrEmpty(TXTCodiCCost.Text) = False Then
                    ' The cost centre is selected only when it exists in DsGral.CentreCostos, so a
                    ' code missing from the list leaves the current selection unchanged.
                    If DsGral.CentreCostos.FindByCodi(TXTCodiCCost.Text) IsNot Nothing Then CbCentreCost.SelectedValue = TXTCodiCCost.Text
                End If
            End If

        End If
    End Sub
#End Region

    Private Sub TXTCodiCCost_TextChanged(sender As Object, e As EventArgs)
        Log.Log.escriuLiniaLog("EXBAL", "TXTCodiCCost_TextChanged")
        ' Text made only of spaces is skipped. An error while setting the selection is ignored,
        ' leaving the combo as it was.
        If String.IsNullOrEmpty(TXTCodiCCost.Text.Replace(" ", "")) = False Then
            Try
                CbCentreCost.SelectedValue = TXTCodiCCost.Text
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub nudNivell_ValueChanged(sender As Object, e As EventArgs)
        ' The upper-level checkbox appears only at level 8, and the mask length follows the level;
        ' for example, level 5 allows five characters.
        chkNivellSuperior.Visible = (nudNivell.Value = 8)
        txtMascara.MaxiLength = nudNivell.Value
    End Sub
#Region "Checks VIES"
    ''' <summary>
    ''' Codes 12 to 16 share the same setup: the account range is reset to "1" to "7" and the XML
    ''' button is enabled. Unlike the handlers above, these do not call afegirFila.
    ''' </summary>
    Private Sub RB_805b1_CheckedChanged(sender As Object, e As EventArgs)
        If RB_805b1.Checked = True Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 12
            Tipus4 = 12
            cbSenseObertura.Enabled = False
            cbSenseObertura.Checked = False
            TxtCompteMin.Text = "1"
            TxtCompteMax.Text = "7"
            BtGenerarXML.Enabled = True
        End If
    End Sub

    Private Sub RB_805b2_CheckedChanged(sender As Object, e As EventArgs)
        If RB_805b2.Checked = True Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 13
            Tipus4 = 13
            cbSenseObertura.Enabled = False
            cbSenseObertura.Checked = False
            TxtCompteMin.Text = "1"
            TxtCompteMax.Text = "7"
            BtGenerarXML.Enabled = True
        End If
    End Sub

    Private Sub RB_805a1_CheckedChanged(sender As Object, e As EventArgs)
        If RB_805a1.Checked = True Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 14
            Tipus4 = 14
            cbSenseObertura.Enabled = False
            cbSenseObertura.Checked = False
            TxtCompteMin.Text = "1"
            TxtCompteMax.Text = "7"
            BtGenerarXML.Enabled = True
        End If
    End Sub

    Private Sub RB_805a2_CheckedChanged(sender As Object, e As EventArgs)
        If RB_805a2.Checked = True Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 15
            Tipus4 = 15
            cbSenseObertura.Enabled = False
            cbSenseObertura.Checked = False
            TxtCompteMin.Text = "1"
            TxtCompteMax.Text = "7"
            BtGenerarXML.Enabled = True
        End If
    End Sub

    Private Sub RB_805a4_CheckedChanged(sender As Object, e As EventArgs)
        If RB_805a4.Checked = True Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 16
            Tipus4 = 16
            cbSenseObertura.Enabled = False
            cbSenseObertura.Checked = False
            TxtCompteMin.Text = "1"
            TxtCompteMax.Text = "7"
            BtGenerarXML.Enabled = True
        End If
    End Sub

#End Region

#Region "Botons"

    Private Sub BtGenerarXML_Click(sender As Object, e As EventArgs) Handles BtGenerarXML.Click
        Dim modulsContr As String = GV.GVModulsContr

        ' Export requires the second-to-last character of the contracted-modules string to be "1";
        ' for example, "0110" passes. A string shorter than two characters makes Substring throw.
        If modulsContr.Substring(modulsContr.Length - 2, 1) = "1" Then

            If RB_805b2.Checked Then
                ' The wait panel is refreshed so that it is painted before the blocking export
                ' call, and it is hidden again afterwards.
                pWait.Visible = True
                pWait.Refresh()
                visualitzaLlistat(tipusVIE.generarXML)
                pWait.Visible = False
            ElseIf RB_805b1.Checked Then
                pWait.Visible = True
                pWait.Refresh()
                visualitzaLlistat(tipusVIE.generarXML)
                pWait.Visible = False
            ElseIf RB10.Checked Then
                MsgBox("No es permet l'exportació en XML d'aquest format escollit ", MsgBoxStyle.Information)

            Else
                pWait.Visible = True
                pWait.Refresh()
                visualitzaLlistat(tipusVIE.generarXML)
                pWait.Visible = False
            End If
        Else
            MsgBox("Per poder generar aquests format cal contractar una versió apliada del HermesG2.", MsgBoxStyle.Information)
        End If
    End Sub

#End Region

End Class
