Imports MySql.Data.MySqlClient
Imports GlobalVars

Partial Public Class ExecucioBalanc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The designer builds the controls first; the handlers below can only be attached once those
    ''' controls exist. Each form button and its toolbar twin go to one shared handler, so saving,
    ''' viewing, printing and exporting behave the same from either place.
    ''' </summary>
    Public Sub New()

        ' Aquesta crida és obligada pel dissenyador.
        InitializeComponent()

        ' Esdeveniments dels controls que no porten clàusula Handles.
        AddHandler TbtNou.Click, AddressOf TbtNou_Click
        AddHandler TbtBorrar.Click, AddressOf TbtBorrar_Click
        AddHandler BTGuardar.Click, AddressOf BTGuardar_Click
        AddHandler TBTGuardar.Click, AddressOf BTGuardar_Click
        AddHandler BtVisualitzar.Click, AddressOf BtVisualitzar_Click
        AddHandler TBTVisualitzar.Click, AddressOf BtVisualitzar_Click
        AddHandler BtImprimir.Click, AddressOf BtImprimir_Click
        AddHandler TBTImprimir.Click, AddressOf BtImprimir_Click
        AddHandler BtExportar.Click, AddressOf BtExportar_Click
        AddHandler TBTExportar.Click, AddressOf BtExportar_Click
        AddHandler BtAjuda1.Click, AddressOf BtAjuda1_Click
        AddHandler BTAjuda2.Click, AddressOf BTAjuda2_Click
        AddHandler BtAjudaBalanc.Click, AddressOf BtAjudaBalanc_Click
        AddHandler BRREfAjuda.Click, AddressOf BRREfAjuda_Click
        ' CheckedChanged is raised both for the radio button being checked and for the one being
        ' cleared in the same group, so each of these handlers can run for either change.
        AddHandler RdTots.CheckedChanged, AddressOf RdTots_CheckedChanged
        AddHandler RdSal.CheckedChanged, AddressOf RdSal_CheckedChanged
        AddHandler RdMov.CheckedChanged, AddressOf RdMov_CheckedChanged
        AddHandler RdAmbdos.CheckedChanged, AddressOf RdAmbdos_CheckedChanged
        AddHandler RdConsolidat.CheckedChanged, AddressOf RdConsolidat_CheckedChanged
        AddHandler RdDiv.CheckedChanged, AddressOf RdDiv_CheckedChanged
        AddHandler RdCumSal.CheckedChanged, AddressOf RdCumSal_CheckedChanged
        AddHandler RdCumSalOb.CheckedChanged, AddressOf RdCumSalOb_CheckedChanged
        AddHandler RdNomesSal.CheckedChanged, AddressOf RdNomesSal_CheckedChanged
        AddHandler RBComparatiu.CheckedChanged, AddressOf RBComparatiu_CheckedChanged
        AddHandler RB_805b1.CheckedChanged, AddressOf RB_805b1_CheckedChanged
        AddHandler RB_805b2.CheckedChanged, AddressOf RB_805b2_CheckedChanged
        AddHandler RB_805a1.CheckedChanged, AddressOf RB_805a1_CheckedChanged
        AddHandler RB_805a2.CheckedChanged, AddressOf RB_805a2_CheckedChanged
        AddHandler RB_805a4.CheckedChanged, AddressOf RB_805a4_CheckedChanged
        AddHandler CBBalanc.KeyPress, AddressOf CBBalanc_KeyPress
        AddHandler CBBalanc.SelectedIndexChanged, AddressOf CBBalanc_SelectedIndexChanged
        AddHandler TXTCodiCCost.TextChanged, AddressOf TXTCodiCCost_TextChanged
        AddHandler nudNivell.ValueChanged, AddressOf nudNivell_ValueChanged
        ' Both bound fields share one LostFocus handler, which receives the field that was left as
        ' its sender.
        AddHandler TxtCompteMin.LostFocus, AddressOf TxtCompteMin_LostFocus
        AddHandler TxtCompteMax.LostFocus, AddressOf TxtCompteMin_LostFocus
        ' Els controls lligats a Balanc tenen una fila des del principi.
        afegirFila()

    End Sub

    ''' <summary>
    ''' Must be called before the form is shown: the Shown handler reads con and Rutina straight
    ''' away.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As ClassesBd.UtilitatsBD)
        con = connectar
        Rutina = New ClassesBd.RutinesUtilitaris(connectar)
    End Sub

    ''' <summary>
    ''' With no fiscal year the form closes before anything is loaded. Otherwise the company is
    ''' fixed, every table is reloaded through netejaTot, and only then is the list's
    ''' SelectedValueChanged hooked, so the index resets and list filling done by netejaTot never
    ''' reach that handler.
    ''' </summary>
    Private Sub ExecucioBalanc_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Log.Log.escriuLiniaLog("EXBAL", "ExecucioBalanc_Shown")
        Me.Text = Me.Text & " - " & con.getNomEmpresa
        If Not Rutina.HiHaExercici Then
            MsgBox("No hi ha Exercicis.")
            Me.Close()
            Exit Sub
        End If
        ' IdEmpresa has to be set before netejaTot, because omplirDs filters every query on it.
        IdEmpresa = GV.GVIdEmpresa
        netejaTot()
        ' La tria de la llista carrega el balanç (i hi posa el focus) un cop el formulari és a la vista.
        AddHandler CBBalanc.SelectedValueChanged, AddressOf CBBalanc_SelectedValueChanged
        ' Per defecte es llista tot l'exercici actual.
        If DatasetGral.Exercicis.Rows.Count > 0 Then
            ' Exercicis was just filled by omplirDs with the current year of the current company,
            ' and its first row gives the default period.
            DataMin.Value = DatasetGral.Exercicis.Rows(0).Item("DataInici")
            DataMax.Value = DatasetGral.Exercicis.Rows(0).Item("DataFinal")
        End If
    End Sub

    ''' <summary>
    ''' Carrega les taules de l'empresa i l'exercici actuals: pla de comptes, divises, configuració,
    ''' centres de cost (amb el 99999 "Sense centre de cost"), balanços i l'exercici actual.
    ''' </summary>
    Private Sub omplirDs()
        ' Constraints are switched off before the typed tables are cleared and refilled, so rows
        ' that break the dataset's keys or relations do not make Fill or the added row throw.
        DsGral.EnforceConstraints = False
        DsGral.Placompte.Clear()
        ' dt is reused as a fresh adapter for each table; the year name and company are bound as
        ' parameters, not concatenated.
        dt = New MySqlDataAdapter("Select * From placompte Where NomExercici=@NomExercici And IdEmpresa=@IdEmpresa", con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", IdEmpresa)
        dt.Fill(DsGral, "Placompte")
        DsGral.Divises.Clear()
        dt = New MySqlDataAdapter("Select * From moneda Where NomExercici=@NomExercici And IdEmpresa=@IdEmpresa", con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", IdEmpresa)
        dt.Fill(DsGral, "Divises")
        DsGral.Configuracio.Clear()
        dt = New MySqlDataAdapter("Select * From configuracio Where IdEmpresa=@IdEmpresa", con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", IdEmpresa)
        dt.Fill(DsGral, "Configuracio")
        ' Centres of cost count only when a configuration row exists and its CentreCost is not
        ' null and equals 1; no row or a null value leaves them off.
        Dim ambCentres As Boolean = False
        If DsGral.Configuracio.Rows.Count > 0 Then
            ambCentres = (DsGral.Configuracio.Rows(0).Item("CentreCost") IsNot DBNull.Value AndAlso DsGral.Configuracio.Rows(0).Item("CentreCost") = 1)
        End If
        DsGral.CentreCostos.Clear()
        If ambCentres Then
            dt = New MySqlDataAdapter("Select * From centrecostos Where IdEmpresa=@IdEmpresa ORDER BY Codi ASC", con.myCon)
            dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", IdEmpresa)
            ' The extra 99999 row is added only when at least one real centre was read. Its values
            ' follow the table's column order, and any error adding it is ignored, leaving the
            ' list with the rows read.
            If dt.Fill(DsGral, "CentreCostos") > 0 Then
                Try
                    DsGral.CentreCostos.Rows.Add(Nothing, 99999, "Sense centre de cost", IdEmpresa)
                Catch ex As Exception
                End Try
            End If
        End If
        ' These three controls appear only with centres of cost; muntarSql tests LCCost.Visible to
        ' decide whether to filter the ledger by the chosen centre.
        LCCost.Visible = ambCentres
        CbCentreCost.Visible = ambCentres
        RBCentreCost.Visible = ambCentres
        ' The same balance query fills Balanc1 of DsGral and then Balanc of DatasetGral, so each
        ' dataset keeps its own copy of the list.
        DsGral.Balanc1.Clear()
        dt = New MySqlDataAdapter("Select * From balanc Where IdEmpresa=@IdEmpresa ORDER BY Balanc", con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", IdEmpresa)
        dt.Fill(DsGral, "Balanc1")
        DatasetGral.Balanc.Clear()
        dt = New MySqlDataAdapter("Select * From balanc Where IdEmpresa=@IdEmpresa ORDER BY Balanc", con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", IdEmpresa)
        dt.Fill(DatasetGral, "Balanc")
        DatasetGral.Exercicis.Clear()
        dt = New MySqlDataAdapter("Select * From exercicis Where NomExercici=@NomExercici And IdEmpresa=@IdEmpresa", con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", IdEmpresa)
        dt.Fill(DatasetGral, "Exercicis")
    End Sub

    ''' <summary>
    ''' Carrega a DsGral.Balanc la definició de la consulta (DTB la desa amb GuardaActuaDel) i posa
    ''' les opcions del formulari segons la fila.
    ''' </summary>
    Private Sub omplirBalanc(ByVal consulta As String)
        DsGral.Balanc.Clear()
        ' DTB and cb stay in fields so the same adapter that read the definition can later write
        ' it back with generated commands.
        DTB = New MySqlDataAdapter(consulta, con.myCon)
        cb = New MySqlCommandBuilder(DTB)
        cb.SetAllValues = False
        Try
            ' A failed read is ignored and the table stays empty. Row 0 is read right after
            ' afegirFila, so the table must hold a row by then.
            DTB.Fill(DsGral, "Balanc")
        Catch ex As MySqlException
        End Try
        afegirFila()
        With DsGral.Balanc.Rows(0)
            ' Un botó que ja estava marcat no torna a passar pel seu esdeveniment: els tipus es
            ' copien també als camps del formulari.
            Tipus4 = If(.Item("Tipus4") Is DBNull.Value, 1, .Item("Tipus4"))
            ' The null defaults (Tipus4 1, Tipus3 2, Tipus2 2) are the same values netejaTot sets,
            ' so a definition with empty columns opens like a new one.
            Tipus3 = If(.Item("Tipus3") Is DBNull.Value, 2, .Item("Tipus3"))
            Tipus2 = If(.Item("Tipus2") Is DBNull.Value, 2, .Item("Tipus2"))
            ' Values not listed (1, 6, 7, 8, negatives and anything above 17) all fall to
            ' RdNomesSal; a null Tipus4 becomes 1 and ends there too.
            Select Case Tipus4
                Case 0 : RBCentreCost.Checked = True
                Case 2 : RdCumSal.Checked = True
                Case 3 : RBPressupost.Checked = True
                Case 4 : RBComparatiu.Checked = True
                Case 5 : RBEspecial.Checked = True
                Case 9 : RB9.Checked = True
                Case 10 : RB10.Checked = True
                Case 11 : RB11.Checked = True
                Case 12 : RB_805b1.Checked = True
                Case 13 : RB_805b2.Checked = True
                Case 14 : RB_805a1.Checked = True
                Case 15 : RB_805a2.Checked = True
                Case 16 : RB_805a4.Checked = True
                Case 17 : RdCumSalOb.Checked = True
                Case Else : RdNomesSal.Checked = True
            End Select
            ' 1 selects currencies, 3 both; 2, null and any other value select the consolidated
            ' view.
            Select Case Tipus3
                Case 1 : RdDiv.Checked = True
                Case 3 : RdAmbdos.Checked = True
                Case Else : RdConsolidat.Checked = True
            End Select
            ' 1 selects movements, 3 everything; 2, null and any other value select balances.
            Select Case Tipus2
                Case 1 : RdMov.Checked = True
                Case 3 : RdTots.Checked = True
                Case Else : RdSal.Checked = True
            End Select
            ' A null or non-numeric Cadena makes CInt throw, and the chained-balance list is then
            ' left with no selection.
            Try
                CBBalancEncadenat.SelectedValue = CInt(.Item("Cadena"))
            Catch ex As Exception
                CBBalancEncadenat.SelectedIndex = -1
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Reloads every table from the database before resetting the form, so a new definition starts
    ''' from current data.
    ''' </summary>
    Private Sub netejaTot()
        omplirDs()
        DsGral.Balanc.Clear()
        ' Any error clearing the two list selections is ignored, so the reset still completes.
        Try
            CBBalancEncadenat.SelectedIndex = -1
            CBBalanc.SelectedIndex = -1
        Catch ex As Exception
        End Try
        afegirFila()
        TxtCadena.Text = ""
        TxtDescComp1.Text = ""
        TxtDescComp2.Text = ""
        RdSal.Checked = True
        RdConsolidat.Checked = True
        RdNumeric.Checked = True
        RdNomesSal.Checked = True
        ' These values match the defaults omplirBalanc uses for null type columns.
        Tipus2 = 2 : Tipus3 = 2 : Tipus4 = 1
    End Sub

    ''' <summary>
    ''' Consulta del balanç: per compte del pla (àlies cl) els sumatoris de deure (SD) i haver (SC)
    ''' del major entre dataIni i dataFi (yyyy/MM/dd), i els de l'obertura (OD, OC). tipus 0 és
    ''' l'exercici actual i 4 l'anterior; en el de centres de cost (Tipus4=0) l'actual porta el
    ''' marcador de centre que VisorBalanc substitueix. Sense comptes superiors no es dóna el compte
    ''' pare i el visor no en afegeix. Deixa a compteTipus i mascaTip el rang i la màscara per a la
    ''' taula pressupost.
    ''' </summary>
    Private Function muntarSql(ByVal filtreMoneda As String, ByVal nomExercici As String, ByVal dataIni As String, ByVal dataFi As String, ByVal tipus As Integer, ByVal comptesSuperiors As Boolean) As String
        Dim rang As String = ""
        Dim mascara As String = ""
        Dim filtresMajor As String = ""
        Dim compteMin As String = TxtCompteMin.Text.Replace(" ", "")

        ' If only the upper bound is given it becomes the lower one as well. With no upper bound
        ' the range is the single lower account: min "43", max "" gives between '43' And '43'.
        If compteMin <> "" Or TxtCompteMax.Text.Replace(" ", "") <> "" Then
            If compteMin = "" Then compteMin = TxtCompteMax.Text.Replace(" ", "")
            Dim compteMax As String = If(TxtCompteMax.Text.Replace(" ", "") = "", compteMin, MAXCompte().ToString)
            rang = " between '" & escapaSql(compteMin) & "' And '" & escapaSql(compteMax) & "'"
        End If
        ' " 1=1" lets the caller put compteTipus into a Where clause whether or not a range was
        ' typed.
        compteTipus = If(rang = "", " 1=1", " cast(Compte as char)" & rang)

        Dim masc As String = txtMascara.Text.Replace(" ", "")
        mascaTip = ""
        ' Each non-'?' character pins that position, counted from 1 in SQL: mask "4??0" adds
        ' position 1 = '4' and position 4 = '0'. mascara uses the cl alias for this query;
        ' mascaTip is unqualified, for the pressupost table.
        For i As Integer = 0 To masc.Length - 1
            If masc.Substring(i, 1) <> "?" Then
                mascara &= " and substring(Cast(cl.Compte as char)," & i + 1 & ",1)='" & escapaSql(masc.Substring(i, 1)) & "'"
                mascaTip &= " and substring(Cast(Compte as char)," & i + 1 & ",1)='" & escapaSql(masc.Substring(i, 1)) & "'"
            End If
        Next

        ' The centre-of-cost balance on the current year gets the marker filter instead of a real
        ' centre. Otherwise, when centres are shown and one is chosen, the ledger is filtered by
        ' centre prefix; 99999 adds no centre filter.
        If Tipus4 = 0 And tipus = 0 Then
            filtresMajor = " And CentreCost like '$$##$$%'"
        ElseIf LCCost.Visible And CbCentreCost.SelectedValue IsNot Nothing Then
            If CbCentreCost.SelectedValue.ToString <> "99999" Then filtresMajor = " And mj.CentreCost like '" & escapaSql(CbCentreCost.SelectedValue.ToString) & "%'"
        End If
        ' Concept filtering matches the typed text anywhere in the concept.
        If TxtConcepte.Text <> "" Then filtresMajor &= " And mj.Concepte Like '%" & escapaSql(TxtConcepte.Text) & "%'"

        ' filtreMoneda sits straight after Where, so it must be empty or end in "And". Sum over
        ' If(..., amount, Null) skips the nulls, so OD and OC total only opening entries and stay
        ' NULL for accounts with none. Dates are stored as dd/mm/yyyy text and converted before
        ' the between test.
        muntarSql = "Select " & If(comptesSuperiors, "m.CompteSuperior", "0") & " As CompteSuperior, cl.Compte, m.Designacio, cl.SD, cl.SC, cl.OD, cl.OC From placompte m, " &
            "(Select mj.Compte, Sum(mj.Debit) As SD, Sum(mj.Credit) As SC, " &
            "Sum(If(mj.Operacio=0 Or mj.Usuari='Obertura', mj.Debit, Null)) As OD, Sum(If(mj.Operacio=0 Or mj.Usuari='Obertura', mj.Credit, Null)) As OC " &
            "From major mj Where " & filtreMoneda & " mj.NomExercici='" & escapaSql(nomExercici) & "' And mj.IdEmpresa=" & GV.GVIdEmpresa &
            " And str_to_date(mj.Dates,'%d/%m/%Y') between '" & dataIni & "' And '" & dataFi & "'" & filtreObertura() & filtresMajor &
            " Group by mj.Compte) cl Where m.NomExercici='" & escapaSql(nomExercici) & "' And m.IdEmpresa=" & GV.GVIdEmpresa & " And m.Compte=cl.Compte"
        ' The range is compared as text after the cast, so '5' sorts after '43000000', and it is
        ' applied to the grouped accounts after the join.
        If rang <> "" Then muntarSql &= " And cast(cl.Compte as char)" & rang
        muntarSql &= mascara
        If txtDesignacio.Text <> "" Then muntarSql &= " And m.Designacio Like '%" & escapaSql(txtDesignacio.Text) & "%'"
    End Function

    ''' <summary>
    ''' Omple DsGral.Tables("ExerciciAnterior") (datainicial, dataFinal, NomExercici) amb la consulta
    ''' i diu si hi ha un exercici anterior.
    ''' </summary>
    Private Function ExerciciAnterior(ByVal sql As String) As Boolean
        ' The table is emptied rather than dropped; the first Fill creates it. A query error
        ' returns False.
        If DsGral.Tables.Contains("ExerciciAnterior") Then DsGral.Tables("ExerciciAnterior").Clear()
        Try
            Dim da As New MySqlDataAdapter(sql, con.myCon)
            da.Fill(DsGral, "ExerciciAnterior")
        Catch ex As MySqlException
            Return False
        End Try
        ' True only when a row came back and its NomExercici is not null.
        Return DsGral.Tables("ExerciciAnterior").Rows.Count > 0 AndAlso DsGral.Tables("ExerciciAnterior").Rows(0).Item("NomExercici") IsNot DBNull.Value
    End Function

    ''' <summary>
    ''' Període de l'exercici anterior per al comparatiu: del seu inici fins al final, limitat a la
    ''' data final del llistat un any enrere.
    ''' </summary>
    Private Sub opcDates4()
        ' Reads row 0 without checking, so ExerciciAnterior must have returned True first.
        With DsGral.Tables("ExerciciAnterior").Rows(0)
            DTIniSub = CDate(.Item("datainicial"))
            DTFiSub = getDataFiExerciciAnt(CDate(.Item("dataFinal")))
        End With
    End Sub

End Class
