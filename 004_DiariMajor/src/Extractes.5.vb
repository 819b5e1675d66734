' Builds the SQL for an account ledger extract over the major table from this form's filters. It
' then either runs that SQL through ImpVisorExtracte to view, print or export, or hands it back in
' EASql. retornaSql assembles a main SELECT from small WHERE-fragment functions, each returning an
' empty string or an " AND (...)" condition after the company test. It can UNION that SELECT with
' per-account opening balance rows and with closing rows for closed years. These builders share
' dictExercicis, DictTemp, selectedAny and the adapter dt, so quinsExercicisDinsInterval must run
' before retornaSqlExercicisRang, and selectedAny must be set before each closing query.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Amortitzacions
Imports ClassesBd.Concepte
Imports GlobalVars

Partial Public Class Extractes
    Inherits System.Windows.Forms.Form

#Region "Extractes"

    ''' <summary>
    ''' Returns the generated SQL to the caller through EASql.Text and closes the form instead of
    ''' running the extract. An empty account bound focuses that box and keeps the form open. Any
    ''' exception while building the SQL is caught and the form stays open.
    ''' </summary>
    Private Sub btnModJalmera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModJalmera.Click
        If TxtCompteMin.Text = "" Or TxtCompteMax.Text = "" Then
            If TxtCompteMin.Text = "" Then
                TxtCompteMin.Focus()
            ElseIf TxtCompteMax.Text = "" Then
                TxtCompteMax.Focus()
            End If
        Else
            Try
                EASql.Text = retornaSql()
                Me.Close()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The three buttons differ only in the mode character passed to executaExtracte: "v" to view,
    ''' "i" to print and "e" to export.
    ''' </summary>
    Private Sub btnVisJalmera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisJalmera.Click
        executaExtracte("v")
    End Sub

    Private Sub btnImpJalmera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpJalmera.Click
        executaExtracte("i")
    End Sub

    Private Sub btnExpJalmera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpJalmera.Click
        executaExtracte("e")
    End Sub

    ''' <summary>
    ''' Shows the wait window and checks both account bounds. It then hands the SQL and every
    ''' presentation option to ImpVisorExtracte, whose constructor does the viewing, printing or
    ''' exporting for tipusVIE. A failure loading the wait image is ignored, so the extract still
    ''' runs.
    ''' </summary>
    Private Sub executaExtracte(ByVal tipusVIE As Char)
        'estableixo el punter del ratoli mes espera.gif
        Try
            espera.Show()
            Dim path As Object = My.Application.Info.DirectoryPath + "\Logos\espera.gif"
            espera.PRellotge.Image =
            System.Drawing.Bitmap.FromFile(path)
        Catch ex As Exception
        End Try

        ' Same bound check as btnModJalmera_Click: the first empty box, min before max, gets focus
        ' and nothing is built.
        If TxtCompteMin.Text = "" Or TxtCompteMax.Text = "" Then
            If TxtCompteMin.Text = "" Then
                TxtCompteMin.Focus()
            ElseIf TxtCompteMax.Text = "" Then
                TxtCompteMax.Focus()
            End If
        Else
            Dim simbolActual As String
            Try
                ' The currency row is picked by the combo's SelectedIndex, so the combo must list
                ' the Divises rows in table order. With no selection (index -1) or any other
                ' error, the symbol falls back to "€".
                simbolActual = DsGeneral.Divises.Rows(CbDivisa.SelectedIndex).Item("Simbol")
            Catch ex As Exception
                simbolActual = "€"
            End Try
            Dim saltpagina As Boolean = CBSalt.Checked
            If tipusVIE = "e" Then
                saltpagina = False 'perque en els Excels el salt de pagina afegit no dona bons resultats
            End If
            ' retornaSql runs here, so its shared state (dictExercicis, DictTemp, selectedAny) is
            ' rebuilt for every extract.
            Dim Impresio As New ImpVisorExtracte(con, retornaSql, tipusVIE, saltpagina, CBComptApunts.Checked, RbSalSi.Checked,
                                        PresentacioColumnes(), TxtCompteMin.Text, TxtCompteMax.Text, TxtOpMin.Text,
                                        TxtOpMax.Text, cbMovDates.Checked, DataMinOp.Value.ToShortDateString, DataMaxOp.Value.ToShortDateString,
                                                 CbDivisa.Text, CbDiaris.Text, CBCentreCost.Text, simbolActual, cbSenseSdoAnt.Checked)
            ' The instance is released and a collection forced as soon as the constructor returns;
            ' no method of it is called afterwards.
            Impresio = Nothing
            GC.Collect()
            Try
                espera.hide()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Function retornaSql() As String

        Dim outSql As String = ""
        ' Shared state is reset so years from an earlier call do not carry over.
        ' quinsExercicisDinsInterval uses Dictionary.Add, which would throw on a year already
        ' present.
        dictExercicis = New Dictionary(Of String, Boolean)
        DictTemp = New Dictionary(Of String, Boolean)
        selectedAny = ""
        ' Without a date filter the main query covers only the current year (retornaSqlExercici)
        ' and ignores DataMinOp/DataMaxOp. The opening balance then sums entries dated before the
        ' start of the year retornaExerAnt finds.
        If cbMovDates.Checked = False Then
            outSql = "SELECT " & camps & " FROM major m " & retornaSqlCompteSeleccioTaula() &
                     " WHERE" & retornaSqlEmpresa() & retornaSqlExercici() & retornaSqlCompte() & retornaSqlColumna() &
                     retornaSqlOperacio() & retornaSqlDates() & retornaSqlMoneda() & retornaSqlDiari() & retornaSqlCentreCost() &
                     retornaSqlConciliat() & retornaSqlEstatOp()

            If cbSenseSdoAnt.Checked Then
                ' Parentheses around each SELECT let the trailing ORDER BY from retornaSqlOrdre
                ' apply to the combined result; the same shape is kept when there is no UNION.
                outSql = "(" & outSql & ")" & retornaSqlOrdre()
            Else
                ' The opening balance reads the years of the range (retornaSqlExercicisRang).
                quinsExercicisDinsInterval()
                outSql = "(" & retornaSqlSdoAnt() & ") UNION (" & outSql & ")" & retornaSqlOrdre()
            End If
        Else
            Dim outSqlSdoAntExerTanc As String = ""
            Dim element As KeyValuePair(Of String, Boolean)
            ' With a date filter the years are loaded before any fragment is built, because
            ' retornaSqlExercicisRang reads dictExercicis.
            quinsExercicisDinsInterval()
            outSql = "SELECT " & camps & " FROM major m " & retornaSqlCompteSeleccioTaula() &
                     " WHERE" & retornaSqlEmpresa() & retornaSqlExercicisRang() & retornaSqlCompte() & retornaSqlColumna() &
                     retornaSqlOperacio() & retornaSqlDates() & retornaSqlMoneda() & retornaSqlDiari() & retornaSqlCentreCost() &
                     retornaSqlConciliat() & retornaSqlEstatOp()


            ' When the range starts exactly at Rutines.donamDataMinExer, no opening balance or
            ' closing rows are added, whatever cbSenseSdoAnt says.
            If DataMinOp.Value.Date <> Rutines.donamDataMinExer Then
                If Not cbSenseSdoAnt.Checked Then
                    ' Finds the first closed year. Each pass takes DictTemp.First, builds its
                    ' closing query if that year is closed, and removes it, stopping once a query
                    ' exists. The bound is fixed at the starting count, so every entry can be
                    ' consumed without error. Example: entries A (open), B (closed), C (closed)
                    ' lead to A removed, B built and removed, and the loop stops with C left.
                    For i As Integer = 0 To DictTemp.Count - 1
                        If outSqlSdoAntExerTanc <> "" Then Exit For
                        Dim element2 As KeyValuePair(Of String, Boolean) = DictTemp.First
                        If element2.Value = True Then
                            selectedAny = element2.Key
                            outSqlSdoAntExerTanc = "(" & retornaSqlSdoAntExerTancat() & ")"
                        End If
                        DictTemp.Remove(element2.Key)
                    Next
                    ' Remaining closed years are appended as " UNION (...)", giving for example
                    ' "(B) UNION (C)". selectedAny must be set before each
                    ' retornaSqlSdoAntExerTancat call, because that query reads it for its name,
                    ' its date and its filter.
                    For Each element In DictTemp
                        If element.Value = True Then
                            selectedAny = element.Key
                            outSqlSdoAntExerTanc = outSqlSdoAntExerTanc & " UNION (" & retornaSqlSdoAntExerTancat() & ")"
                        End If
                    Next
                End If

                If cbSenseSdoAnt.Checked Then ' no vol veure el saldo anterior
                    outSql = "(" & outSql & ") " & retornaSqlOrdre()
                ElseIf outSqlSdoAntExerTanc = "" Then
                    outSql = "(" & retornaSqlSdoAnt() & ") UNION (" & outSql & ") " & retornaSqlOrdre()
                Else
                    ' outSqlSdoAntExerTanc already carries its own parentheses, so it follows
                    ' UNION as it is.
                    outSql = "(" & retornaSqlSdoAnt() & ") UNION (" & outSql & ") UNION " & outSqlSdoAntExerTanc & retornaSqlOrdre()
                End If
            Else
                outSql = outSql & retornaSqlOrdre()
            End If
        End If
        Return outSql

    End Function

    ''' <summary>
    ''' Fills dictExercicis and DictTemp with the relevant years, keyed by NomExercici and set True
    ''' when EstatExercici is "Tancat". Since AND binds tighter than OR, the WHERE picks three kinds
    ''' of year for the company: those lying wholly within DataMinOp..DataMaxOp, the one starting at
    ''' Rutines.donamDataMinExer, and the one containing DataMinOp. A year meeting several tests is
    ''' still one row. Rows come newest first and are added in that order; a repeated NomExercici
    ''' would make Add throw.
    ''' </summary>
    Public Sub quinsExercicisDinsInterval()
        Dim dsExercici As New DsDades
        dt = New MySqlDataAdapter("SELECT NomExercici,DataInici,DataFinal,EstatExercici FROM exercicis WHERE" &
                                  retornaSqlEmpresa() & " AND DataInici>='" & DataMinOp.Value.ToString("yyyy/MM/dd") &
                                  "' AND DataFinal<='" & DataMaxOp.Value.ToString("yyyy/MM/dd") & "' OR DataInici = '" &
                                  Rutines.donamDataMinExer.ToString("yyyy/MM/dd") & "' AND " & retornaSqlEmpresa() &
                                  " OR " & retornaSqlEmpresa() & " AND '" & DataMinOp.Value.ToString("yyyy/MM/dd") &
                                  "' BETWEEN DataInici AND DataFinal ORDER BY DataInici DESC",
                                  con.myCon)
        dt.Fill(dsExercici, "ExerciciAnt")
        For a As Integer = 0 To dsExercici.ExerciciAnt.Rows.Count - 1
            If dsExercici.ExerciciAnt.Rows(a).Item("EstatExercici") = "Tancat" Then
                dictExercicis.Add(dsExercici.ExerciciAnt.Rows(a).Item("NomExercici"), True)
                DictTemp.Add(dsExercici.ExerciciAnt.Rows(a).Item("NomExercici"), True)
            Else
                dictExercicis.Add(dsExercici.ExerciciAnt.Rows(a).Item("NomExercici"), False)
                DictTemp.Add(dsExercici.ExerciciAnt.Rows(a).Item("NomExercici"), False)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns a derived table scom, joined by comma to major m. retornaSqlCompteSeleccio adds the
    ''' matching m.Compte=scom.SelCompte condition under the same two radio buttons, so the two must
    ''' stay in step or the join becomes a cross product. Moviment keeps accounts with non-draft
    ''' movements in the current year between DataMin and DataMax. Saldo keeps accounts whose
    ''' current-year debit minus credit is not zero. With neither checked, nothing is added.
    ''' </summary>
    Private Function retornaSqlCompteSeleccioTaula() As String
        Dim outSql As String = ""
        If RDComptesMoviment.Checked Then
            outSql = ", (SELECT DISTINCT Compte AS SelCompte From major m WHERE" & retornaSqlEmpresa() & retornaSqlExerciciActual() & retornaSqlCompteSeleccioDates() & retornaSqlEstatOp() & ") AS scom"
        ElseIf RDComptesSaldo.Checked Then
            outSql = ", (SELECT Compte AS SelCompte From major m WHERE" & retornaSqlEmpresa() & retornaSqlExerciciActual() & retornaSqlEstatOp() & " GROUP BY m.Compte HAVING IFNULL(SUM(m.Debit),0)-IFNULL(SUM(m.Credit),0)<>0) AS scom"
        End If
        Return outSql
    End Function

    ''' <summary>
    ''' Builds one "Saldo anterior" row per account (GROUP BY m.Compte), summing entries before the
    ''' cutoff from retornaSqlSdoAntDates within the years of retornaSqlExercicisRang. A positive
    ''' net goes to Debit and a negative net goes to Credit as its absolute value: debits 500 and
    ''' credits 800 give Debit 0, Credit 300, Import -300. Operacio and Apunt of -1 put it ahead of
    ''' real entries in number order. The Id is random, from 900000008 to 910000007. The column list
    ''' must line up with camps position by position for the UNION.
    ''' </summary>
    Private Function retornaSqlSdoAnt() As String
        Dim outSql As String = ""
        Dim queryCampDates As String = "-1 AS Operacio,-1 AS Apunt,'" & DataMinOp.Value.Date.ToShortDateString & "' AS Dates,m.Moneda,m.Canvi,m.Compte,m.Clau,IF(IFNULL(sum(m.Debit),0)-IFNULL(sum(m.Credit),0)>0,abs(IFNULL(sum(m.Debit),0)-IFNULL(sum(m.Credit),0)),0) AS Debit,m.Venciment,m.EstatOperacio,m.Usuari,IF(IFNULL(sum(m.Debit),0)-IFNULL(sum(m.Credit),0)<0,abs(IFNULL(sum(m.Debit),0)-IFNULL(sum(m.Credit),0)),0) AS Credit,m.NomExercici,NULL AS CentreCost,FLOOR(8 + (RAND() * 10000000))+900000000 AS Id,'Saldo anterior' AS Concepte,NULL AS Conciliat,m.DescCompte,IFNULL(sum(m.Debit),0)-IFNULL(sum(m.Credit),0) AS Import,m.IdEmpresa,m.ContConci,m.NumAmortitzacio, m.IgiValor, " & campBT
        outSql = "SELECT " & queryCampDates & " FROM major m " & retornaSqlCompteSeleccioTaula() & " WHERE" & retornaSqlEmpresa() &
                 retornaSqlExercicisRang() & retornaSqlCompte() & retornaSqlColumna() & retornaSqlSdoAntDates() & retornaSqlMoneda() &
                 retornaSqlDiari() & retornaSqlCentreCost() & retornaSqlConciliat() & retornaSqlEstatOp() & retornaSqlSdoAntAgrupacio()
        Return outSql
    End Function

    ''' <summary>
    ''' Builds the closing row of year selectedAny for each account: the year's balance reversed.
    ''' Debit takes the absolute balance when it is negative and Credit when it is positive, and
    ''' Import is credit minus debit, so a year balance of +200 gives Credit 200 and Import -200.
    ''' Dates is that year's DataFinal, Operacio is 99999 and Apunt is 1. Only that year's entries
    ''' are summed, with no date cutoff.
    ''' </summary>
    Private Function retornaSqlSdoAntExerTancat() As String
        Dim outSql As String = ""
        Dim queryCampsDates As String = "99999 AS Operacio,1 AS Apunt,'" & retornaDataFinalExercici(selectedAny) & "' AS Dates,m.Moneda,m.Canvi,m.Compte,m.Clau,IF(IFNULL(sum(m.Debit),0)-IFNULL(sum(m.Credit),0)<0,abs(IFNULL(sum(m.Debit),0)-IFNULL(sum(m.Credit),0)),0) AS Debit,m.Venciment,m.EstatOperacio,m.Usuari,IF(IFNULL(sum(m.Debit),0)-IFNULL(sum(m.Credit),0)>0,abs(IFNULL(sum(m.Debit),0)-IFNULL(sum(m.Credit),0)),0) AS Credit,m.NomExercici,NULL AS CentreCost,FLOOR(8 + (RAND() * 10000000))+900000000 AS Id,'Tancament any " & selectedAny & "' AS Concepte,NULL AS Conciliat,m.DescCompte,IFNULL(sum(m.Credit),0)-IFNULL(sum(m.Debit),0) AS Import,m.IdEmpresa,m.ContConci,m.NumAmortitzacio, m.IgiValor, " & campBT
        outSql = "SELECT " & queryCampsDates & " FROM major m " & retornaSqlCompteSeleccioTaula() & " WHERE" & retornaSqlEmpresa() &
                 retornaSqlExerciciVariant() & retornaSqlCompte() & retornaSqlColumna() & retornaSqlMoneda() &
                 retornaSqlDiari() & retornaSqlCentreCost() & retornaSqlConciliat() & retornaSqlEstatOp() & retornaSqlSdoAntAgrupacio()
        Return outSql
    End Function

    ''' <summary>
    ''' Filter on the year retornaExerAnt finds before the current one, or empty when that name is
    ''' empty.
    ''' </summary>
    Private Function retornaSqlExerciciAnt() As String
        Dim outSql As String = ""

        If retornaExerAnt("NomExercici") <> "" Then
            outSql = " AND (m.NomExercici = '" & retornaExerAnt("NomExercici") & "')"
        End If

        Return outSql
    End Function

    ''' <summary>
    ''' m.Dates is text laid out as dd/mm/yyyy, so characters 7–10, 4–5 and 1–2 are rebuilt into
    ''' yyyy-mm-dd before casting. The cutoff is DataMinOp under a date filter; otherwise it is the
    ''' start of the year retornaExerAnt returns. The comparison is strict, so the cutoff day itself
    ''' belongs to the main query's inclusive range.
    ''' </summary>
    Private Function retornaSqlSdoAntDates() As String
        Dim outSql As String = ""
        If cbMovDates.Checked = False Then
            outSql = " AND (CAST(CONCAT(SUBSTRING(m.Dates,7,4),'-',SUBSTRING(m.Dates,4,2),'-',SUBSTRING(m.Dates,1,2))AS DATE) < CAST('" & Date.Parse(retornaExerAnt("DataInici")).ToString("yyyy/MM/dd") & "' AS DATE))"
        Else
            outSql = " AND (CAST(CONCAT(SUBSTRING(m.Dates,7,4),'-',SUBSTRING(m.Dates,4,2),'-',SUBSTRING(m.Dates,1,2))AS DATE) < CAST('" & DataMinOp.Value.ToString("yyyy/MM/dd") & "' AS DATE))"
        End If
        Return outSql
    End Function

    Private Function retornaSqlSdoAntAgrupacio() As String
        Dim outSql As String = ""
        outSql = " GROUP BY m.Compte"
        Return outSql
    End Function

    ''' <summary>
    ''' The only fragment without a leading AND, so it must come right after WHERE.
    ''' </summary>
    Private Function retornaSqlEmpresa() As String
        Dim outSql As String = ""
        outSql = " (IdEmpresa=" & GV.GVIdEmpresa & ")"
        Return outSql
    End Function


    ''' <summary>
    ''' Current year only, unless a date filter spans two calendar years, in which case the previous
    ''' year is admitted too. retornaSql calls it only with cbMovDates unchecked, so there it takes
    ''' the second branch.
    ''' </summary>
    Private Function retornaSqlExercici() As String
        Dim outSql As String = ""

        If cbMovDates.Checked = True And DataMinOp.Value.ToString("yyyy") <> DataMaxOp.Value.ToString("yyyy") Then
            outSql = " AND (m.NomExercici='" & GV.GVNomExercici & "' OR m.NomExercici='" & retornaExerAnt("NomExercici") & "')"
        Else
            outSql = " AND (m.NomExercici = '" & GV.GVNomExercici & "')"
        End If
        Return outSql
    End Function

    ''' <summary>
    ''' Used by the account preselection subqueries, which look at the current year only.
    ''' </summary>
    Private Function retornaSqlExerciciActual() As String
        Dim outSql As String = ""
        outSql = " AND (m.NomExercici = '" & GV.GVNomExercici & "')"
        Return outSql
    End Function

    Private Function retornaSqlCompte() As String
        '(m.Compte LIKE '41%' OR m.Compte LIKE '57%') OR (m.Compte BETWEEN '4' AND '5')
        Dim outSql As String = ""
        ' Spaces are removed and the values escaped before being quoted into the SQL. Differing
        ' bounds match either prefix or anything between them: with "41" and "57", a code
        ' "5700001", which as text sorts above "57", is still caught by the second LIKE. Equal
        ' bounds become a single prefix match.
        Dim compteMin As String = MySqlHelper.EscapeString(TxtCompteMin.Text.Replace(" ", ""))
        Dim compteMax As String = MySqlHelper.EscapeString(TxtCompteMax.Text.Replace(" ", ""))
        If TxtCompteMin.Text.Replace(" ", "") <> TxtCompteMax.Text.Replace(" ", "") Then
            outSql = retornaSqlCompteSeleccio() & " AND ((CAST(m.Compte AS CHAR) LIKE '" & compteMin & "%' OR CAST(m.Compte AS CHAR) LIKE '" & compteMax & "%') OR (m.Compte BETWEEN '" & compteMin & "' AND '" & compteMax & "'))"
        Else
            If TxtCompteMin.Text.Replace(" ", "") = TxtCompteMax.Text.Replace(" ", "") Then
                outSql = retornaSqlCompteSeleccio() & " AND (CAST(m.Compte AS CHAR) LIKE '" & compteMin & "%')"
            Else
                outSql = retornaSqlCompteSeleccio()
            End If
        End If
        Return outSql
    End Function

    Private Function retornaSqlCompteSeleccio() As String
        Dim outSql As String = ""
        If RDComptesMoviment.Checked Or RDComptesSaldo.Checked Then
            outSql = " AND (m.Compte=scom.SelCompte)"
        End If
        Return outSql
    End Function
    Private Function retornaSqlOperacio() As String
        Dim outSql As String = ""
        ' The bounds are independent: both give BETWEEN, one alone gives an open-ended >= or <=,
        ' and none gives no filter.
        If TxtOpMin.Text <> "" And TxtOpMax.Text <> "" Then
            outSql = " AND (m.Operacio BETWEEN '" & MySqlHelper.EscapeString(TxtOpMin.Text) & "' AND '" & MySqlHelper.EscapeString(TxtOpMax.Text) & "')"
        ElseIf TxtOpMin.Text <> "" Then
            outSql = " AND (m.Operacio >= '" & MySqlHelper.EscapeString(TxtOpMin.Text) & "')"
        ElseIf TxtOpMax.Text <> "" Then
            outSql = " AND (m.Operacio <= '" & MySqlHelper.EscapeString(TxtOpMax.Text) & "')"
        End If
        Return outSql
    End Function
    Private Function retornaSqlDates() As String
        Dim outSql As String = ""
        ' Inclusive at both ends, using the date rebuilt from the dd/mm/yyyy text in m.Dates.
        If cbMovDates.Checked = True Then
            outSql = " AND (CAST(CONCAT(SUBSTRING(m.Dates,7,4),'-',SUBSTRING(m.Dates,4,2),'-',SUBSTRING(m.Dates,1,2))AS DATE) BETWEEN CAST('" _
                    & DataMinOp.Value.ToString("yyyy/MM/dd") & "' AS DATE) AND CAST('" _
                    & DataMaxOp.Value.ToString("yyyy/MM/dd") & "' AS DATE))" 'Y-m-d
        End If
        Return outSql
    End Function
    ''' <summary>
    ''' Uses DataMin/DataMax, not DataMinOp/DataMaxOp, so the account preselection and the listed
    ''' movements can cover different periods.
    ''' </summary>
    Private Function retornaSqlCompteSeleccioDates() As String
        Dim outSql As String = ""
        If RDComptesMoviment.Checked Then

            outSql = " AND (CAST(CONCAT(SUBSTRING(m.Dates,7,4),'-',SUBSTRING(m.Dates,4,2),'-',SUBSTRING(m.Dates,1,2))AS DATE) BETWEEN CAST('" _
                     & DataMin.Value.ToString("yyyy/MM/dd") & "' AS DATE) AND CAST('" _
                     & DataMax.Value.ToString("yyyy/MM/dd") & "' AS DATE))"

        End If
        Return outSql
    End Function

    Private Function retornaSqlMoneda() As String
        Dim outSql As String = ""
        ' Applies only while the combo is visible and has a selection; the value is inserted
        ' without quotes.
        If CbDivisa.Visible Then
            If CbDivisa.SelectedValue IsNot Nothing Then
                outSql = " AND (m.Moneda = " & CbDivisa.SelectedValue & ")"
            End If
        End If
        Return outSql
    End Function

    Private Function retornaSqlColumna() As String
        Dim outSql As String = ""
        ' Any other value adds no filter; a NULL or zero amount counts as absent.
        Select Case PresentacioColumnes()
            Case 2 'Sols debits
                outSql = " AND (m.Debit IS NOT NULL AND m.Debit<>0)"
            Case 3 'Sols credits
                outSql = " AND (m.Credit IS NOT NULL AND m.Credit<>0)"
        End Select
        Return outSql
    End Function

    Private Function retornaSqlDiari() As String
        Dim outSql As String = ""
        If CbDiaris.Visible Then
            If CbDiaris.SelectedValue IsNot Nothing Then
                ' Keeps entries whose Clau belongs to a concept of the chosen journal in the same
                ' company.
                outSql = " AND (m.Clau IN (SELECT DISTINCT Clau FROM concepte WHERE" & retornaSqlEmpresa() & " AND Diari=" & CbDiaris.SelectedValue & "))"
            End If
        End If
        Return outSql
    End Function

    Private Function retornaSqlCentreCost() As String
        Dim outSql As String = ""
        If CBCentreCost.Visible Then
            If CBCentreCost.SelectedValue IsNot Nothing Then
                ' Prefix match, so a cost centre also brings in longer codes that start with it.
                outSql = " AND (m.CentreCost like '" & CBCentreCost.SelectedValue & "%')"
            End If
        End If
        Return outSql
    End Function

    Private Function retornaSqlConciliat() As String
        Const campConciliat As String = "m.Conciliat"
        Dim outSql As String = ""
        ' RbCompost keeps unreconciled rows (NULL or empty Conciliat) and RbConciliat keeps
        ' reconciled ones; any other choice adds nothing.
        If RbCompost.Checked Then
            outSql = " AND (" & campConciliat & " IS NULL OR " & campConciliat & "='')"
        ElseIf RbConciliat.Checked Then
            outSql = " AND (" & campConciliat & " IS NOT NULL AND " & campConciliat & "<>'')"
        End If
        Return outSql
    End Function

    Private Function retornaSqlEstatOp() As String
        Dim outSql As String = ""
        ' Appended to every query and subquery, so operations in state 'Esborrany' reach neither
        ' the listing nor the balances.
        outSql = " AND (m.EstatOperacio<>'Esborrany')"
        Return outSql
    End Function

    ''' <summary>
    ''' Placed after the last closing parenthesis, so it orders the whole UNION and uses unqualified
    ''' names. In number order the opening rows (-1) come first within each account. With neither
    ''' radio button checked, no ORDER BY is added.
    ''' </summary>
    Private Function retornaSqlOrdre() As String
        Dim outSql As String = ""
        If RbNum.Checked Then
            outSql = " ORDER BY CAST(Compte AS CHAR) ASC, Operacio ASC, Apunt ASC"
        ElseIf RbData.Checked Then
            outSql = " ORDER BY CAST(Compte AS CHAR) ASC, CAST(CONCAT(SUBSTRING(Dates,7,4),'-',SUBSTRING(Dates,4,2),'-',SUBSTRING(Dates,1,2)) AS DATE) ASC, Operacio ASC, Apunt ASC" ' Y-m-d
        End If
        Return outSql
    End Function

    ''' <summary>
    ''' Returns the requested column of the latest other company year that ends before the current
    ''' year ends, running a query on every call. Without such a year it falls back to the current
    ''' year's name or the Rutines limits, and an unknown column gives "".
    ''' </summary>
    Public Function retornaExerAnt(ByVal columna As String) As String
        Dim dsExercici As New DsDades
        dt = New MySqlDataAdapter("SELECT NomExercici,DataInici,DataFinal,EstatExercici FROM exercicis WHERE" & retornaSqlEmpresa() & " AND NomExercici<>'" & GV.GVNomExercici & "' AND DataFinal<(SELECT DataFinal FROM exercicis WHERE" & retornaSqlEmpresa() & " AND NomExercici='" & GV.GVNomExercici & "') ORDER BY DataInici DESC LIMIT 1",
                                  con.myCon)
        dt.Fill(dsExercici, "ExerciciAnt")
        If dsExercici.ExerciciAnt.Rows.Count > 0 Then
            Return dsExercici.ExerciciAnt.Rows(0).Item(columna)
        Else
            Select Case columna
                Case "NomExercici"
                    Return GV.GVNomExercici
                Case "DataInici"
                    Return Rutines.donamDataMinExer
                Case "DataFinal"
                    Return Rutines.donamDataMaxExer
                Case Else
                    Return ""
            End Select

        End If

    End Function

    ''' <summary>
    ''' Builds an OR list of the current year plus every key in dictExercicis. For current X and
    ''' keys A and B it gives " AND (m.NomExercici='X' OR m.NomExercici='A' OR m.NomExercici='B')".
    ''' The first key is written before the loop, which the counter skips. The dictionary must
    ''' already be filled, because First throws when it is empty.
    ''' </summary>
    Private Function retornaSqlExercicisRang() As String
        Dim outSql As String = ""
        Dim element2, element As KeyValuePair(Of String, Boolean)
        Dim str As String = ""
        element2 = dictExercicis.First()
        outSql = " AND (m.NomExercici='" & GV.GVNomExercici & "' OR m.NomExercici='" & element2.Key
        Dim counter As Integer = 0
        For Each element In dictExercicis
            If counter <> 0 Then
                outSql = outSql & "' OR m.NomExercici='" & element.Key
            End If
            counter = counter + 1
        Next
        outSql = outSql & "')"
        Return outSql
    End Function

    ''' <summary>
    ''' Supplies the Dates value of the closing rows; a year that is not found falls back to
    ''' Rutines.donamDataMaxExer.
    ''' </summary>
    Public Function retornaDataFinalExercici(ByVal nomExercici As String) As String
        Dim dsExercici As New DsDades
        dt = New MySqlDataAdapter("SELECT DataFinal FROM exercicis WHERE" & retornaSqlEmpresa() & " AND NomExercici='" & nomExercici & "' LIMIT 1",
                                  con.myCon)
        dt.Fill(dsExercici, "ExerciciAnt")
        If dsExercici.ExerciciAnt.Rows.Count > 0 Then
            Return dsExercici.ExerciciAnt.Rows(0).Item("DataFinal")
        Else
            Return Rutines.donamDataMaxExer
        End If
    End Function

    Private Function retornaSqlExerciciVariant() As String
        Dim outSql As String = ""

        If retornaExerAnt("NomExercici") <> "" Then
            ' Limits the closing query to selectedAny, the year retornaSql set just before the
            ' call; retornaExerAnt is only checked for a non-empty name.
            outSql = " AND (m.NomExercici = '" & selectedAny & "')"
        End If

        Return outSql
    End Function

    ''' <summary>
    ''' Sets the range to the month of GV.GVDates: on day 17, AddDays(-16) gives the 1st, and one
    ''' month later minus a day gives the month's last day. Unchecking cbDesdInici re-enables
    ''' cbSenseSdoAnt through its handler.
    ''' </summary>
    Private Sub cbMesActual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMesActual.CheckedChanged
        If cbMesActual.Checked = True Then
            cbMovDates.Checked = True
            DataMinOp.Value = GV.GVDates.AddDays(-GV.GVDates.Day + 1).ToString("dd/M/yyyy")
            DataMaxOp.Value = DataMinOp.Value.AddMonths(1).AddDays(-1).ToString("dd/M/yyyy")
            cbMesActual.Checked = True
            cbDesdInici.Checked = False
            cbSenseSdoAnt.Enabled = True
        Else
            cbSenseSdoAnt.Enabled = True
        End If
    End Sub

    Private Sub cbSenseSdoAnt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSenseSdoAnt.CheckedChanged
        If cbSenseSdoAnt.Checked Then
            ' With the range starting at Rutines.donamDataMinExer, a date-filtered retornaSql adds
            ' no opening balance either.
            DataMinOp.Value = Rutines.donamDataMinExer
            DataMaxOp.Value = Rutines.donamDataMaxExer
        End If
    End Sub

    Private Sub cbDesdInici_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDesdInici.CheckedChanged
        ' Starts the range at the company's earliest year, or at Rutines.donamDataMinExer if that
        ' query fails or finds nothing, and ends it at Rutines.donamDataMaxExer. cbSenseSdoAnt is
        ' cleared and disabled so the opening balance stays in.
        If cbDesdInici.Checked Then
            Dim myR As MySqlDataReader
            Dim dataInici As Date
            Try
                myR = con.executaSelect("SELECT DataInici FROM exercicis WHERE " & retornaSqlEmpresa() & " ORDER BY DataInici ASC LIMIT 1")
                If myR.HasRows Then
                    While myR.Read
                        dataInici = myR.GetValue(0)
                    End While
                Else
                    dataInici = Rutines.donamDataMinExer
                End If
            Catch ex As Exception
                dataInici = Rutines.donamDataMinExer
            End Try

            DataMinOp.Value = dataInici.ToString("dd/MM/yyy")
            DataMaxOp.Value = Rutines.donamDataMaxExer
            cbDesdInici.Checked = True
            cbMovDates.Checked = True
            cbMesActual.Checked = False
            cbSenseSdoAnt.Checked = False
            cbSenseSdoAnt.Enabled = False
            ' myR is still Nothing when executaSelect throws, hence the check before closing it.
            If myR IsNot Nothing Then
                myR.Close()
            End If
        Else
            cbSenseSdoAnt.Enabled = True
        End If
    End Sub

    Private Sub cbAnyAnterior_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAnyAnterior.CheckedChanged
        ' Forces date order and clears and locks the operation bounds, then sets the range from
        ' one year before DataMin to DataMax. Unchecking unlocks the bounds and resets the range
        ' to the Rutines limits.
        If cbAnyAnterior.Checked Then
            RbData.Checked = True
            GroupBox4.Enabled = False
            TxtOpMin.Text = ""
            TxtOpMax.Text = ""
            TxtOpMin.Enabled = False
            TxtOpMax.Enabled = False
            cbMovDates.Checked = True
            DataMinOp.Value = DataMin.Value.AddYears(-1)
            DataMaxOp.Value = DataMax.Value
            DataMinOp.Focus()
        Else
            GroupBox4.Enabled = True
            TxtOpMin.Enabled = True
            TxtOpMax.Enabled = True
            DataMinOp.Value = Rutines.donamDataMinExer
            DataMaxOp.Value = Rutines.donamDataMaxExer
        End If
    End Sub

#End Region

End Class
