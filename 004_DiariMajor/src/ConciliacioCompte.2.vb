' Runs account-by-account reconciliation of ledger entries in the major table for the current
' company and exercise. iniciarConcil fills ComptesConcil with the accounts that pass the filter
' fields, and each move of BSComptes loads the current account's entries, through
' carregarDadesCompte, for display in the DGVisor grid. Rows ticked in the MarcarFila column are
' written back by guardaCanvisBd, either with the reconciliation mark and a new counter or with
' both cleared, depending on the chosen radio button. In the automatic modes the steps of ticking,
' saving and MoveNext chain through the PositionChanged handler until the last account, while the
' manual modes wait for a button. The flags comptesCarregats and pararConciliacio steer this loop.
Option Explicit On

Imports ClassesBD
Imports MySql.Data.MySqlClient
Imports System.Globalization.CultureInfo
Imports DiariMajor.Rutines
Imports GlobalVars
Imports DiariMajor.DsGeneral

Partial Public Class ConciliacioCompte

    ''' <summary>
    ''' Replaces the whole ComptesConcil table with the result of consulta. On a MySQL error a
    ''' message is shown and the table stays empty, because it was cleared before the query ran.
    ''' </summary>
    Public Sub OmplirDsComptesConcil(ByVal consulta As String)

        Log.Log.escriuLiniaLog("OMPCP", consulta)

        'Borrem el que hi hagi al dataset amb anterioritat
        DsGeneral.ComptesConcil.Clear()

        Try
            'construim l'Adaptador
            Dim DAP As New MySql.Data.MySqlClient.MySqlDataAdapter(consulta, con.myCon)

            'omplim la taula del dataset amb les dades octingudes per l'adaptador
            DAP.Fill(DsGeneral, "ComptesConcil")

        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox("Error en consulta sql: " & myerror.Message)
        End Try
    End Sub

    ''' <summary>
    ''' comptesCarregats is false while the account list fills, so PositionChanged events raised
    ''' during the fill only set the labels and load no entries. Once it is true, the current
    ''' account is loaded explicitly.
    ''' </summary>
    Private Sub iniciarConcil()
        pararConciliacio = False
        OmplirDsPlaCompte("")
        comptesCarregats = False
        OmplirDsComptesConcil(retornaSqlComptes)
        comptesCarregats = True
        carregarDadesCompte()
    End Sub

    Private Sub carregarDadesCompte()
        ' Lets a pending Stop click run and set pararConciliacio. In automatic mode this is the
        ' only point where the chain of accounts can be broken.
        Application.DoEvents()
        If pararConciliacio Then
            netejaConcil()
            Exit Sub
        End If

        If Not LCompte.Text = "" Then
            netejaTotals()
            ' Recomputes Import for every row of the current account as the absolute net. For
            ' example, Debit 100 and Credit 30 give 70, and a null Debit with Credit 50 gives 50.
            con.ExecutaInsert("UPDATE major m SET Import=ABS(IFNULL(Debit,0)-IFNULL(Credit,0)) WHERE" &
                              retornaSqlEmpresa() &
                              retornaSqlExercici() &
                              retornaSqlCompte())
            OmplirDsMajorConcil(retornaSql)
            ' The saldo is the net of all loaded rows, ticked or not, so it reflects the whole
            ' account under the current filters.
            txtSaldoCompte.Text = totalGraella().ToString("N2")
            txtSaldoCompte.Refresh()
            'ordenem
            DGVisor.Sort(DGVisor.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
            ' Mono scrolls the grid the first time the current cell goes to the tick column: done here, not under the
            ' user's first click, whose release would miss the box.
            If DGVisor.Rows.Count > 0 Then DGVisor.CurrentCell = DGVisor.Rows(0).Cells("MarcarFila")
            'repintem la graella
            DGVisor.Refresh()
            ' In automatic mode the account is ticked and saved, and then MoveNext fires
            ' PositionChanged, which calls this method again for the next account. On the last
            ' account the screen is cleared instead.
            If RdPuntAuto.Checked Then
                marcarAuto()
                guardaCanvisBd()
                ' Not (Position < Count - 1) is true on the last account, and also when the list
                ' is empty with Position -1 and Count 0.
                If Not BSComptes.Position < BSComptes.Count - 1 Then
                    netejaConcil()
                Else
                    BSComptes.MoveNext()
                End If
            ElseIf RdTreuConcilAuto.Checked Then
                ' Unmarking mode ticks every row, so guardaCanvisBd clears the mark and counter of
                ' all loaded entries of the account.
                marcarTot()
                guardaCanvisBd()
                If Not BSComptes.Position < BSComptes.Count - 1 Then
                    netejaConcil()
                Else
                    BSComptes.MoveNext()
                End If
            End If
        End If
    End Sub

    Private Sub netejaTotals()
        CBSeleccionarTot.Checked = False
        ' The literal "0,00" uses a comma decimal, whatever the current culture is.
        txtSaldoCompte.Text = "0,00"
        TXTDiferencia.Text = "0,00"
        TotalDebit.Text = "0,00"
        TotalCredit.Text = "0,00"
        CBSeleccionarTot.Refresh()
        txtSaldoCompte.Refresh()
        TXTDiferencia.Refresh()
        TotalDebit.Refresh()
        TotalCredit.Refresh()
    End Sub

    Private Sub guardaCanvisBd()

        'Forcem el pas del control pq es faci el evento
        BNComptes.Refresh()
        LCompte.Refresh()
        LDescCompte.Refresh()

        'repintem la graella
        recalcularTotals()

        ' Refreshes the grid and pauses briefly before reading the ticks, so the values shown
        ' match what is saved.
        DGVisor.Refresh()
        Threading.Thread.Sleep(20)

        ' Builds a comma-separated list of the Ids of the ticked rows; for example, ticked rows
        ' with Id 5 and 9 give "5,9". Because a checked cell compares equal to 1, only ticked rows
        ' are included. When nothing is ticked, no UPDATE runs.
        Dim listaIds As String = ""
        Dim i As Integer
        For i = 0 To DGVisor.Rows.Count - 1 ' for di visualitzar tota la graella
            If DGVisor.Rows(i).Cells("MarcarFila").Value = 1 Then
                If listaIds <> "" Then
                    listaIds += ","
                End If
                listaIds &= DGVisor.Rows(i).Cells("Id").Value
            End If
        Next
        If listaIds <> "" Then
            ' The SET part depends on the mode: marking modes set the mark and a fresh counter,
            ' and unmarking modes set both to NULL.
            con.ExecutaInsert("UPDATE major m" &
                              retornaSqlSetMarca() &
                              " WHERE" &
                              retornaSqlEmpresa() &
                              retornaSqlExercici() &
                              " AND (m.Id in (" & listaIds & "))")
        End If
    End Sub

    Private Sub netejaConcil()
        ' Clears both tables and all labels and resets the stop flag, which ends any automatic
        ' run.
        DsGeneral.ComptesConcil.Clear()
        DsGeneral.MajorConcil.Clear()
        LCompte.Text = ""
        LDescCompte.Text = ""
        txtSaldoCompte.Text = ""
        TXTDiferencia.Text = ""
        TotalDebit.Text = ""
        TotalCredit.Text = ""
        CBSeleccionarTot.Checked = False
        pararConciliacio = False
        netejaTot()
    End Sub

    'Ha d'existir el camp PuntConcil
    Private Function retornaSqlSetMarca() As String
        ' The mark falls back to the configured symbol, or to "X" if reading it throws. It is
        ' stored in txtMarca, so later calls reuse it without asking again.
        If txtMarca.Text = "" Then
            'Si no hi ha res codificat anem a buscar el simbol de conciliacio
            Try
                txtMarca.Text = Rutines.getSimbolConcil()
            Catch ex As Exception
                txtMarca.Text = "X"
            End Try
        End If

        If RdPuntAuto.Checked Or RDPuntMan.Checked Then
            ' Each save takes the current maximum ContConci plus one, so the rows saved together
            ' share one group number. For example, with a maximum of 7, the rows get 8.
            Return " SET Conciliat='" & MySqlHelper.EscapeString(txtMarca.Text) & "', ContConci=" & getMaxComptadorConcil() + 1
        Else
            Return " SET Conciliat=NULL, ContConci=NULL"
        End If
    End Function

    ''' <summary>
    ''' Returns the highest ContConci in the company and exercise. It gives 0 when no row has a
    ''' counter, and also when any error occurs, because both catch blocks return the initial value.
    ''' The shared DTM field is replaced on each call.
    ''' </summary>
    Private Function getMaxComptadorConcil() As Integer
        Dim DsAux As New DsAux()
        Dim consulta As String
        Dim retorn As Integer = 0

        consulta = "SELECT IFNULL(MAX(ContConci),0) as Valor FROM major m WHERE" & retornaSqlEmpresa() &
                    retornaSqlExercici()
        Try
            'construim l'Adaptador
            DTM = New MySqlDataAdapter(consulta, con.myCon)
            'omplim la taula del dataset amb les dades octingudes per l'adaptador
            DTM.Fill(DsAux, "Aux1")
            retorn = DsAux.Aux1.Rows(0).Item("Valor")
        Catch myerror As MySqlException
        Catch ex As Exception
        End Try

        Return retorn

    End Function

    ''' <summary>
    ''' The company fragment has no leading AND, so it must be the first condition after WHERE. All
    ''' other fragments begin with " AND".
    ''' </summary>
    Private Function retornaSqlComptes() As String
        Dim str As String = ""
        str = "SELECT DISTINCT Compte " &
              "FROM major m WHERE" &
              retornaSqlEmpresa() &
              retornaSqlExercici() &
              retornaSqlSelCompte() &
              retornaSqlMoneda() &
              retornaSqlConciliat() &
              retornaSqlEstatOp() &
              " ORDER BY m.Compte"
        Return str
    End Function

    Private Function retornaSql() As String
        Dim str As String = ""
        ' Dia converts the text column Dates from day/month/year into a date value alongside all
        ' stored columns.
        str = "SELECT *, STR_TO_DATE(Dates,'%d/%m/%Y') Dia " &
              "FROM major m WHERE" &
              retornaSqlEmpresa() &
              retornaSqlExercici() &
              retornaSqlCompte() &
              retornaSqlMoneda() &
              retornaSqlConciliat() &
              retornaSqlEstatOp()

        Return str
    End Function

    Private Function retornaSqlEmpresa() As String
        Dim str As String = ""

        str = " (m.IdEmpresa=" & GV.GVIdEmpresa & ")"
        Return str
    End Function

    Private Function retornaSqlExercici() As String
        Dim str As String = ""
        str = " AND (m.NomExercici = '" & MySqlHelper.EscapeString(GV.GVNomExercici) & "')"
        Return str
    End Function

    Private Function retornaSqlCompte() As String
        Dim str As String = ""
        ' Spaces are removed from the displayed account, so "430 0001" matches 4300001.
        str = " AND (m.Compte='" & MySqlHelper.EscapeString(LCompte.Text.Replace(" ", "")) & "')"
        Return str
    End Function

    Private Function retornaSqlSelCompte() As String
        Dim str As String = ""

        ' When both bounds appear as CompteSuperior in PlaCompte, they are treated as parent
        ' accounts and matched by prefix. Single quotes are doubled for the DataTable filter
        ' syntax.
        If DsGeneral.PlaCompte.Select("CompteSuperior='" & TxtCompteMin.Text.Replace("'", "''") & "'", "Compte").Length > 0 And
            DsGeneral.PlaCompte.Select("CompteSuperior='" & TxtCompteMax.Text.Replace("'", "''") & "'", "Compte").Length > 0 Then
            If Not TxtCompteMin.Text = TxtCompteMax.Text Then
                ' With two different parent bounds, the query takes accounts starting with either
                ' prefix, or accounts between the lower bound and MAXCompte().
                str = " AND ((CAST(Compte AS CHAR) LIKE '" & MySqlHelper.EscapeString(TxtCompteMin.Text) & "%' OR " &
                    "CAST(Compte AS CHAR) LIKE '" & MySqlHelper.EscapeString(TxtCompteMax.Text) & "%') OR " &
                 "(Compte BETWEEN '" & MySqlHelper.EscapeString(TxtCompteMin.Text) & "' AND '" & MAXCompte() & "'))"
            Else
                ' When both bounds are the same parent, only its prefix is used; for example, min
                ' and max "43" give LIKE '43%'.
                str = " AND (CAST(Compte AS CHAR) LIKE '" & MySqlHelper.EscapeString(TxtCompteMin.Text) & "%')"
            End If
        Else
            ' When either bound is not a parent, the range is a plain BETWEEN on the two texts.
            str = " AND (m.Compte BETWEEN '" & MySqlHelper.EscapeString(TxtCompteMin.Text) & "' AND '" & MySqlHelper.EscapeString(TxtCompteMax.Text) & "')"
        End If

        Return str
    End Function

    Private Function retornaSqlMoneda() As String
        Dim str As String = ""

        ' The currency filter applies only when the combo is visible and has a value, which is
        ' added without quotes.
        If CbDivisa.Visible Then
            If CbDivisa.SelectedValue IsNot Nothing Then
                str = " AND (m.Moneda = " & CbDivisa.SelectedValue & ")"
            End If
        End If
        Return str
    End Function

    Private Function retornaSqlConciliat() As String
        Dim str As String = ""
        ' Marking modes list only entries with an empty or null mark, and unmarking modes list
        ' only marked ones. With no mode checked, no filter is added.
        If RdPuntAuto.Checked Or RDPuntMan.Checked Then
            str = " AND (m.Conciliat IS NULL OR m.Conciliat='')"
        ElseIf RdTreuConcilAuto.Checked Or RdTreuConcilMan.Checked Then
            str = " AND (m.Conciliat IS NOT NULL AND m.Conciliat<>'')"
        End If

        Return str
    End Function

    Private Function retornaSqlEstatOp() As String
        Dim str As String = ""

        ' Entries whose operation state is 'Esborrany' are always left out.
        str = " AND (m.EstatOperacio<>'Esborrany')"

        Return str
    End Function

    Private Sub desmarcarTot()
        ' Any error while ticking is ignored, leaving the rows processed so far changed.
        Try
            Dim i As Integer
            For i = 0 To DGVisor.Rows.Count - 1
                DGVisor.Rows(i).Cells("MarcarFila").Value = CheckState.Unchecked
            Next
            CBSeleccionarTot.Checked = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub marcarTot()
        Try
            Dim i As Integer
            For i = 0 To DGVisor.Rows.Count - 1
                DGVisor.Rows(i).Cells("MarcarFila").Value = CheckState.Checked
            Next
            CBSeleccionarTot.Checked = True
        Catch ex As Exception

        End Try
    End Sub


    Private Sub conciliarMan()
        ' Saves only when the ticked rows net to zero; otherwise it warns and nothing is written.
        If totalGraellaMarcats() = 0 Then
            guardaCanvisBd()
            If Not BSComptes.Position < BSComptes.Count - 1 Then
                ' On the last account this reloads the same account. Since the marking filter
                ' hides entries just marked, only those still unmatched remain.
                carregarDadesCompte()
            Else
                BSComptes.MoveNext()
            End If
        Else
            MsgBox("La selecció actual no quadra")
        End If
    End Sub

    ''' <summary>
    ''' Unlike conciliarMan, there is no balance check, so any ticked set is unmarked.
    ''' </summary>
    Private Sub desconciliarMan()
        guardaCanvisBd()
        If Not BSComptes.Position < BSComptes.Count - 1 Then
            carregarDadesCompte()
        Else
            BSComptes.MoveNext()
        End If
    End Sub

    Private Function totalGraellaMarcats() As Double
        Dim i As Integer = 0
        Dim total As Double = 0

        For i = 0 To DGVisor.Rows.Count - 1
            If DGVisor.Rows(i).Cells("MarcarFila").Value = 1 Then
                ' The total is rounded to two decimals at each step, so sums such as 0.1 + 0.2 -
                ' 0.3 come out exactly 0 for the zero test in conciliarMan.
                total = Math.Round(total +
                                   parsejaImport(DGVisor.Rows(i).Cells("Debit").Value) -
                                    parsejaImport(DGVisor.Rows(i).Cells("Credit").Value), 2)
            End If
        Next

        Return total
    End Function


    Private Function totalGraellaMarcatsDebit() As Double
        Dim i As Integer = 0
        Dim total As Double = 0

        For i = 0 To DGVisor.Rows.Count - 1
            If DGVisor.Rows(i).Cells("MarcarFila").Value = 1 Then
                total = Math.Round(total + parsejaImport(DGVisor.Rows(i).Cells("Debit").Value), 2)
            End If
        Next

        Return total
    End Function

    Private Function totalGraellaMarcatsCredit() As Double
        Dim i As Integer = 0
        Dim total As Double = 0

        For i = 0 To DGVisor.Rows.Count - 1
            If DGVisor.Rows(i).Cells("MarcarFila").Value = 1 Then
                total = Math.Round(total + parsejaImport(DGVisor.Rows(i).Cells("Credit").Value), 2)
            End If
        Next

        Return total
    End Function


    Private Function totalGraella() As Double
        Dim i As Integer = 0
        Dim total As Double = 0

        For i = 0 To DGVisor.Rows.Count - 1
            total = Math.Round(total + parsejaImport(DGVisor.Rows(i).Cells("Debit").Value) -
                               parsejaImport(DGVisor.Rows(i).Cells("Credit").Value), 2)
        Next

        Return total
    End Function

    Private Function parsejaImport(ByVal d As Object) As Double

        ' DBNull and text that does not parse as a number, under the current culture, both count
        ' as 0. The result is rounded to two decimals, so the equality tests in marcarAuto compare
        ' like with like.
        If Not IsDBNull(d) Then

            Dim value As Double = 0
            Try
                value = Double.Parse(d)
            Catch ex As Exception
            End Try

            Return Math.Round(value, 2)
        Else
            Return 0
        End If
    End Function


    ''' <summary>
    ''' Tries three strategies in turn to tick a set of rows whose net is zero. Rows it cannot match
    ''' stay unticked.
    ''' </summary>
    Private Sub marcarAuto()
        'agafem el total de la grella
        Dim total As Double = totalGraella()
        Dim i As Integer
        Dim j As Integer
        ' If the whole account nets to zero, every row is ticked.
        If total = 0 Then
            'marquem en to apunts a 1
            For i = 0 To DGVisor.Rows.Count - 1
                DGVisor.Rows(i).Cells("MarcarFila").Value = CheckState.Checked
            Next
        Else
            Dim trobatIgual As Boolean = False
            ' Searching from the bottom, if one row's net equals the total, every other row is
            ' ticked. For example, rows +100, -60, -40 and +25 total 25; the +25 row is left out,
            ' and the rest sum to 100 - 60 - 40 = 0.
            For j = DGVisor.Rows.Count - 1 To 0 Step -1
                'trobem una linea el signe inversa l'hem de desmarcar, i marquem
                'la resta i parem
                If total = parsejaImport(DGVisor.Rows(j).Cells("Debit").Value) -
                    parsejaImport(DGVisor.Rows(j).Cells("Credit").Value) Then
                    For i = 0 To DGVisor.Rows.Count - 1
                        DGVisor.Rows(i).Cells("MarcarFila").Value = CheckState.Checked
                    Next
                    DGVisor.Rows(j).Cells("MarcarFila").Value = CheckState.Unchecked
                    trobatIgual = True
                    Exit For
                End If
            Next

            'si no hi ha la suma en una linea obrim el while
            If Not trobatIgual Then
                Dim imporTrobat As Double
                Dim importJa As Double
                Dim linea As Double

                For i = 0 To DGVisor.Rows.Count - 1
                    imporTrobat = parsejaImport(DGVisor.Rows(i).Cells("Debit").Value) -
                        parsejaImport(DGVisor.Rows(i).Cells("Credit").Value)

                    ' As a fallback, rows with zero net are ticked first, since they change no
                    ' sum.
                    If imporTrobat = 0 Then
                        DGVisor.Rows(i).Cells("MarcarFila").Value = CheckState.Checked
                    End If
                Next

                'per cada linea si s'assigna el valor llavors marquem cak i break
                importJa = 0
                linea = 0
                i = 0
                j = 0
                ' Each still-unticked row is paired with the first later unticked row that cancels
                ' it, and both are ticked. For example, rows +50, +30 and -50 tick the first and
                ' third. The pairing is greedy and stops at the first match.
                While i <= DGVisor.Rows.Count - 2
                    j = 0
                    If DGVisor.Rows(i).Cells("MarcarFila").Value = 0 Then
                        importJa = parsejaImport(DGVisor.Rows(i).Cells("Debit").Value) -
                            parsejaImport(DGVisor.Rows(i).Cells("Credit").Value)

                        trobatIgual = False
                        j = j + 1
                        While j <= DGVisor.Rows.Count - 1 And Not trobatIgual
                            If DGVisor.Rows(j).Cells("MarcarFila").Value = 0 Then
                                linea = parsejaImport(DGVisor.Rows(j).Cells("Debit").Value) -
                                        parsejaImport(DGVisor.Rows(j).Cells("Credit").Value)

                                If importJa + linea = 0 Then
                                    DGVisor.Rows(i).Cells("MarcarFila").Value = CheckState.Checked
                                    DGVisor.Rows(j).Cells("MarcarFila").Value = CheckState.Checked
                                    trobatIgual = True
                                End If
                            End If
                            j = j + 1
                        End While
                    End If

                    i = i + 1
                End While
            End If
        End If
    End Sub

    Private Sub BSComptes_PositionChanged(sender As Object, e As EventArgs) Handles BSComptes.PositionChanged, BDSComptes.PositionChanged
        ' Position is -1 when the account list is empty. Either account list loads its own
        ' current account.
        Dim comptes As BindingSource = sender
        ' Both binding sources share this handler, and each one loads the account that is its own
        ' current row. Position is -1 when the list is empty.
        If Not comptes.Position < 0 Then

            'filtrem el desc compte
            LCompte.Text = comptes.Current("Compte")

            ' Looks up the description in PlaCompte by converting the account text with CLng, so
            ' the text must be numeric.
            LDescCompte.Text = DsGeneral.PlaCompte.FindByCompte(CLng(LCompte.Text)).Designacio
            ' Entries load only after iniciarConcil has finished filling the list; during the
            ' fill, only the labels change.
            If comptesCarregats Then
                carregarDadesCompte()
            End If


        End If
    End Sub

    ''' <summary>
    ''' Shared by several buttons and by MarcarOKO's CheckedChanged. In the automatic modes it does
    ''' nothing while an account is loaded, and with no account loaded it calls btnConcilJ_Click.
    ''' </summary>
    Private Sub btnConcil2J_Click(sender As Object, e As EventArgs) Handles btnConcil2J.Click, btnConcilAux.Click, BTMarcarOKO.Click, BTMarcarOKO2.Click, TBTMarcaGuarda.Click, MarcarOKO.CheckedChanged, BtGuardar.Click
        If Not LCompte.Text = "" Then
            If RDPuntMan.Checked Then
                conciliarMan()
            ElseIf RdTreuConcilMan.Checked Then
                desconciliarMan()
            End If
        Else
            btnConcilJ_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub btnStopConcilJ_Click(sender As Object, e As EventArgs) Handles btnStopConcilJ.Click, BTStop.Click, TBTStop.Click
        ' This only raises the flag; carregarDadesCompte checks it after DoEvents at the start of
        ' the next account.
        pararConciliacio = True
    End Sub

    Private Sub CbDivisa_LostFocus(sender As Object, e As EventArgs) Handles CbDivisa.LostFocus
        ' Puts back the first currency when the selection is left empty.
        If CbDivisa.SelectedIndex = -1 Then
            CbDivisa.SelectedIndex = 0
        End If
    End Sub

    Private Sub recalcularTotals()
        ' All three totals count only ticked rows. The difference is debit minus credit, and it is
        ' the figure conciliarMan requires to be zero.
        TXTDiferencia.Text = totalGraellaMarcats().ToString("N2")
        TotalDebit.Text = totalGraellaMarcatsDebit().ToString("N2")
        TotalCredit.Text = totalGraellaMarcatsCredit().ToString("N2")
        TXTDiferencia.Refresh()
        TotalDebit.Refresh()
        TotalCredit.Refresh()
    End Sub

    Private Sub RDPuntMan_CheckedChanged(sender As Object, e As EventArgs) Handles RDPuntMan.CheckedChanged
        btnConcil2J.Text = "&Conciliar"
        btnConcil2J.Enabled = True
        btnConcilAux.Enabled = True
    End Sub

    Private Sub RdTreuConcilMan_CheckedChanged(sender As Object, e As EventArgs) Handles RdTreuConcilMan.CheckedChanged
        btnConcil2J.Text = "Des&conciliar"
        btnConcil2J.Enabled = True
        btnConcilAux.Enabled = True
    End Sub

    Private Sub RdPuntAuto_CheckedChanged(sender As Object, e As EventArgs) Handles RdPuntAuto.CheckedChanged
        btnConcil2J.Text = "&Conciliar"
        ' Automatic modes disable the manual buttons, since carregarDadesCompte marks and saves on
        ' its own.
        btnConcil2J.Enabled = False
        btnConcilAux.Enabled = False
    End Sub

    Private Sub RdTreuConcilAuto_CheckedChanged(sender As Object, e As EventArgs) Handles RdTreuConcilAuto.CheckedChanged
        btnConcil2J.Text = "Des&conciliar"
        btnConcil2J.Enabled = False
        btnConcilAux.Enabled = False
    End Sub

    Private Sub TxtDescComp1_LostFocus(sender As Object, e As EventArgs) Handles TxtDescComp1.LostFocus

        If Not TxtCompteMin.Text = "" Then
            ' Leaving the first description with an empty upper bound copies the lower bound,
            ' making a one-account range.
            If TxtCompteMax.Text = "" Then
                TxtCompteMax.Text = TxtCompteMin.Text
                TxtDescComp2.Text = TxtDescComp1.Text

            End If
        End If
    End Sub

    Private Sub TxtDescComp2_LostFocus(sender As Object, e As EventArgs) Handles TxtDescComp2.LostFocus
        If Not TxtCompteMax.Text = "" Then
            ' The same in reverse: an empty lower bound takes the upper one.
            If TxtCompteMin.Text = "" Then
                TxtCompteMin.Text = TxtCompteMax.Text
                TxtDescComp1.Text = TxtDescComp2.Text
            End If
        End If
    End Sub

    Private Sub bTots_Click(sender As Object, e As EventArgs) Handles bTots.Click
        seleccionar(eSeleccio.tots)
    End Sub

    Private Sub bCap_Click(sender As Object, e As EventArgs) Handles bCap.Click
        seleccionar(eSeleccio.cap)
    End Sub

    Private Sub bInvertir_Click(sender As Object, e As EventArgs) Handles bInvertir.Click
        seleccionar(eSeleccio.invertir)
    End Sub

    Private Sub seleccionar(seleccio As eSeleccio)
        Dim MousePointer As Cursor = Cursor
        ' The wait cursor is shown while the loop runs, and the previous cursor is restored
        ' afterwards.
        Cursor = Cursors.WaitCursor
        ' Mono writes an open edit's value back into its cell when the cell is left, undoing the marks set here.
        DGVisor.EndEdit()

        For i As Integer = 0 To DGVisor.Rows.Count - 1
            Select Case seleccio
                Case eSeleccio.tots : DGVisor.Rows(i).Cells("MarcarFila").Value = CheckState.Checked
                Case eSeleccio.cap : DGVisor.Rows(i).Cells("MarcarFila").Value = CheckState.Unchecked
                Case eSeleccio.invertir
                    ' A checked cell compares equal to 1, so the invert case flips checked rows
                    ' off and turns every other value on.
                    If DGVisor.Rows(i).Cells("MarcarFila").Value = 1 Then
                        DGVisor.Rows(i).Cells("MarcarFila").Value = CheckState.Unchecked
                    Else
                        DGVisor.Rows(i).Cells("MarcarFila").Value = CheckState.Checked
                    End If
            End Select
        Next

        ' The shown totals are recomputed because this path changes ticks without saving.
        recalcularTotals()

        Cursor = MousePointer
    End Sub

    Enum eSeleccio
        tots
        cap
        invertir
    End Enum
End Class
