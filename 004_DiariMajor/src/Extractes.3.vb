Imports ClassesBd.Formularis.GeneralFrm
Imports Infragistics.Win.UltraWinCalcManager.CalculationState
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Shared
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports Fitxers.ExportarExcel
Imports ClassesBd.Classes
Imports GlobalVars
Imports Log
Partial Public Class Extractes
    Inherits System.Windows.Forms.Form

#Region "Fer el sql"
    ''' <summary>
    ''' Builds the filter for the extract into the shared field sql (and, when needed, the derived
    ''' table in subConsulta) from the form's controls, and sets opcComptes. The pieces are added in
    ''' a fixed order: accounts, accounts with movements, currency, journal, cost centre,
    ''' reconciliation state, and finally the operation date and number ranges. Each piece checks
    ''' what came before it to decide whether it needs a leading "And".
    ''' </summary>
    Private Sub MuntarSql()
        sql = ""
        Dim sql2 As String = ""
        Dim sql3 As String = ""
        Dim sql4 As String = ""
        Dim sql5 As String = ""
        Dim sql6 As String = ""
        ' Spaces are removed and the text is escaped with EscapaText, because the account limits
        ' are pasted into single-quoted SQL literals.
        Dim compteMin As String = EscapaText(TxtCompteMin.Text.Replace(" ", ""))
        Dim compteMax As String = EscapaText(TxtCompteMax.Text.Replace(" ", ""))
        ' Runs before the DsGeneral.PlaCompte lookups in the Try block below.
        OmplirdsPlaCompte("")

        ' Cleared on every run so that a derived table from an earlier run cannot remain when
        ' RDComptesMoviment is not checked.
        subConsulta = ""

        Try
            ' Both limits are treated as parent accounts when some rows of PlaCompte have them as
            ' CompteSuperior. The filter is built from the raw text, so non-numeric input can
            ' raise the SyntaxErrorException caught below. Because the operator is And rather than
            ' AndAlso, both Select calls run.
            If TxtCompteMin.Text.Replace(" ", "") <> "" AndAlso TxtCompteMax.Text.Replace(" ", "") <> "" AndAlso (DsGeneral.PlaCompte.Select("CompteSuperior=" & TxtCompteMin.Text, "Compte").Length > 0 And DsGeneral.PlaCompte.Select("Comptesuperior=" & TxtCompteMax.Text, "Compte").Length > 0) Then
                If TxtCompteMin.Text.Replace(" ", "") <> TxtCompteMax.Text.Replace(" ", "") Then
                    ' For two different parents, the clause matches accounts starting with either
                    ' prefix, plus every account from compteMin up to the largest account that
                    ' starts with the upper prefix (from MAXCompte). For example, 43 and 47 match
                    ' 43%, 47% and the range from '43' up to the highest 47xxxx account.
                    sql2 = "((Cast(m.Compte as char) Like'" & compteMin & "%' or cast(m.Compte as char) Like'" & compteMax & "%') or  (m.Compte Between '" & compteMin & "' And '" & MAXCompte() & "')) "
                Else
                    ' When both parents are the same, a prefix match on that one account is
                    ' enough.
                    sql2 = "(cast(m.Compte as char) Like '" & compteMin & "%') "
                End If
            Else
                ' For detail accounts the clause is a plain range. When only one limit is given,
                ' the range collapses to that single account, for example Between '4300001' And
                ' '4300001'.
                If TxtCompteMin.Text.Replace(" ", "") <> "" And TxtCompteMax.Text.Replace(" ", "") <> "" Then
                    sql2 = "(m.Compte Between '" & compteMin & "' And '" & compteMax & "')"
                ElseIf TxtCompteMin.Text.Replace(" ", "") <> "" Then
                    sql2 = "(m.Compte Between '" & compteMin & "' And '" & compteMin & "') "
                ElseIf TxtCompteMax.Text.Replace(" ", "") <> "" Then
                    sql2 = "(m.Compte Between '" & compteMax & "' And '" & compteMax & "') "
                End If
            End If
            ' The clause is wrapped in parentheses only when some account limit was typed;
            ' otherwise sql stays empty here.
            If TxtCompteMin.Text.Replace(" ", "") <> "" Or TxtCompteMax.Text.Replace(" ", "") <> "" Then
                sql = "(" & sql2 & ")"
            End If
        Catch ex As SyntaxErrorException
            Exit Sub
        End Try

        ' The derived table scom lists each account that has entries with state Diari or Tancat in
        ' the current company and exercise, dated between DataMin and DataMax. Dates is text in
        ' dd/MM/yyyy form, so the substrings rebuild it as yyyy-MM-dd before the cast.
        If RDComptesMoviment.Checked = True Then
            subConsulta = ",(" & _
                        "Select p.compte from major p where (cast(concat(substring(p.Dates,7,4),'-',substring(p.Dates,4,2),'-',Substring(p.Dates,1,2))as date) between cast('" & DataMin.Value.ToString("yyyy/MM/dd") & "' as date) And cast('" & DataMax.Value.ToString("yyyy/MM/dd") & "' as date)) And (p.IdEmpresa=" & GV.GVIdEmpresa & " And (p.EstatOperacio='Diari' or p.EstatOperacio='Tancat') and ( p.NomExercici='" & GV.GVNomExercici & "')) group by p.compte) scom"
            ' subConsulta begins with a comma so that it joins the FROM list; this condition then
            ' keeps only the movements of the accounts in scom.
            sql3 = " m.compte=scom.Compte "
            If sql2 <> "" And sql3 <> "" Then
                sql &= " And " & sql3
            ElseIf sql3 <> "" Then
                sql &= sql3
            End If
            ' The numeric code records the account option for other code: 2 means accounts with
            ' movements, 3 means accounts with a balance, and 1 means all accounts.
            opcComptes = 2
        ElseIf RDComptesSaldo.Checked = True Then
            opcComptes = 3
        Else
            opcComptes = 1
        End If

        Try
            ' In multi-currency mode the selected CbDivisa value is used, falling back to currency
            ' 1 when it is empty and Divises has rows. In single-currency mode it is always 1. Any
            ' error leaves sql4 empty, so no currency filter is added.
            If Rutines.GetIsMultiMoneda() Then
                sql4 = CbDivisa.SelectedValue
                Try
                    If DsGeneral.Divises.Rows.Count > 0 Then
                        If String.IsNullOrEmpty(sql4) Then
                            sql4 = 1
                        End If
                    End If
                Catch ex As Exception

                End Try
            Else
                sql4 = 1
            End If
        Catch exp As Exception
            sql4 = ""
        End Try

        Try
            ' If sql4 is Nothing (nothing selected and no Divises rows), sql4.ToString throws. The
            ' NullReferenceException is caught, so the currency clause is simply left out.
            If (sql2 <> "" Or sql3 <> "") And sql4.ToString & "" <> "" Then
                sql &= " And (m.Moneda='" & sql4 & "') "
            ElseIf sql4 <> "" Then
                sql &= " (m.Moneda='" & sql4 & "') "
            End If
        Catch exp As NullReferenceException

        End Try

        ' Keeps only entries whose Clau belongs to a concept of the selected journal. With no
        ' selection, SelectedValue is Nothing; VB compares that as equal to "", so no clause is
        ' added.
        sql5 = CbDiaris.SelectedValue
        If (sql3 <> "" Or sql4 <> "" Or sql2 <> "") And sql5 <> "" Then
            sql &= " And (m.Clau in (Select Clau From concepte Where Diari=" & sql5 & "))"
        ElseIf sql5 <> "" Then
            sql &= " (m.Clau in (Select Clau From concepte Where Diari=" & sql5 & "))"
        End If

        ' The cost centre is filtered only when iniConf made the combo visible, and it matches by
        ' prefix with Like.
        If CBCentreCost.Visible = True Then
            If Not CBCentreCost.SelectedValue Is Nothing Then
                If sql <> "" Then
                    sql &= " And"
                End If
                sql &= " m.CentreCost like '" & CBCentreCost.SelectedValue & "%'"
            End If
        End If
        ' RbCompost keeps only unreconciled entries, where conciliat is null or empty. RbConciliat
        ' keeps only reconciled ones. Any other choice adds no reconciliation filter.
        If (RbCompost.Checked = True) Then
            If sql <> "" Then
                sql &= " AND (m.conciliat is null or m.conciliat='')"
            Else
                sql = " (m.conciliat is null or m.conciliat='')"
            End If
        ElseIf (RbConciliat.Checked = True) Then
            If sql <> "" Then
                sql &= " AND (m.conciliat is not null and m.conciliat<>'')"
            Else
                sql = " (m.conciliat is not null and m.conciliat<>'')"
            End If
        End If

        ' The operation date range uses the unaliased Dates column, rebuilt from dd/MM/yyyy the
        ' same way as in the subquery.
        If cbMovDates.Checked Then
            sql6 = " and (cast(concat(substring(Dates,7,4),'-',substring(Dates,4,2),'-',Substring(Dates,1,2))as date)>=cast('" & DataMinOp.Value.ToString("yyyy/MM/dd") & "' as date) and cast(concat(substring(Dates,7,4),'-',substring(Dates,4,2),'-',Substring(Dates,1,2))as date)<=cast('" & DataMaxOp.Value.ToString("yyyy/MM/dd") & "' as date)) "
        End If

        ' Each of the four combinations of filled or blank limits adds an Operacio clause. A blank
        ' limit is replaced by the first or last operation number of the exercise. As a result
        ' sql6 always starts with " and", so the finished fragment ends with conditions that
        ' follow whatever precedes them.
        If TxtOpMin.Text <> "" And TxtOpMax.Text <> "" Then
            sql6 &= " and (Operacio between '" & EscapaText(TxtOpMin.Text) & "' and '" & EscapaText(TxtOpMax.Text) & "') "
        ElseIf TxtOpMin.Text = "" And TxtOpMax.Text = "" Then
            sql6 &= " and (Operacio between " & opeMin("") & " and " & opeMax("") & ") "
        ElseIf TxtOpMin.Text <> "" Then
            sql6 &= " and (Operacio between '" & EscapaText(TxtOpMin.Text) & "' and " & opeMax("") & ") "
        ElseIf TxtOpMax.Text <> "" Then
            sql6 &= " and (Operacio between " & opeMin("") & " and '" & EscapaText(TxtOpMax.Text) & "') "
        End If

        sql &= sql6

        ' The finished fragment is written to the log under the tag "EXT MU".
        escriuLiniaLog("EXT MU", sql)
    End Sub

    Private Function EscapaText(ByVal txt As String) As String
        ' MySqlHelper.EscapeString escapes quotes and backslashes so the text can sit inside a
        ' single-quoted literal.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(txt)
    End Function

    ''' <summary>
    ''' Returns the highest account of the current company and exercise whose leading digits equal
    ''' TxtCompteMax. For example, "47" compares Substring(Compte,1,2) with '47'. The maximum is
    ''' taken over the text form of the account, and the result is converted to Integer.
    ''' </summary>
    Private Function MAXCompte() As Integer
        Dim dr As MySql.Data.MySqlClient.MySqlDataReader

        Dim retorn As Integer = 0

        Try
            dr = con.executaSelect("Select Max(Cast(Compte as char)) From placompte Where (idempresa=" & GV.GVIdEmpresa & " And NomExercici='" & GV.GVNomExercici & "') and Substring(Cast(Compte as char),1," & TxtCompteMax.Text.Replace(" ", "").Length & ")='" & EscapaText(TxtCompteMax.Text) & "'")
            ' MAX without GROUP BY returns one row even when nothing matches. Its NULL value
            ' cannot be converted to Integer, so the Catch falls back to the typed upper limit.
            If dr.HasRows Then
                While dr.Read
                    retorn = dr.GetValue(0)
                End While
            Else
                retorn = TxtCompteMax.Text
            End If

        Catch ex As Exception
            retorn = TxtCompteMax.Text
        End Try
        ' The reader is closed in its own Try; dr is still Nothing if executaSelect threw before
        ' returning.
        Try
            If Not dr Is Nothing Then
                dr.Close()
            End If
        Catch ex As Exception
            retorn = TxtCompteMax.Text
        End Try
        Return retorn
    End Function

    ''' <summary>
    ''' Removes spaces from both account boxes and checks that each typed account exists in
    ''' DsGeneral.PlaCompte, showing a message when one does not. It only warns and does not stop
    ''' the caller.
    ''' </summary>
    Private Sub ComprovarComptes()
        Dim d As Integer
        Dim h As Integer

        TxtCompteMin.Text = TxtCompteMin.Text.Replace(" ", "")
        TxtCompteMax.Text = TxtCompteMax.Text.Replace(" ", "")

        If Not String.IsNullOrEmpty(TxtCompteMin.Text) Then
            If Not DsGeneral.PlaCompte.FindByCompte(TxtCompteMin.Text) Is Nothing Then
                d = TxtCompteMin.Text.Length
            Else
                MsgBox("Compte inferior inexistent!")
            End If
        End If

        If Not String.IsNullOrEmpty(TxtCompteMax.Text) Then
            If Not DsGeneral.PlaCompte.FindByCompte(TxtCompteMax.Text) Is Nothing Then
                h = TxtCompteMax.Text.Length
            Else
                MsgBox("Compte superior inexistent!")
            End If
        End If

        ' d and h stay 0 for an empty or unknown account, so the level check runs only when both
        ' accounts exist. For example, "43" and "4300001" have lengths 2 and 7, which shows the
        ' message.
        If d <> 0 And h <> 0 And h <> d Then
            MsgBox("Els comptes han de ser del mateix nivell")
        End If
    End Sub

    ''' <summary>
    ''' Returns the ORDER BY for the extract: by operation and entry (Apunt) with RbNum, or by the
    ''' date rebuilt from dd/MM/yyyy, then operation and entry, with RbData. It returns "" when
    ''' neither is checked. With RDComptesMoviment it also sorts by scom.Compte, which exists only
    ''' when subConsulta from MuntarSql is in the query.
    ''' </summary>
    Private Function ordreSql() As String
        Dim ordre As String = ""
        Dim sqlcom As String = ""

        If RDComptesMoviment.Checked = True Then
            sqlcom = ", scom.Compte "
        End If

        If RbNum.Checked = True Then
            ordre = " Order By m.Operacio ASC, m.Apunt " & sqlcom
        ElseIf RbData.Checked = True Then

            ordre = " Order By cast(concat(substring(m.Dates,7,4),'-',substring(m.Dates,4,2),'-',Substring(m.Dates,1,2))as date) ASC, m.Operacio, m.Apunt " & sqlcom
        End If

        Return ordre
    End Function

    ''' <summary>
    ''' Returns the lowest Operacio of the current exercise and company as unquoted integer text,
    ''' which MuntarSql places directly inside its Between clause. It returns "" when there are no
    ''' rows or when a MySqlException is swallowed.
    ''' </summary>
    Private Function opeMin(ByVal txt As String) As String
        Dim dAd As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim ds As New DsDades
        Dim sql As String
        Dim ope As String = ""

        ' Turning off constraints lets the single-column result load into the typed Major table
        ' without its constraints being checked.
        ds.EnforceConstraints = False


        sql = "Select Operacio From major Where NomExercici=@NomExercici and IdEmpresa=@IdEmpresa Group by operacio order by operacio limit 1"

        Try
            dAd = New MySql.Data.MySqlClient.MySqlDataAdapter(sql, con.myCon)
            dAd.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            dAd.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)

            dAd.Fill(ds, "Major")

        Catch ex As MySql.Data.MySqlClient.MySqlException

        End Try

        If ds.Major.Count > 0 Then
            ope = CInt(ds.Major.Rows(0).Item("operacio")).ToString
        End If

        Return ope

    End Function

    ''' <summary>
    ''' Mirrors opeMin, but sorts descending to get the highest Operacio of the exercise.
    ''' </summary>
    Private Function opeMax(ByVal txt As String) As String
        Dim dAd As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim ds As New DsDades
        Dim sql As String
        Dim ope As String = ""

        ds.EnforceConstraints = False

        sql = "Select Operacio From major Where NomExercici=@NomExercici and IdEmpresa=@IdEmpresa Group by operacio order by operacio desc limit 1"

        Try
            dAd = New MySql.Data.MySqlClient.MySqlDataAdapter(sql, con.myCon)
            dAd.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            dAd.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)

            dAd.Fill(ds, "Major")

        Catch ex As MySql.Data.MySqlClient.MySqlException

        End Try

        ' The value is passed through CInt so the text has no decimal part.
        If ds.Major.Count > 0 Then
            ope = CInt(ds.Major.Rows(0).Item("operacio")).ToString
        End If

        Return ope


    End Function

    'Pre: -
    'Post: Retorna el Saldo del període i en paràmetres el Total Debit i Credit
    Private Function calculSal() As Double

        ' Sums debit and credit over the entries outside the selection: dated before DataMinOp or
        ' after DataMaxOp and, when both operation limits are typed, numbered outside that range.
        ' Both totals go into the shared fields.
        Dim whClauOp As String = ""
        Dim whClauData As String = ""
        Dim whClauComp As String = ""
        Dim sql As String = ""

        TotalDebit = 0
        TotalCredit = 0
        totalAcumulat = 0

        ' The account clause is added only when both limits are typed. Equal limits filter a
        ' single account, and @CompteMax is then passed but not referenced.
        If TxtCompteMin.Text.Replace(" ", "") <> "" And TxtCompteMax.Text.Replace(" ", "") <> "" Then

            If TxtCompteMin.Text = TxtCompteMax.Text Then
                whClauComp = " And Compte=@CompteMin"
            Else
                whClauComp = " And (Compte Between @CompteMin And @CompteMax) "
            End If
        End If

        If TxtOpMax.Text.Replace(" ", "") <> "" And TxtOpMin.Text.Replace(" ", "") <> "" Then
            whClauOp = " Operacio>@OpMax Or Operacio<@OpMin"
        Else
            whClauOp = ""
        End If

        ' whClauData is never empty, so the query is built by the first branch when no operation
        ' limits are typed, and by the third branch when both are typed.
        whClauData = "(cast(concat(substring(Dates,7,4),'-',substring(Dates,4,2),'-',Substring(Dates,1,2))as date)<cast('" & DataMinOp.Value.ToString("yyyy/MM/dd") & "' as date) or cast(concat(substring(Dates,7,4),'-',substring(Dates,4,2),'-',Substring(Dates,1,2))as date)>cast('" & DataMaxOp.Value.ToString("yyyy/MM/dd") & "' as date)) "

        If whClauOp = "" Then
            sql = "Select Sum(Debit) as TD,Sum(Credit) as TC From major Where " & whClauData & " And NomExercici=@NomExercici and IdEmpresa=@IdEmpresa" & whClauComp
        ElseIf whClauData = "" Then
            sql = "Select Sum(Debit)as TD,Sum(Credit)as TC From major Where (" & whClauOp & ") And  NomExercici=@NomExercici and IdEmpresa=@IdEmpresa" & whClauComp
        Else
            sql = "Select Sum(Debit)as TD,Sum(Credit)as TC From major Where (" & whClauOp & ") And " & whClauData & " And NomExercici=@NomExercici And IdEmpresa=@IdEmpresa" & whClauComp
        End If

        DTemp = New MySql.Data.MySqlClient.MySqlDataAdapter(sql, con.myCon)
        DTemp.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        DTemp.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        If whClauComp <> "" Then
            DTemp.SelectCommand.Parameters.AddWithValue("@CompteMin", TxtCompteMin.Text.Replace(" ", ""))
            DTemp.SelectCommand.Parameters.AddWithValue("@CompteMax", TxtCompteMax.Text.Replace(" ", ""))
        End If
        If whClauOp <> "" Then
            DTemp.SelectCommand.Parameters.AddWithValue("@OpMax", TxtOpMax.Text)
            DTemp.SelectCommand.Parameters.AddWithValue("@OpMin", TxtOpMin.Text)
        End If
        ' The result lands in DsGeneral's Temporal table, and row 0 is read from it.
        DTemp.Fill(DsGeneral, "Temporal")
        Try
            ' SUM over no rows gives NULL; converting it to Double throws, and the total becomes
            ' 0.
            TotalDebit = DsGeneral.Tables("Temporal").Rows(0).Item(0)
        Catch ex As Exception
            TotalDebit = 0
        End Try
        Try
            TotalCredit = DsGeneral.Tables("Temporal").Rows(0).Item(1)
        Catch ex As Exception
            TotalCredit = 0
        End Try
        ' The balance is credit minus debit. For example, TD 1500 and TC 1200 give -300.
        totalAcumulat = TotalCredit - TotalDebit
        Return totalAcumulat

    End Function

    'pre: -
    'post: Retorna la data del moviment màxima segons la selecció de cada extracte. Si no s'ha escollit moviment per data s'agafa una data que 
    'segur no sigui la màxima de la bd
    Private Function DtesMax(ByVal txt As String) As String
        If cbMovDates.Checked Then
            Return txt
        Else
            ' Both fixed limits use the same yyyy/MM/dd form that the other methods pass to
            ' cast(... as date).
            Return "2300/01/01" 'Data remota
        End If
    End Function

    'pre: -
    'post: Retorna la data del moviment mínima segons la selecció de cada extracte. Si no s'ha escollit moviment per data s'agafa una data que 
    'segur no sigui la mínima de la bd
    Private Function DtesMin(ByVal txt As String) As String
        If cbMovDates.Checked Then
            Return txt
        Else
            Return "1900/01/01"
        End If
    End Function

    ''' <summary>
    ''' Returns the journal name shown in CbDiaris rather than its value. SelectAll is needed
    ''' because SelectedText returns only the highlighted part of the text.
    ''' </summary>
    Private Function DiarirTXT() As String
        Dim sql As String

        Try
            CbDiaris.SelectAll()
            If Not String.IsNullOrEmpty(CbDiaris.SelectedText) Then
                sql = CbDiaris.SelectedText
            Else
                sql = ""
            End If
        Catch ex As Exception
            sql = ""
        End Try

        Return sql
    End Function

    ''' <summary>
    ''' Sets both date ranges to the bounds of the exercise reported by Rutines. The cost-centre
    ''' combo is shown only when the first Configuracio row has CentreCost greater than 0. The
    ''' currency combo and its label are shown only in multi-currency mode, preselecting currency 1.
    ''' </summary>
    Private Sub iniConf()
        DataMin.Value = Rutines.donamDataMinExer()
        DataMax.Value = Rutines.donamDataMaxExer()

        DataMaxOp.Value = DataMax.Value
        DataMinOp.Value = DataMin.Value

        ' Assumes Configuracio has at least one row.
        If DsGeneral.Configuracio.Rows(0).Item("CentreCost") <= 0 Then
            LCentreCost.Visible = False
            CBCentreCost.Visible = False
        Else
            LCentreCost.Visible = True
            CBCentreCost.Visible = True
            CBCentreCost.SelectedIndex = -1
        End If

        Try
            If Rutines.GetIsMultiMoneda() Then
                CbDivisa.Visible = True
                Label12.Visible = True
                Try
                    CbDivisa.SelectedValue = 1L
                Catch ex As Exception

                End Try
            Else
                CbDivisa.Visible = False
                Label12.Visible = False

            End If
        Catch exp As Exception

        End Try

        Try
            If Rutines.GetIsMultiMoneda() Then
                CbDivisa.Visible = True
                Label12.Visible = True
                Try
                    CbDivisa.SelectedValue = 1L
                Catch ex As Exception

                End Try

            Else
                CbDivisa.Visible = False
                Label12.Visible = False

            End If
        Catch exp As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Default options: balance evolution on, no reconciliation filter, ordering by date, and
    ''' CBSalt off.
    ''' </summary>
    Private Sub paramDefault()
        RbSalSi.Checked = True
        RbComplert.Checked = True
        RbNum.Checked = False
        RbData.Checked = True
        CBSalt.Checked = False
    End Sub

    ''' <summary>
    ''' Resets the form to its starting state. A combo with SelectedIndex -1 gives a Nothing
    ''' SelectedValue, which MuntarSql treats as no journal filter.
    ''' </summary>
    Private Sub netejaTot()

        Try
            CbDiaris.ResetText()
            CbDiaris.SelectedIndex = -1
        Catch ex As Exception

        End Try

        Try
            CbDivisa.ResetText()
            CbDivisa.SelectedIndex = -1
        Catch ex As Exception

        End Try


        TxtCompteMax.Text = ""
        TxtCompteMin.Text = ""
        TxtDescComp1.Text = ""
        TxtDescComp2.Text = ""

        DataMin.Text = ""
        DataMax.Text = ""

        TxtOpMax.Text = ""
        TxtOpMin.Text = ""

        subConsulta = ""

        TotalDebit = 0
        TotalCredit = 0

        RBColumnesComplert.Checked = True

        ' iniConf runs after the date texts are cleared, so DataMin, DataMax and the operation
        ' dates are set back to the exercise bounds. CbDivisa goes back to currency 1 in
        ' multi-currency mode.
        iniConf()

        Try
            CBCentreCost.SelectedIndex = -1
        Catch ex As Exception

        End Try

        RbComplert.Checked = True
        RbCompost.Checked = False
        RbData.Checked = True
        RbSalNo.Checked = False
        RbSalSi.Checked = True
        RbNum.Checked = False
        RDComptesMoviment.Checked = False
        RDComptesSaldo.Checked = False
        RDTotsElsComptes.Checked = True

        DataMin.Enabled = False
        DataMax.Enabled = False
        cbSenseSdoAnt.Checked = False
        cbMesActual.Checked = False
        ' Shows the month name and the two-digit year of GV.GVDates in the label.
        cbMesActual.Text = "Mes actual (" & GV.GVDates.ToString("MMMM´yy") & ")"
        ' cbMovDates starts checked, so the operation date range in MuntarSql and calculSal
        ' applies by default.
        cbMovDates.Checked = True
        DataMinOp.Enabled = True
        DataMaxOp.Enabled = True
        cbDesdInici.Checked = False
        cbAnyAnterior.Checked = False
        TxtCompteMin.Focus()

    End Sub

    ''' <summary>
    ''' Returns a string of zeros only, sized from a target length of 7. The loop runs long2 + 1
    ''' times after the initial "0", so "43" gives long2 = 5 and seven zeros. Text of eight or more
    ''' characters makes the loop run zero times and returns "0".
    ''' </summary>
    Private Function concatenarZeros(ByVal txt As String) As String
        Dim zeros As String = "0"
        Dim n As Integer = 0
        Dim long1 As Integer = 7
        Dim long2 As Integer = 0

        long2 = long1 - txt.Length


        For n = 0 To long2
            zeros &= 0
        Next

        Return zeros

    End Function

    ''' <summary>
    ''' Restores the saved extract options from My.Settings. An unknown ConciliacioEx value selects
    ''' RbCompost, and a SelColumEx other than 1, 2 or 3 selects complete columns.
    ''' </summary>
    Private Sub CarregarParam()

        With My.Settings
            If .OrdenacioEx = True Then
                RbNum.Checked = True
            Else
                RbData.Checked = True
            End If

            If .ConciliacioEx = "Complert" Then
                RbComplert.Checked = True
            ElseIf .ConciliacioEx = "Compost" Then
                RbCompost.Checked = True
            ElseIf .ConciliacioEx = "Conciliat" Then
                RbConciliat.Checked = True
            Else
                RbCompost.Checked = True
            End If

            If .EvoSalEx = True Then
                RbSalSi.Checked = True
            Else
                RbSalNo.Checked = True
            End If

            Select Case .SelColumEx
                Case 1
                    RBColumnesComplert.Checked = True
                Case 2
                    RBColumnesDebit.Checked = True
                Case 3
                    RBColumnesCredit.Checked = True
                Case Else
                    RBColumnesComplert.Checked = True
            End Select

            If .SelSalt = True Then
                CBSalt.Checked = True
            Else
                CBSalt.Checked = False
            End If

            If .SelComptApunts = True Then
                CBComptApunts.Checked = True
            Else
                CBComptApunts.Checked = False
            End If
        End With


    End Sub
#End Region

    ''' <summary>
    ''' The toolbar tool and the form button share this handler, and both pass 'v' to
    ''' executaExtracte.
    ''' </summary>
    Private Sub BtVisualitzar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBTVisualitzar.Click, BtVisualitzar.Click
        executaExtracte("v"c)
    End Sub

    ''' <summary>
    ''' Both print controls pass 'i' to executaExtracte.
    ''' </summary>
    Private Sub BtImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBTImprimir.Click, BtImprimir.Click
        executaExtracte("i"c)
    End Sub

    ''' <summary>
    ''' Both export controls pass 'e' to executaExtracte.
    ''' </summary>
    Private Sub BtExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTExportar.Click, BtExportar.Click
        executaExtracte("e"c)
    End Sub

End Class
