' Lets the user filter ledger entries in the major table for the current company (GV.GVIdEmpresa)
' and fiscal year (GV.GVNomExercici), then show, print or export them through ImpVisorDiari. The
' filters are operation range, dates, currency, account, concept key, user, description, journal,
' amount range and cost centre. On Shown the form checks that a fiscal year exists and loads
' lookup tables into DsGeneral and DatasetGral. IniConf then hides the filters the company does
' not use. MuntarSql turns the controls into a WHERE fragment in the shared Sql field, and llistar
' and BTGraellaApunts_Click read that field right after calling it. getSqlIGI wraps the fragment
' in joined, grouped queries for the invoice and IGI summary formats. When the form is built with
' a target G2MaskedTextBox, the grid button writes the full query into that box and closes the
' form.
Imports ClassesBd
Imports ClassesBd.UtilitatsBD
Imports MySql.Data.MySqlClient
Imports ClassesBd.RutinesUtilitaris
Imports GlobalVars
Imports ControlsNetHermes
Imports CrystalDecisions.Shared
Imports System.Globalization

Public Class Diari
    ''' <summary>
    ''' Connection used by every query here. It is set only by passarCon, so a form built with the
    ''' parameterless constructor must get passarCon before it is shown, because Diari_Shown calls
    ''' Rutines at once.
    ''' </summary>
    Dim con As UtilitatsBD
    Dim Rutines As RutinesUtilitaris
    ''' <summary>
    ''' Adapter shared by the fill methods and replaced on each fill. It holds no state between
    ''' calls.
    ''' </summary>
    Dim dt As MySqlDataAdapter
    ''' <summary>
    ''' Output of MuntarSql: a bare condition on alias a with no WHERE keyword, or empty when no
    ''' filter is set. llistar, getSqlIGI and BTGraellaApunts_Click read it, so it must be rebuilt
    ''' right before each use.
    ''' </summary>
    Dim Sql As String = ""
    ''' <summary>
    ''' Set only through the constructor, and only for values above 0.
    ''' </summary>
    Dim Opes As Integer = 0
    ''' <summary>
    ''' Box that receives the complete SELECT from BTGraellaApunts_Click. It stays Nothing unless
    ''' the third constructor was given a box.
    ''' </summary>
    Dim EASql As G2MaskedTextBox
    ''' <summary>
    ''' Created on first use by obrirCalc and closed with the form.
    ''' </summary>
    Dim Calculadora As Calculadora
    ''' <summary>
    ''' A space. Typing it in an account or account-description box opens the account help instead
    ''' of inserting the character.
    ''' </summary>
    Dim charAjuda As Char = " "

    ''' <summary>
    ''' Chooses the shape of getSqlIGI output: one row per entry, sums per account and IGI rate, or
    ''' the same sums labelled as the issued or received half of the IGI summary.
    ''' </summary>
    Private Enum tipusAgrupacio
        noAgrupat = 0
        agrupatCompte = 1
        resumIgi = 2
    End Enum

    ''' <summary>
    ''' Report layout handed to ImpVisorDiari. RetornaFormat derives it from the format radio
    ''' buttons.
    ''' </summary>
    Public Enum tipusFormatImpr
        normal = 0
        factRebudes = 1
        factEmeses = 2
        resumIGI = 3
    End Enum

    ''' <summary>
    ''' Wait window shown while llistar builds and opens a report. It is typed Object, so PRellotge,
    ''' Show and hide are resolved at run time.
    ''' </summary>
    Public espera As Object = New waitProcess
    Sub New()
        InitializeComponent()
    End Sub
    Sub New(ByVal connectar As UtilitatsBD)
        ' Chains to InitializeComponent first, so the controls exist before passarCon runs.
        Me.New()
        Me.passarCon(connectar)
    End Sub
    'Constructor que permet desde a plicació d'EA passar els paràmetres de selecció.
    Sub New(ByVal connectar As UtilitatsBD, ByVal Ope As Integer)
        Me.New(connectar)
        ' A value of zero or below leaves Opes at 0.
        If Ope > 0 Then Opes = Ope
    End Sub

    ''' <summary>
    ''' EsEA makes the grid button visible. The box is kept by reference, so BTGraellaApunts_Click
    ''' writes straight into the caller's control.
    ''' </summary>
    Sub New(ByVal connectar As UtilitatsBD, ByVal EsEA As Boolean, ByRef TXTSqlCanvi As G2MaskedTextBox)
        Me.New(connectar)
        If EsEA Then BTGraellaApunts.Visible = True
        If TXTSqlCanvi IsNot Nothing Then EASql = TXTSqlCanvi
    End Sub

    Sub passarCon(ByVal connectar As UtilitatsBD)
        con = connectar
        ' Utility routines share the same connection. Diari_Shown, IniConf and llistar all depend
        ' on them.
        Rutines = New RutinesUtilitaris(connectar)
    End Sub

    ''' <summary>
    ''' Fills the user combo with the distinct users that appear in major for this company and year.
    ''' Database errors are ignored, which leaves the combo as it was.
    ''' </summary>
    Private Sub carregaUsuaris()
        Dim DsAux As New DsAux
        Dim strSql As String = "SELECT DISTINCT Usuari FROM major WHERE IdEmpresa=" & GV.GVIdEmpresa & " AND NomExercici='" & GV.GVNomExercici & "'"

        Try
            Dim myAdapt As New MySqlDataAdapter(strSql, con.myCon)
            myAdapt.Fill(DsAux, "Usuaris")
            cbUsuari.DataSource = DsAux.Usuaris
            cbUsuari.DisplayMember = "Usuari"
            ' Text is cleared because MuntarSql filters on cbUsuari.Text, and binding would
            ' otherwise show the first user and apply it as a filter.
            cbUsuari.Text = ""
        Catch MyEx As MySqlException

        Catch e As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Load order matters: OmplirDs fills the currency, concept, journal and configuration tables,
    ''' and fills the operation range, before IniConf reads DsGeneral.Configuracio and
    ''' DsGeneral.Diaris.
    ''' </summary>
    Private Sub Diari_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Rutines.HiHaExercici() = False Then
            MsgBox("En la empresa actual no hi ha exercicis configurats")
            Me.Close()
        Else

            carregaUsuaris()
            Cursor.Current = Cursors.WaitCursor
            ' When currencies, concepts or the configuration row are missing, the form closes.
            ' OmplirDs has already shown the messages.
            If OmplirDs() = False Then
                Me.Close()
                Exit Sub
            End If

            OmplirCCost()
            IniConf()
            ' 0L selects the Totes row that OmplirDs adds with Id 0. MuntarSql reads the value "0"
            ' as no currency clause.
            If CbDivisa.Visible = True Then
                Try
                    CbDivisa.SelectedValue = 0L
                Catch ex As Exception
                    CbDivisa.SelectedValue = 0L
                End Try
            Else
                CbDivisa.SelectedValue = 0L
            End If
            ' Clears the journal choice so that the first search has no journal filter.
            CBDiari.ResetText()
            CBDiari.SelectedValue = 0
            Me.Text = Me.Text & " - " & con.getNomEmpresa
            TxtOpMin.Focus()
            Cursor.Current = Cursors.Default
        End If
    End Sub

    Private Sub Diari_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 opens the calculator and Ctrl+N clears every filter, the same as the New toolbar
        ' button.
        If e.KeyCode = Keys.F5 Then
            obrirCalc()
        Else
            If e.Control = True Then
                If e.KeyCode = Keys.N Then
                    netejaTot()
                End If
            End If
        End If
    End Sub

    Private Sub Diari_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The Try covers a calculator that was never opened, or was already closed.
        Try
            Me.Calculadora.Close()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Reloads the lookup tables from the database and returns False when currencies, concepts or
    ''' the configuration row are missing. Journals and cost centres may be empty. Each failed check
    ''' shows its own message, so one call can show several messages. It also refreshes the
    ''' operation range boxes through OmplirMaxMinOp.
    ''' </summary>
    Private Function OmplirDs() As Boolean
        Dim RetVal As Boolean = True
        With DsGeneral
            .Divises.Clear()
            .Diaris.Clear()
            .Conceptes.Clear()
            .Major.Clear()
            .CentreCost.Clear()
            .Configuracio.Clear()
            ' Constraints are off before rows are added, so the hand-made Totes row and the filled
            ' rows are not checked against the typed dataset's keys.
            .EnforceConstraints = False
            ' Adds the Totes entry for the currency combo, then forces its Id to 0. Fill counts
            ' only the rows it adds, so this row does not satisfy the check below.
            .Divises.AddDivisesRow("", "Totes", 1, Now.Date, "", GV.GVIdEmpresa, GV.GVNomExercici)
            .Divises.Rows(0).Item("Id") = 0
        End With

        dt = New MySqlDataAdapter("Select * From moneda Where NomExercici='" & GV.GVNomExercici & "' and idEmpresa=" & GV.GVIdEmpresa, con.myCon)
        If dt.Fill(DsGeneral, "Divises") <= 0 Then
            RetVal = False
            MsgBox("En la empresa actual no hi ha divises configurades")
        End If

        dt = New MySqlDataAdapter("Select * From concepte Where NomExercici='" & GV.GVNomExercici & "' and IdEmpresa=" & GV.GVIdEmpresa, con.myCon)
        If dt.Fill(DsGeneral, "Conceptes") <= 0 Then
            RetVal = False
            MsgBox("En la empresa actual no hi ha conceptes configurats")
        End If

        dt = New MySqlDataAdapter("Select * From diari Where IdEmpresa=" & GV.GVIdEmpresa, con.myCon)
        If dt.Fill(DsGeneral, "Diaris") <= 0 Then
        End If

        Me.OmplirMaxMinOp()

        dt = New MySqlDataAdapter("Select * From centrecostos Where idEmpresa=" & GV.GVIdEmpresa, con.myCon)
        If dt.Fill(DsGeneral, "CentreCost") <= 0 Then
        End If

        dt = New MySqlDataAdapter("Select * From configuracio Where IdEmpresa=" & GV.GVIdEmpresa, con.myCon)
        If dt.Fill(DsGeneral, "Configuracio") <= 0 Then
            RetVal = False
            MsgBox("En la empresa actual no hi ha configuració predeterminada")
        End If

        Return RetVal
    End Function
    ''' <summary>
    ''' Reads the lowest and highest Operacio for this company and year into the two range boxes. A
    ''' fresh search therefore covers every operation unless the user narrows it.
    ''' </summary>
    Private Sub OmplirMaxMinOp()
        Dim RowsMax As MySqlDataReader
        If RowsMax IsNot Nothing Then RowsMax.Close()
        Try
            RowsMax = con.executaSelect("Select Min(Operacio),Max(Operacio) From major Where NomExercici='" & GV.GVNomExercici & "' and IdEmpresa=" & GV.GVIdEmpresa)
            ' The aggregate query returns one row. Its values are NULL when the year has no
            ' entries, and then the boxes keep their current text.
            If RowsMax.HasRows Then
                Do While RowsMax.Read
                    If Not RowsMax.IsDBNull(0) Then
                        TxtOpMin.Text = RowsMax.GetValue(0)
                        ' The text is selected so that the first keystroke replaces the default
                        ' minimum.
                        TxtOpMin.SelectAll()
                    End If
                    If Not RowsMax.IsDBNull(1) Then
                        TxtOpMax.Text = RowsMax.GetValue(1)
                    End If
                Loop
            End If
        Catch ex As Exception
            If RowsMax IsNot Nothing Then RowsMax.Close()
        End Try
        If RowsMax IsNot Nothing Then RowsMax.Close()
    End Sub

    ''' <summary>
    ''' Loads placompte rows for this company and year into DsGeneral.PlaCompte and returns True
    ''' when at least one row came back. FiltreC is either empty or a condition ending in AND. For
    ''' example, " Compte Like'430%' AND" produces "Where  Compte Like'430%' AND(NomExercici=...)".
    ''' </summary>
    Private Function OmplirdsPlaCompte(ByVal FiltreC As String) As Boolean
        Dim Resp As Boolean = False
        Cursor.Current = Cursors.WaitCursor
        DsGeneral.PlaCompte.Clear()
        dt = New MySqlDataAdapter("Select * From placompte Where " & FiltreC & "(NomExercici='" & GV.GVNomExercici & "' and IdEmpresa=" & GV.GVIdEmpresa & ") ", con.myCon)
        Resp = dt.Fill(DsGeneral, "PlaCompte") > 0
        Cursor.Current = Cursors.Default
        Return Resp
    End Function

    ''' <summary>
    ''' Fills DatasetGral.CentreCost, ordered by Codi, for the cost-centre combo. This is separate
    ''' from the DsGeneral.CentreCost table that OmplirDs loads.
    ''' </summary>
    Public Sub OmplirCCost()
        DatasetGral.CentreCost.Clear()
        Try
            dt = New MySqlDataAdapter("Select * From centrecostos Where IdEmpresa=" & GV.GVIdEmpresa & " ORDER BY Codi ASC", con.myCon)
            dt.Fill(DatasetGral, "CentreCost")
        Catch ex As MySqlException
            MsgBox("Error sql: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds Sql clause by clause. Each clause is prefixed with " And " only when an earlier
    ''' clause exists, and each step checks its own list of earlier flags. Example: operations 10 to
    ''' 20, no dates, currency Totes, account "430" gives "(a.Operacio Between 10 And 20) And
    ''' a.Compte Like'430%' ". With compte2 set, the two account prefixes are joined with OR.
    ''' </summary>
    Public Sub MuntarSql(ByVal compte As String, Optional ByVal compte2 As String = "")
        Sql = ""
        Dim SqlCompte As String = "", SqlImports As String = "", SqlData As String = "", SqlMoneda As String = "", SqlConcepte As String = ""
        Dim SqlDescr As String = "", SqlDiari As String = ""
        ' Both account prefixes are escaped because they are put inside quoted LIKE patterns.
        compte = MySqlHelper.EscapeString(compte)
        compte2 = MySqlHelper.EscapeString(compte2)

        'Part de la sql lligada a les operacions
        If Not (TxtOpMin.Text = "") Then SqlCompte = "(a.Operacio Between " & literalNumeric(TxtOpMin.Text) & " And "
        ' With both bounds set, the range runs from min to max. With only one bound, the range
        ' collapses to that single value. For example, min 15 with max empty gives "Between 15 And
        ' 15".
        If Not (TxtOpMax.Text = "") Then
            If Not (SqlCompte = "") Then
                SqlCompte &= literalNumeric(TxtOpMax.Text) & ")"
            Else
                SqlCompte = "(a.Operacio Between " & literalNumeric(TxtOpMax.Text) & " And " & literalNumeric(TxtOpMax.Text) & ") "
            End If
        Else
            If Not (TxtOpMin.Text = "") Then SqlCompte = "(a.Operacio Between " & literalNumeric(TxtOpMin.Text) & " And " & literalNumeric(TxtOpMin.Text) & ") "
        End If

        'Si hi ha filtre d'operacions la consulta sql ha de contenir el filtre com a primer element, no com a segon
        If Not (TxtOpMin.Text = "") Or Not (TxtOpMax.Text = "") Then Sql = SqlCompte

        'Segona part de la sql lligada a les dates amb els registres
        If RdDates.Checked = True Then
            ' a.Dates is text in day/month/year order. Characters 7-10 give the year, 4-5 the
            ' month and 1-2 the day. They are rebuilt as year-month-day so that the value casts to
            ' a date. The two alternatives make one clause, in one pair of parentheses.
            SqlData = "((cast(concat(substring(a.Dates,7,4),'-',substring(a.Dates,4,2),'-',Substring(a.Dates,1,2))as date) between " &
                "cast('" & DataMin.Value.ToString("yyyy/MM/dd") & "' as date) And cast('" & DataMax.Value.ToString("yyyy/MM/dd") & "' as date)) " &
                " or (cast(concat(substring(a.Dates,7,4),'-',substring(a.Dates,4,2),'-',Substring(a.Dates,1,2))as date) between " &
                "cast('" & DataMin.Value.ToString("dd/MM/yyyy") & "' as date) And cast('" & DataMax.Value.ToString("dd/MM/yyyy") & "' as date))) "
        End If
        ' Operations and dates together are wrapped in one pair of parentheses.
        If Not (SqlCompte = "") And Not (SqlData = "") Then
            Sql = "(" & Sql & " And " & SqlData & ")"
        Else
            If Not SqlData = "" Then
                Sql &= SqlData
            End If
        End If
        'Clausula de moneda
        SqlMoneda = CbDivisa.SelectedValue
        Try
            If Not SqlMoneda = "0" Then
                If (Not SqlCompte = "" Or Not SqlData = "") And Not (SqlMoneda.ToString = "") Then
                    Sql &= " And a.Moneda='" & SqlMoneda & "' "
                Else
                    If Not (SqlMoneda = "") Then Sql &= " a.Moneda='" & SqlMoneda & "' "
                End If
            End If
        Catch ex As NullReferenceException

        End Try
        ' "Totes" adds no clause, so the clauses below must not count it.
        If SqlMoneda = "0" Then SqlMoneda = ""

        ' Account filter by prefix: "430" matches 430, 4300001 and so on.
        If compte2 = "" Then
            If (Not SqlCompte = "" Or Not SqlData = "" Or Not SqlMoneda = "") And Not (compte = "") Then
                Sql &= " And a.Compte Like'" & compte & "%' "
            Else
                If Not (compte = "") Then Sql &= " a.Compte LIKE'" & compte & "%' "
            End If
        Else
            If compte <> "" And compte2 <> "" Then
                If Sql <> "" Then Sql &= " and"
                Sql &= " ( a.Compte like '" & compte & "%' or a.Compte like '" & compte2 & "%') "
            End If
        End If

        SqlConcepte = TxtConcepte.Text

        ' Concept key is an exact match on a.Clau.
        If (Not SqlCompte = "" Or Not SqlData = "" Or Not SqlMoneda = "" Or Not compte = "") And Not SqlConcepte = "" Then
            Sql &= " And a.Clau='" & MySqlHelper.EscapeString(SqlConcepte) & "' "
        Else
            If Not SqlConcepte = "" Then Sql &= " a.Clau='" & MySqlHelper.EscapeString(SqlConcepte) & "' "
        End If

        ' The user filter takes the combo's text, so a name typed by hand also filters.
        If cbUsuari.Text <> "" Then
            If Not Sql = "" Then Sql &= " And "
            Sql &= " a.Usuari='" & MySqlHelper.EscapeString(cbUsuari.Text) & "' "
        End If

        SqlDescr = TxtDescripcio.Text
        ' Description is a substring match on a.Concepte.
        If Not Sql = "" And Not SqlDescr = "" Then
            Sql &= " And (a.Concepte like'%" & MySqlHelper.EscapeString(SqlDescr) & "%') "
        Else
            If Not SqlDescr = "" Then Sql &= " (a.Concepte like'%" & MySqlHelper.EscapeString(SqlDescr) & "%') "
        End If

        ' The journal value is inserted without quotes, as a number, into the subquery.
        SqlDiari = CBDiari.SelectedValue
        If Not Sql = "" And Not SqlDiari = "" Then
            ' Journal filter: keeps entries whose concept key belongs to the selected journal in
            ' the concepte table of the company and year.
            Sql &= " And a.Clau in (Select Clau From concepte Where Diari=" & SqlDiari & " And IdEmpresa=" & GV.GVIdEmpresa & " And NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "')"
        Else
            If Not SqlDiari = "" Then
                Sql &= " a.Clau in (Select Clau From concepte Where Diari=" & SqlDiari & " And IdEmpresa=" & GV.GVIdEmpresa & " And NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "')"
            End If
        End If

        '====================================
        'Condicions de la consulta per import
        '====================================

        If Not (TxtImpMin.Text = "") Then SqlImports = "((a.import Between " & literalNumeric(TxtImpMin.Text) & " And "
        ' Each amount bound is tested against the import, debit and credit columns, and any one of
        ' them may match. Example: min 100 and max 250 give "((a.import Between 100 And 250) or
        ' (a.Debit Between 100 And 250) or (a.Credit Between 100 And 250))". With a single bound
        ' the range starts at 0. TxtImpMin_LostFocus usually copies the minimum into the maximum
        ' first, which turns a single amount into an exact match.
        If Not (TxtImpMax.Text = "") Then
            If Not (SqlImports = "") Then
                SqlImports &= literalNumeric(TxtImpMax.Text) & ") or (a.Debit Between " & literalNumeric(TxtImpMin.Text) & " And " & literalNumeric(TxtImpMax.Text) & ") or (a.Credit Between " & literalNumeric(TxtImpMin.Text) & " And " & literalNumeric(TxtImpMax.Text) & ")) "
            Else
                SqlImports = "((a.import Between " & 0 & " And " & literalNumeric(TxtImpMax.Text) & ") or (a.Debit Between " & 0 & " And " & literalNumeric(TxtImpMax.Text) & ") or (a.Credit Between " & 0 & " And " & literalNumeric(TxtImpMax.Text) & ")) "
            End If
        Else
            If Not (TxtImpMin.Text = "") Then
                SqlImports = "((a.import Between " & 0 & " And " & literalNumeric(TxtImpMin.Text) & ") or (a.Debit Between " & 0 & " And " & literalNumeric(TxtImpMin.Text) & ") or (a.Credit Between " & 0 & " And " & literalNumeric(TxtImpMin.Text) & ")) "
            End If
        End If


        'ULL
        If Not (TxtImpMin.Text = "") Or Not (TxtImpMax.Text = "") Then
            ' The flag list leaves out the user and description filters. The check on Sql below
            ' still adds the And when only those filters were set.
            If Not (SqlCompte = "") Or Not (SqlData = "") Or Not (SqlMoneda = "") Or Not (compte = "") Or Not (SqlConcepte = "") Or Not (SqlDiari = "") Then
                Sql &= " And " & SqlImports
            Else
                If Not Sql = "" Then
                    Sql &= " And " & SqlImports
                Else
                    Sql &= SqlImports
                End If

            End If
        End If

        ' Lectura del CenterCost
        If (Me.CBCentreCost.Visible) AndAlso (Me.CBCentreCost.SelectedValue IsNot Nothing) Then

            If Not Sql = "" Then
                Sql &= " And a.CentreCost like '" & CBCentreCost.SelectedValue & "%'"
            Else
                Sql = "a.CentreCost like '" & CBCentreCost.SelectedValue & "%'"
            End If
        End If
        ' Logs the finished fragment under the DIA MU tag.
        Log.Log.escriuLiniaLog("DIA MU", Sql)
    End Sub
    ''' <summary>
    ''' Turns a typed number into an invariant SQL literal, reading a comma as the decimal point.
    ''' For example, "12,50" becomes "12.50". Text that does not parse becomes NULL, so the BETWEEN
    ''' matches nothing and the SQL text stays valid.
    ''' </summary>
    Private Function literalNumeric(ByVal text As String) As String
        Dim valor As Decimal
        If Decimal.TryParse(text.Replace(",", "."), NumberStyles.Float, CultureInfo.InvariantCulture, valor) Then
            Return valor.ToString(CultureInfo.InvariantCulture)
        End If
        Return "NULL"
    End Function
    ''' <summary>
    ''' Sort clause for the detail and invoice queries. Date order rebuilds the day/month/year text
    ''' in a.dates as year/month/day, the same way the date filter does.
    ''' </summary>
    Private Function RetornarOrdenacio() As String
        If RBOrdenaOperacio.Checked Then
            Return " Order by a.Operacio ASC, a.Apunt ASC "
        ElseIf RBOrdenaData.Checked Then
            Return " Order by Cast(concat(substring(a.dates,7,4),'/',substring(a.dates,4,2),'/',substring(a.dates,1,2)) as date) ASC, a.Operacio ASC, a.Apunt ASC "
        Else
            Return " Order by a.Operacio ASC "
        End If
    End Function
    ''' <summary>
    ''' When no format button is checked, the default value normal is returned.
    ''' </summary>
    Private Function RetornaFormat() As tipusFormatImpr
        Dim format As tipusFormatImpr
        If RBNormal.Checked Then
            format = tipusFormatImpr.normal
        ElseIf RBFactRebudes.Checked Then
            format = tipusFormatImpr.factRebudes
        ElseIf RBFactEmeses.Checked Then
            format = tipusFormatImpr.factEmeses
        ElseIf RBResumIgi.Checked Then
            format = tipusFormatImpr.resumIGI

        End If
        Return format
    End Function
    ''' <summary>
    ''' Gives the viewer the journal text for its header, or an empty string when there is no text
    ''' or reading it fails.
    ''' </summary>
    Private Function DiarirTXT() As String
        Dim TextDiari As String
        Try
            If Not String.IsNullOrEmpty(CBDiari.SelectedText) Then
                TextDiari = CBDiari.SelectedText
            Else
                TextDiari = ""
            End If
        Catch ex As Exception
            TextDiari = ""
        End Try
        Return TextDiari
    End Function
    ''' <summary>
    ''' Rejects a start date later than the end date, and rejects any non-empty amount that Double
    ''' cannot parse under the current culture. Every listing action and the grid button call it
    ''' first.
    ''' </summary>
    Private Function verificar() As Boolean
        Dim b As Boolean
        If (DataMin.Value > DataMax.Value) Then
            MsgBox("La data inicial no pot ser més gran que la data final!")
            b = False
        Else
            Try
                If Not (TxtImpMax.Text = "") Then
                    Dim valor1 = Double.Parse(TxtImpMax.Text)

                End If

                If Not (TxtImpMin.Text = "") Then
                    Dim valor2 = Double.Parse(TxtImpMin.Text)
                End If

                b = True
            Catch ex As Exception
                MsgBox("Imports amb format erroni")
                b = False
            End Try
        End If
        Return b
    End Function

    ''' <summary>
    ''' Hide followed by Show brings an existing calculator forward. When the calculator was never
    ''' created or was disposed, the call throws, and the Catch creates a new one with this form.
    ''' </summary>
    Private Sub obrirCalc()

        Try
            Me.Calculadora.Hide()
            Me.Calculadora.Show()
        Catch

            Me.Calculadora = New Calculadora(Me)
            Me.Calculadora.Show()
        End Try

    End Sub

    Private Sub TBTNou_Click(sender As Object, e As EventArgs) Handles TBTNou.Click
        netejaTot()
    End Sub

    Private Sub TxtCompte_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCompte.KeyPress
        ' Letters and symbols are dropped, while digits, "." and control keys pass. The "." is
        ' later expanded into zeros on focus loss.
        If Char.IsLetter(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Then e.KeyChar = ""
        If e.KeyChar = charAjuda Then
            e.KeyChar = ""
            ajudaCompte(TxtCompte, TxtDescCompte)
        End If
    End Sub

    Private Sub TxtDescCompte_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDescCompte.KeyPress
        If e.KeyChar = charAjuda Then
            e.KeyChar = ""
            ajudaCompte(TxtCompte, TxtDescCompte)
        End If
    End Sub

    ''' <summary>
    ''' Expands a "." into zeros, then shows the account's description when the code exists.
    ''' </summary>
    Private Sub TxtCompte_LostFocus(sender As Object, e As EventArgs) Handles TxtCompte.LostFocus
        If TxtCompte.Text.Contains(".") Then
            concatenarZeros(TxtCompte)
        End If

        getDescCompte(TxtCompte, TxtDescCompte)
    End Sub

    Private Sub TxtOpMax_LostFocus(sender As Object, e As EventArgs) Handles TxtOpMax.LostFocus
        Try
            If Not TxtOpMax.Text = "" And Not TxtOpMin.Text = "" Then
                ' When both operation bounds are numbers and the maximum is below the minimum,
                ' both are cleared. Non-numeric text makes CInt throw InvalidCastException, which
                ' is ignored.
                If CInt(TxtOpMax.Text) < CInt(TxtOpMin.Text) Then
                    TxtOpMax.Text = ""
                    TxtOpMin.Text = ""
                End If
            End If
        Catch ex As InvalidCastException

        End Try

    End Sub

    Private Sub BtAjudaCompte_Click(sender As Object, e As EventArgs) Handles BtAjudaCompte.Click
        ajudaCompte(TxtCompte, TxtDescCompte)
    End Sub

    Private Sub BtAjuda_Click_1(sender As Object, e As EventArgs) Handles BtAjuda.Click
        ajudaConceptes()
    End Sub

    ''' <summary>
    ''' Opens the concept help over every concept of this company and year. After the dialog closes
    ''' it reads the chosen key from AjudesPetites.Valors, then calls natejarVars on that holder.
    ''' </summary>
    Private Sub ajudaConceptes()
        Dim frmAC As AjudesPetites.AjudaConceptes
        If Not String.IsNullOrEmpty(TxtConcepte.Text) Then
            frmAC = New AjudesPetites.AjudaConceptes(con, "Select * From concepte Where NomExercici='" & GV.GVNomExercici & "' and IdEmpresa=" & GV.GVIdEmpresa)
            frmAC.ShowDialog()

            TxtConcepte.Text = AjudesPetites.Valors.getCconcepte()
        Else
            frmAC = New AjudesPetites.AjudaConceptes(con, "Select * From concepte Where NomExercici='" & GV.GVNomExercici & "' and IdEmpresa=" & GV.GVIdEmpresa)
            frmAC.ShowDialog()
            TxtConcepte.Text = AjudesPetites.Valors.getCconcepte()
        End If
        AjudesPetites.Valors.natejarVars()
    End Sub

    ''' <summary>
    ''' Shows journals as "Nom - Designacio". If a typed column is DBNull, the row accessor throws
    ''' and the item keeps its default text.
    ''' </summary>
    Private Sub CBDiari_Format(sender As Object, e As ListControlConvertEventArgs) Handles CBDiari.Format
        If TypeOf e.ListItem Is DataRowView Then
            Dim Diaris As DataRowView = e.ListItem
            If TypeOf Diaris.Row Is DsDades.DiarisRow Then
                Try
                    Dim RDiaris As DsDades.DiarisRow = Diaris.Row
                    e.Value = RDiaris.Nom & " - " & RDiaris.Designacio
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows cost centres as "Codi - Designacio", with the same fallback as the journal combo.
    ''' </summary>
    Private Sub CBCentreCost_Format(sender As Object, e As ListControlConvertEventArgs) Handles CBCentreCost.Format
        If TypeOf e.ListItem Is DataRowView Then
            Dim CentreCost As DataRowView = e.ListItem
            If TypeOf CentreCost.Row Is DataSetGeneral.DatasetGral.CentreCostRow Then
                Try
                    Dim RCentreCost As DataSetGeneral.DatasetGral.CentreCostRow = CentreCost.Row
                    e.Value = RCentreCost.Codi & " - " & RCentreCost.Designacio
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' The date pickers are enabled only while the option is checked. MuntarSql reads
    ''' RdDates.Checked, not the pickers' state.
    ''' </summary>
    Private Sub RdDates_Click(sender As Object, e As EventArgs) Handles RdDates.Click
        If RdDates.Checked = True Then
            DataMin.Enabled = True
            DataMax.Enabled = True
            DataMin.TabStop = True
            DataMax.TabStop = True
        Else
            DataMin.Enabled = False
            DataMax.Enabled = False
            DataMin.TabStop = False
            DataMax.TabStop = False
        End If

    End Sub

    Private Sub BtVisualitzar_Click(sender As Object, e As EventArgs) Handles BtVisualitzar.Click, TBTVisualitzar.Click
        ' View, print and export share this path: they validate, then call llistar with "v", "i"
        ' or "e".
        If Me.verificar() = False Then Exit Sub
        llistar("v")

    End Sub
    Private Sub BtImprimir_Click(sender As Object, e As EventArgs) Handles BtImprimir.Click, TBTImprimir.Click
        If Me.verificar() = False Then Exit Sub
        llistar("i")
    End Sub

    Private Sub BtExportar_Click(sender As Object, e As EventArgs) Handles BtExportar.Click, TBTExportar.Click
        If Me.verificar() = False Then Exit Sub
        llistar("e")

    End Sub

    ''' <summary>
    ''' When both amounts parse, they are compared as numbers. Otherwise they are compared as text.
    ''' Example: min 500 and max 90 clear both boxes.
    ''' </summary>
    Private Sub TxtImpMax_LostFocus(sender As Object, e As EventArgs) Handles TxtImpMax.LostFocus
        If Not TxtImpMin.Text = "" Then
            If Not TxtImpMax.Text = "" Then
                Dim impMin, impMax As Double
                Dim minMesGran As Boolean
                If Double.TryParse(TxtImpMin.Text, impMin) AndAlso Double.TryParse(TxtImpMax.Text, impMax) Then
                    minMesGran = impMin > impMax
                Else
                    minMesGran = TxtImpMin.Text > TxtImpMax.Text
                End If
                If minMesGran Then
                    TxtImpMin.Text = ""
                    TxtImpMax.Text = ""
                End If
            End If
        End If
    End Sub

    Private Sub TxtImpMin_LostFocus(sender As Object, e As EventArgs) Handles TxtImpMin.LostFocus
        ' Copies the minimum into the maximum, so a single amount becomes an exact range: 100
        ' gives 100 to 100.
        If Not TxtImpMin.Text = "" Then TxtImpMax.Text = TxtImpMin.Text
    End Sub

    Private Sub CbDivisa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CbDivisa.KeyPress
        ' Typed printable keys are discarded, so the choice can only be made from the list.
        If Not Char.IsControl(e.KeyChar) Then
            e.KeyChar = ""
        End If
    End Sub

    Private Sub CBDiari_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CBDiari.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            e.KeyChar = ""
        End If
    End Sub

    Private Sub BTRefAjuda_Click(sender As Object, e As EventArgs) Handles BTRefAjuda.Click
        ' Opens the help document for this form.
        Dim rA As New AjudaRef.ReferenciaAplicacio("Diari.rtf")
        rA.ShowDialog()
    End Sub
    ''' <summary>
    ''' Builds the full entry query for the caller's grid, writes it into EASql and closes the form.
    ''' Spaces, dots and commas are removed from the account before it is used as a prefix. Only
    ''' entries in the Diari or Tancat state are returned, ordered by operation.
    ''' </summary>
    Private Sub BTGraellaApunts_Click(sender As Object, e As EventArgs) Handles BTGraellaApunts.Click
        If Not Me.verificar() Then Exit Sub
        Dim CompteAux As String = TxtCompte.Text.Replace(" ", "").Replace(".", "").Replace(",", "")
        Me.MuntarSql(CompteAux)

        ' BaseImponible is derived when an IGI rate exists but no base is stored. It takes the
        ' first of import, non-zero debit or credit, times 100, divided by the rate. For example,
        ' debit 45 at rate 4.5 gives 45*100/4.5 = 1000.
        EASql.Text = "Select Operacio, Apunt, Dates, Moneda, Canvi, Compte, Clau, Debit, Venciment, EstatOperacio, Usuari, Credit, NomExercici, CentreCost, id, Concepte, Conciliat, DescCompte, Import, IdEmpresa, ContConci, NumAmortitzacio, Document, ImportMultiM, IGIValor, if( IgiValor is not null and  baseImponible is null, (coalesce(import,if(debit=0,null,debit),credit)*100/IgiValor),baseImponible) As BaseImponible " &
                " From major a Where a.NomExercici='" & GV.GVNomExercici & "'" & If(Sql = "", "", " and (" & Sql & ")") & " And " &
                "(a.NomExercici='" & GV.GVNomExercici & "' And a.IdEmpresa=" & GV.GVIdEmpresa & ") and (a.EstatOperacio='Diari' or a.EstatOperacio='Tancat') Order by a.Operacio"
        Me.Close()

    End Sub

    Private Sub TBTCalculadora_Click(sender As Object, e As EventArgs) Handles TBTCalculadora.Click
        obrirCalc()
    End Sub

    ''' <summary>
    ''' Builds the queries for the chosen format, creates ImpVisorDiari with the filters as header
    ''' text, then shows, prints or exports it according to tipusVIE. The invoice formats use
    ''' getSqlIGI for a detail query and a per-account query. The plain format selects from major
    ''' with the chosen sort. The IGI summary sends only the union and totals queries.
    ''' </summary>
    Sub llistar(ByVal tipusVIE As String)
        Dim Rpt As ImpVisorDiari, sqlNoIGI As String = "", sqlIGI As String = "", sqlTot As String = "", compteAux As String = ""
        espera.Show()
        Dim img As Object = My.Application.Info.DirectoryPath & "\Logos\espera.gif"
        Try
            ' The wait animation is loaded from the Logos folder. If loading fails, the listing
            ' goes on without it.
            espera.PRellotge.Image = Image.FromFile(img)

        Catch ex As Exception

        End Try

        ' The IGI summary runs MuntarSql twice, once per account box. Each getSqlIGI call must
        ' follow its own MuntarSql call because it reads the Sql field.
        If Me.RBResumIgi.Checked = True Then
            Me.MuntarSql(TxtCompte.Text)
            sqlIGI = getSqlIGI(Sql, tipusAgrupacio.resumIgi, False)
            Me.MuntarSql(TxtCompte2.Text)
            ' The issued half (TxtCompte, labelled IGI Repercutit) and the received half
            ' (TxtCompte2, labelled IGI Suportat) are joined, then ordered by label, rate and
            ' account.
            sqlIGI &= " union " & getSqlIGI(Sql, tipusAgrupacio.resumIgi, True)
            sqlIGI = " SELECT * FROM ( " & sqlIGI & ") RESUMIGI order by RESUMIGI.Agrupacio desc, RESUMIGI.IGIValor, RESUMIGI.Compte"
            ' Totals count received rows negatively. For example, an issued base of 1000 and a
            ' received base of 400 give a TOTALBase of 600.
            sqlTot = " SELECT  sum(if (agrupacio = 'IGI Repercutit', BaseTributaria, -1 * BaseTributaria) ) As TOTALBase, " &
                "sum(if (agrupacio = 'IGI Repercutit', QuotaIGI, -1 * QuotaIGI) ) As TOTALQuotaIGI, " &
                "sum(if (agrupacio = 'IGI Repercutit', Total, -1 * Total) ) As TOTALTotal FROM ( " & sqlIGI & ") RESUMIGI "
            Rpt = New ImpVisorDiari(con, sqlNoIGI, Rutines.GetPeuLlistats, TxtCompte.Text, TxtOpMin.Text, TxtOpMax.Text, TxtConcepte.Text, DiarirTXT, TxtImpMin.Text, TxtImpMax.Text, DataMin.Text, DataMax.Text, RetornaFormat, sqlIGI, sqlTot, tipusVIE)

        Else
            compteAux = TxtCompte.Text.Replace(" ", "").Replace(".", "").Replace(",", "")
            MuntarSql(compteAux)
            If Not String.IsNullOrEmpty(Sql) Then

                ' Received and issued invoices differ only in the factRebudes flag, which chooses
                ' the debit side or the credit side.
                If RBFactEmeses.Checked Or RBFactRebudes.Checked Then
                    sqlNoIGI = getSqlIGI(Sql, tipusAgrupacio.noAgrupat, RBFactRebudes.Checked)
                    sqlIGI = getSqlIGI(Sql, tipusAgrupacio.agrupatCompte, RBFactRebudes.Checked)

                Else
                    sqlNoIGI = "Select * From major a Where a.NomExercici='" & GV.GVNomExercici & "' and (" & Sql & ") And " &
                    "(a.NomExercici='" & GV.GVNomExercici & "' And a.IdEmpresa=" & GV.GVIdEmpresa & ") and (a.EstatOperacio='Diari' or a.EstatOperacio='Tancat')" & RetornarOrdenacio()
                End If
                Rpt = New ImpVisorDiari(con, sqlNoIGI, Rutines.GetPeuLlistats, TxtCompte.Text, TxtOpMin.Text, TxtOpMax.Text, TxtConcepte.Text, DiarirTXT, TxtImpMin.Text, TxtImpMax.Text, DataMin.Text, DataMax.Text, RetornaFormat, sqlIGI, sqlTot, tipusVIE)


            Else

                ' With no filter at all, the invoice detail query gets an empty whereStr and the
                ' plain listing keeps only the company, year and state conditions.
                If RBFactEmeses.Checked Or RBFactRebudes.Checked Then
                    sqlNoIGI = getSqlIGI("", tipusAgrupacio.noAgrupat, RBFactRebudes.Checked)
                    sqlIGI = getSqlIGI(Sql, tipusAgrupacio.agrupatCompte, RBFactRebudes.Checked)
                Else
                    sqlNoIGI = "Select * From major a Where a.NomExercici='" &
                        GV.GVNomExercici & "' And " &
                        "(a.NomExercici='" & GV.GVNomExercici & "' and a.IdEmpresa=" & GV.GVIdEmpresa & ") and (a.EstatOperacio='Diari' or a.EstatOperacio='Tancat')" & RetornarOrdenacio()
                End If
                Rpt = New ImpVisorDiari(con, sqlNoIGI, Rutines.GetPeuLlistats, TxtCompte.Text, TxtOpMin.Text, TxtOpMax.Text, TxtConcepte.Text, DiarirTXT, TxtImpMin.Text, TxtImpMax.Text, DataMin.Text, DataMax.Text, RetornaFormat, sqlIGI, sqlTot, tipusVIE)


            End If
        End If

        'Si la opció és imprimir s'accedeix a una ruitna que lu llança directament.
        Try
            ' Any unknown code opens the viewer. On error the wait window is hidden and the
            ' listing stops.
            Select Case tipusVIE
                Case "v"
                    Rpt.Show()
                Case "i"
                    ImprimirRPT(Rpt)
                Case "e"
                    ExportarDadesCRV.exportaReport(Rpt.CRVProva)
                Case Else
                    Rpt.Show()
            End Select
        Catch ex As Exception
            espera.hide()
            Exit Sub
        End Try

        espera.hide()
    End Sub

    ''' <summary>
    ''' Builds the invoice and IGI query over the entries in major. Each entry's amount comes from
    ''' the debit side (received) or the credit side (issued). The same operation is joined to its
    ''' 57-prefixed entry (b1) and to its entry outside groups 6, 7, 47 and 57 (b2), and each is
    ''' looked up in plaCompte for NRT and name. The entry just before it in the operation (d) is
    ''' joined as well. GROUP BY operacio, apunt brings the rows that these joins multiply back to
    ''' one per entry.
    ''' </summary>
    Private Function getSqlIGI(whereStr As String, tipusAgrup As tipusAgrupacio, factRebudes As Boolean) As String
        Dim strSql As String = ""
        Dim sqlAgrup As String = ""

        strSql = "Select a.Operacio, a.Apunt, a.Dates, a.Moneda, a.Canvi, a.Compte, a.Clau, a.Debit, a.Venciment, a.EstatOperacio, " &
        "a.Usuari, a.Credit, a.NomExercici, a.CentreCost, a.id, a.Concepte, a.Conciliat, a.DescCompte, a.IdEmpresa, a.ContConci, " &
        "a.NumAmortitzacio, a.Document, a.ImportMultiM, coalesce(a.IGIValor,0) as IGIValor, "

        If factRebudes Then
            ' BaseTributaria is the stored BaseImponible, or else the previous entry's non-zero
            ' amount on the same side. Example: entry 2 has credit 45 and entry 1 has credit 1000,
            ' so the base is 1000 and TotalSal is 1045.
            strSql = strSql & "a.Debit as Import, coalesce(a.BaseImponible, if(d.Debit=0,null,d.Debit)) as BaseTributaria,coalesce(a.BaseImponible, if(d.Debit=0,null,d.Debit), 0) + a.Debit as TotalSal, "
        Else
            strSql = strSql & "a.Credit as Import, coalesce(a.BaseImponible, if(d.Credit=0,null,d.Credit), 0) as BaseTributaria,coalesce(a.BaseImponible, if(d.Credit=0,null,d.Credit), 0) + a.Credit as TotalSal, "
        End If
        ' NRT and the name come from the 57 account first, then from the other account. An empty
        ' NomFiscal falls back to Designacio.
        strSql = strSql & "coalesce(c1.NRT,c2.NRT) as NRT, coalesce(if(c1.NomFiscal='',null,c1.NomFiscal), c1.Designacio, if(c2.NomFiscal='',null,c2.NomFiscal), c2.Designacio) as NomCompte " &
            "From major a " &
            "left join major b1 on " &
            "a.idEmpresa = b1.idEmpresa " &
            "and a.NomExercici = b1.NomExercici " &
            "and a.Operacio = b1.Operacio " &
            "and b1.Compte like '57%' " &
            "left join plaCompte c1 on " &
            "c1.idEmpresa = b1.idEmpresa " &
            "and c1.NomExercici ='" & GV.GVNomExercici & "' " &
            "and c1.Compte = b1.Compte " &
            "left join major b2 on " &
            "a.idEmpresa = b2.idEmpresa " &
            "and a.NomExercici = b2.NomExercici " &
            "and a.Operacio = b2.Operacio " &
            "     and not( b2.Compte like '6%' or b2.Compte like '7%' or b2.Compte like '47%' or b2.Compte like '57%') " &
            "left join plaCompte c2 on " &
            "c2.idEmpresa = b2.idEmpresa " &
            "and c2.NomExercici ='" & GV.GVNomExercici & "' " &
            "and c2.Compte = b2.compte " &
            "left join major d on " &
            "d.idEmpresa = a.idEmpresa " &
            "and d.NomExercici = a.NomExercici " &
            "and d.Operacio = a.Operacio " &
            "and d.Apunt = (a.Apunt -1) " &
            "Where a.NomExercici='" & GV.GVNomExercici & "' And a.IdEmpresa=" & GV.GVIdEmpresa & " and (a.EstatOperacio='Diari' or a.EstatOperacio='Tancat')"
        ' whereStr only decides whether a clause is added. The clause text comes from the Sql
        ' field, so callers must have just run MuntarSql.
        If whereStr <> "" Then strSql = strSql & " and (" & Sql & ") "

        ' Received invoices keep only entries with no credit, and issued invoices keep only
        ' entries with no debit.
        If (factRebudes) Then
            strSql = strSql & "and coalesce(a.Credit,0) = 0 "
        Else
            strSql = strSql & "and coalesce(a.Debit,0) = 0 "
        End If

        strSql = strSql & " group by a.operacio, a.Apunt "

        Select Case tipusAgrup
            Case tipusAgrupacio.noAgrupat
                ' RetornarOrdenacio starts the ORDER BY clause, and the account from b1 or b2 is
                ' appended as a final sort key.
                strSql = strSql & RetornarOrdenacio() & ", coalesce(b1.Compte,b2.Compte) "

            Case tipusAgrupacio.agrupatCompte
                ' Wraps the detail query as the derived table tot and sums base, IGI amount and
                ' total per account and IGI rate.
                sqlAgrup = "select '' as agrupacio, tot.compte, tot.DescCompte, sum(tot.BaseTributaria) as BaseTributaria, tot.IGIValor, " &
                    "sum(tot.Import) as QuotaIGI,  sum(tot.TotalSal) as Total from ( "
                strSql = sqlAgrup & strSql
                strSql = strSql & ") tot group by tot.Compte, tot.IGIValor order by tot.IGIValor, tot.Compte"
            Case tipusAgrupacio.resumIgi

                ' The label marks each half of the summary union. The total query in llistar uses
                ' it to set the sign, and llistar adds the ordering to the union.
                Dim titol As String = "IGI Repercutit"
                If factRebudes Then titol = "IGI Suportat"
                sqlAgrup = "select '" & titol & "' as agrupacio, tot.compte, tot.DescCompte, sum(tot.BaseTributaria) as BaseTributaria, tot.IGIValor, " &
                    "sum(tot.Import) as QuotaIGI,  sum(tot.TotalSal) as Total from ( "
                strSql = sqlAgrup & strSql
                strSql = strSql & ") tot group by tot.Compte, tot.IGIValor"
        End Select


        Return strSql
    End Function

    ''' <summary>
    ''' Takes printer, copies, collation and page range from the dialog and always prints on A4.
    ''' Errors are shown in a message.
    ''' </summary>
    Private Sub ImprimirRPT(ByRef Visor As ImpVisorDiari)
        Try
            If PrintDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim strPrinterName As String = PrintDialog.PrinterSettings.PrinterName
                Dim intFromPage As Integer = PrintDialog.PrinterSettings.FromPage
                Dim intToPage As Integer = PrintDialog.PrinterSettings.ToPage
                Dim boolCollate As Boolean = PrintDialog.PrinterSettings.Collate
                Dim intCopies As Integer = PrintDialog.PrinterSettings.Copies
                Visor.ImpressioDiari2.PrintOptions.PrinterName = strPrinterName
                Visor.ImpressioDiari2.PrintOptions.PaperSize = PaperSize.PaperA4
                Visor.ImpressioDiari2.PrintOptions.PaperSource = PaperSource.Auto
                ' Arguments are copies, collation, first page and last page, as read from the
                ' dialog.
                Visor.ImpressioDiari2.PrintToPrinter(intCopies, boolCollate, intFromPage, intToPage)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets every filter, reloads the lookup tables, resets the dates to the year's limits, sets
    ''' the operation range to the year's lowest and highest, and reloads the users. OmplirDs
    ''' already fills the operation range, and the OmplirMaxMinOp call below does it again.
    ''' </summary>
    Sub netejaTot()
        RdDates.Checked = False
        DataMin.Enabled = False
        DataMax.Enabled = False
        DataMin.TabStop = False
        DataMax.TabStop = False

        RBOrdenaOperacio.Checked = True

        TxtDescripcio.Text = ""
        TxtConcepte.Text = ""
        TxtDescripcio.Text = ""
        TxtCompte.Text = ""
        TxtImpMax.Text = ""
        TxtImpMin.Text = ""
        TxtOpMax.Text = ""
        TxtOpMin.Text = ""
        TxtDescCompte.Text = ""


        Me.OmplirDs()
        Me.IniConf()
        CbDivisa.SelectedValue = 0L
        CBDiari.ResetText()
        CBDiari.SelectedValue = 0
        TxtOpMin.Focus()
        OmplirMaxMinOp()
        carregaUsuaris()
    End Sub

    ''' <summary>
    ''' Replaces the "." with enough zeros to make the code eight characters long. The loop runs 9
    ''' minus the length times. Example: "43.1" (length 4) gets five zeros and becomes "43000001".
    ''' </summary>
    Sub concatenarZeros(ByVal TxtCodi As G2MaskedTextBox)
        Dim Zeros As String = ""

        For i As Integer = 0 To 7 - (TxtCodi.Text.Length - 1)
            Zeros &= 0
        Next

        TxtCodi.Text = TxtCodi.Text.Replace(".", Zeros)
    End Sub

    ''' <summary>
    ''' Sets the date pickers to the fiscal year's first and last days. The cost-centre combo is
    ''' shown only when the configuration's CentreCost value is non-zero, the journal combo only
    ''' when journals exist, and the currency combo only for multi-currency companies. If there is
    ''' no configuration row, the IndexOutOfRangeException path hides the cost-centre combo.
    ''' </summary>
    Sub IniConf()
        Try
            DataMin.Value = Rutines.donamDataMinExer()
            DataMax.Value = Rutines.donamDataMaxExer()

            Try
                If DsGeneral.Configuracio.Rows(0).Item("CentreCost") = 0 Then
                    LCentreCost.Visible = False
                    CBCentreCost.Visible = False
                Else
                    LCentreCost.Visible = True
                    CBCentreCost.Visible = True
                    CBCentreCost.SelectedIndex = -1
                End If
            Catch ex As System.IndexOutOfRangeException
                LCentreCost.Visible = False
                CBCentreCost.Visible = False
            End Try

            Try
                If DsGeneral.Diaris.Rows.Count > 0 Then
                    Label7.Visible = True
                    CBDiari.Visible = True
                    CBDiari.SelectedIndex = -1
                Else
                    Label7.Visible = False
                    CBDiari.Visible = False
                    CBDiari.SelectedIndex = -1
                End If
            Catch ex As System.IndexOutOfRangeException
                Label7.Visible = False
                CBDiari.Visible = False
                CBDiari.SelectedIndex = -1
            End Try

            Try
                If Rutines.GetIsMultiMoneda = True Then
                    CbDivisa.Visible = True
                    Label3.Visible = True
                    Try
                        CbDivisa.SelectedValue = 0L
                    Catch ex As Exception

                    End Try

                Else
                    CbDivisa.Visible = False
                    Label3.Visible = False
                End If
            Catch ex As Exception

            End Try

        Catch ex As InvalidCastException
            TxtOpMax.Text = ""
            TxtOpMin.Text = ""
        Catch ex As ArgumentException
            TxtOpMax.Text = ""
            TxtOpMin.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Loads the company's whole chart of accounts into DsGeneral.PlaCompte so that the code chosen
    ''' in the help dialog can be resolved locally with FindByCompte. A code in txtCodi opens the
    ''' help filtered by that prefix. Otherwise, a description opens it filtered by substring. With
    ''' neither, all accounts are listed. The code and description boxes change only when the chosen
    ''' code is found.
    ''' </summary>
    Private Sub ajudaCompte(ByVal txtCodi As G2MaskedTextBox, ByVal txtDesc As G2MaskedTextBox)
        Dim FrmAc As AjudesPetites.AjudaCompte
        Call OmplirdsPlaCompte("")
        If Not String.IsNullOrEmpty(txtCodi.Text.Replace(" ", "")) Then
            FrmAc = New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GV.GVNomExercici & "' and idEmpresa=" & GV.GVIdEmpresa & " And cast(Compte as char) like'" & MySqlHelper.EscapeString(txtCodi.Text.Replace(" ", "")) & "%'", txtCodi.Text.Replace(" ", ""))
            FrmAc.ShowDialog()
            If DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()) IsNot Nothing Then
                txtCodi.Text = DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Compte
                Try
                    txtDesc.Text = DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Designacio
                Catch ex As Exception

                End Try

            End If

        Else
            If Not String.IsNullOrEmpty(txtDesc.Text) Then
                FrmAc = New AjudesPetites.AjudaCompte(con)
                FrmAc.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GV.GVNomExercici & "' and Designacio Like'%" & MySqlHelper.EscapeString(txtDesc.Text) & "%' and idEmpresa=" & GV.GVIdEmpresa)
                FrmAc.ShowDialog()
                If DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()) IsNot Nothing Then
                    txtCodi.Text = DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Compte
                    Try
                        txtDesc.Text = DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Designacio
                    Catch ex As Exception

                    End Try

                End If

            Else
                FrmAc = New AjudesPetites.AjudaCompte(con)
                FrmAc.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GV.GVNomExercici & "' and idEmpresa=" & GV.GVIdEmpresa)
                FrmAc.ShowDialog()
                If DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()) IsNot Nothing Then
                    txtCodi.Text = DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Compte
                    Try
                        txtDesc.Text = DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Designacio
                    Catch ex As Exception

                    End Try

                End If
            End If
        End If
        AjudesPetites.Valors.natejarVars()
    End Sub

    ''' <summary>
    ''' Trailing spaces are trimmed so they do not become part of the LIKE pattern in MuntarSql.
    ''' </summary>
    Private Sub TxtDescripcio_LostFocus(sender As Object, e As EventArgs) Handles TxtDescripcio.LostFocus
        TxtDescripcio.Text = TxtDescripcio.Text.TrimEnd(" "c)
    End Sub

    ''' <summary>
    ''' Fills the account with the first three characters of the configured purchase IGI account, so
    ''' that the prefix filter covers that whole group. For example, "4720001" gives "472". Shorter
    ''' values are used as they are.
    ''' </summary>
    Private Sub RBFactRebudes_CheckedChanged(sender As Object, e As EventArgs) Handles RBFactRebudes.CheckedChanged
        If RBFactRebudes.Checked Then
            Dim auxComptes As String = DsGeneral.Configuracio.Rows(0)("CompteICompres").ToString()
            If auxComptes.Length < 3 Then
                TxtCompte.Text = auxComptes
            Else
                TxtCompte.Text = auxComptes.Substring(0, 3)
            End If
            getDescCompte(TxtCompte, TxtDescCompte)
        End If
    End Sub

    ''' <summary>
    ''' Same as for received invoices, but uses the configured sales IGI account.
    ''' </summary>
    Private Sub RBFactEmeses_CheckedChanged(sender As Object, e As EventArgs) Handles RBFactEmeses.CheckedChanged
        If RBFactEmeses.Checked Then
            Dim auxComptes As String = DsGeneral.Configuracio.Rows(0)("CompteIVendes").ToString()
            If auxComptes.Length < 3 Then
                TxtCompte.Text = auxComptes
            Else
                TxtCompte.Text = auxComptes.Substring(0, 3)
            End If
            getDescCompte(TxtCompte, TxtDescCompte)
        End If
    End Sub

    ''' <summary>
    ''' Loads the accounts that match the prefix, and fills in the description only when the exact
    ''' code exists. Otherwise the description box is left unchanged. An InvalidCastException clears
    ''' the code.
    ''' </summary>
    Private Sub getDescCompte(ByVal txtCodi As G2MaskedTextBox, ByVal txtDesc As G2MaskedTextBox)
        If Not txtCodi.Text = "" And txtCodi.Text IsNot Nothing Then
            Try
                OmplirdsPlaCompte(" Compte Like'" & MySqlHelper.EscapeString(txtCodi.Text.Replace(" ", "")) & "%' AND")
                If Not DsGeneral.PlaCompte.FindByCompte(txtCodi.Text) Is Nothing Then
                    txtDesc.Text = DsGeneral.PlaCompte.FindByCompte(txtCodi.Text).Designacio
                End If
            Catch ex As InvalidCastException
                txtCodi.Text = Nothing
            End Try

        End If
    End Sub

    ''' <summary>
    ''' The summary needs two account prefixes: sales IGI in the first box and purchase IGI in the
    ''' second. Both are prefilled from the configuration. Unchecking restores the first label and
    ''' hides the second box, but leaves the values in place.
    ''' </summary>
    Private Sub RBResumIgi_CheckedChanged(sender As Object, e As EventArgs) Handles RBResumIgi.CheckedChanged
        lCompte2.Visible = RBResumIgi.Checked
        TxtCompte2.Visible = RBResumIgi.Checked
        TxtDescCompte2.Visible = RBResumIgi.Checked
        BtAjudaCompte2.Visible = RBResumIgi.Checked

        If RBResumIgi.Checked Then
            lCompte.Text = "Compte fact. emeses"
            Dim auxComptes As String = DsGeneral.Configuracio.Rows(0)("CompteIVendes").ToString()
            If auxComptes.Length < 3 Then
                TxtCompte.Text = auxComptes
            Else
                TxtCompte.Text = auxComptes.Substring(0, 3)
            End If
            getDescCompte(TxtCompte, TxtDescCompte)

            lCompte2.Text = "Compte fact. rebudes"
            Dim auxComptes2 As String = DsGeneral.Configuracio.Rows(0)("CompteICompres").ToString()
            If auxComptes2.Length < 3 Then
                TxtCompte2.Text = auxComptes2
            Else
                TxtCompte2.Text = auxComptes2.Substring(0, 3)
            End If
            getDescCompte(TxtCompte2, TxtDescCompte2)

        Else
            lCompte.Text = "Compte"

        End If

    End Sub

    ''' <summary>
    ''' The second account box follows the same key rules as the first and opens the help for its
    ''' own pair of boxes.
    ''' </summary>
    Private Sub TxtCompte2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCompte2.KeyPress
        If Char.IsLetter(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Then e.KeyChar = ""
        If e.KeyChar = charAjuda Then
            e.KeyChar = ""
            ajudaCompte(TxtCompte2, TxtDescCompte2)
        End If
    End Sub

    ''' <summary>
    ''' Same expansion and description lookup as the first account box.
    ''' </summary>
    Private Sub TxtCompte2_LostFocus(sender As Object, e As EventArgs) Handles TxtCompte2.LostFocus
        If TxtCompte2.Text.Contains(".") Then
            concatenarZeros(TxtCompte2)
        End If

        getDescCompte(TxtCompte2, TxtDescCompte2)
    End Sub

    Private Sub TxtDescCompte2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDescCompte2.KeyPress
        If e.KeyChar = charAjuda Then
            e.KeyChar = ""
            ajudaCompte(TxtCompte2, TxtDescCompte2)
        End If
    End Sub

    Private Sub BtAjudaCompte2_Click(sender As Object, e As EventArgs) Handles BtAjudaCompte2.Click
        ajudaCompte(TxtCompte2, TxtDescCompte2)
    End Sub

End Class
