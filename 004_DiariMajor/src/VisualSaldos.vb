' Shows one ledger account's debit and credit totals month by month in the main currency (Moneda
' 1), its totals in each other currency found in its entries, and a total converted into the main
' currency. These can be viewed, printed or exported as a report. On opening, the form loads
' currencies and configuration. An account can be typed, passed to the constructor or picked from
' the account help; its code is then padded, checked against the chart of accounts filtered by the
' user's privileges, and omplirGrid builds the TotalCompteSaldoMes table from it. omplirGrid calls
' PosarMes, PosarSaldoMoneda1, PosarMonedes and calcularConsolidat in that order, each one reading
' or adding to the rows left by the step before.
Imports ClassesBd
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

Public Class VisualSaldos

    Dim con As UtilitatsBD
    Dim Rutines As RutinesUtilitaris
    Dim dt As MySqlDataAdapter
    Dim totalDebit As Double, totalCredit As Double
    ''' <summary>
    ''' Multi is set by config from the Multimoneda column of the first configuration row.
    ''' </summary>
    Dim IdDivisa As Integer = 0, Multi As Boolean
    Dim sqlV As String = ""
    ''' <summary>
    ''' Account code given to the two-argument constructor. Zero means none, and the Shown handler
    ''' then only focuses the account field.
    ''' </summary>
    Dim Compte As Integer = 0
    Dim Calculadora As Calculadora

    Public Sub New()
        MyBase.New()

        'Aquesta crida és obligatòria per al Dissenyador de Windows Forms.
        InitializeComponent()

        'Afegiu el codi d'inicialització després de la crida a InitializeComponent

    End Sub

    Public Sub New(ByVal connectar As UtilitatsBD)
        Me.New()
        passarCon(connectar)
    End Sub 'New
    ''' <summary>
    ''' Codes of zero or less are ignored, so Compte stays at 0.
    ''' </summary>
    Public Sub New(ByVal connectar As UtilitatsBD, ByVal Com As Integer)
        Me.New(connectar)
        If Com > 0 Then Compte = Com
    End Sub 'New

    ''' <summary>
    ''' Must run before the form is shown, because the Shown handler and every query use con and
    ''' Rutines.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As UtilitatsBD)
        con = connectar
        Rutines = New RutinesUtilitaris(connectar)

    End Sub

#Region " Inicialització"


    ''' <summary>
    ''' Runs in a fixed order: it checks the exercise, loads the currency and configuration tables,
    ''' reads the configuration, loads any account passed in, and finally applies the extracts
    ''' permission.
    ''' </summary>
    Private Sub VisualSaldos_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Text &= " - " & con.getNomEmpresa
        If Not Rutines.HiHaExercici Then 'Comprovem que hi hagi alguna feina configurada
            MsgBox("En la empresa actual no hi ha exercicis configurats")
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        ' OmplirDs must succeed before config, which reads the first configuration row. It must
        ' also succeed before any account is loaded, because the grid code looks up symbols and
        ' rates in Divises.
        If Not OmplirDs() Then
            Me.Close()
            Exit Sub
        End If

        config() 'Carreguem la configuració

        If Me.Compte > 0 Then
            'Carreguem el compte passat per parametre
            TxtCompte.Text = Me.Compte
            ' Calling the LostFocus handler directly runs the same padding, validation and grid
            ' fill as leaving the field after typing.
            TxtCompte_LostFocus(Nothing, Nothing) 'Llançem l'event perquè carregui les dades relacionades
            TxtCompte.SelectAll()
        Else
            TxtCompte.Focus()
        End If

        ' Permission code 21 for the current user and company, checked through PasOk, decides
        ' whether the extracts button is enabled.
        If Rutines.PasOk(GlobalVars.GV.GVIdUsuari, GlobalVars.GV.GVIdEmpresa, 21) Then
            Me.BTExtractes.Enabled = True
        Else
            Me.BTExtractes.Enabled = False
        End If
        Cursor.Current = Cursors.Default
    End Sub

#End Region

#Region "Events del form"

    ''' <summary>
    ''' F5 opens the calculator or brings it to the front. Ctrl+N clears the form, the same as the
    ''' New button.
    ''' </summary>
    Private Sub VisualSaldos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            obrirCalc()
        ElseIf e.Control Then
            If e.KeyCode = Keys.N Then
                netejaTot()
            End If
        End If 'Fi del case del KeyCodi
    End Sub

    Private Sub VisualSaldos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Tanquem la calculadora en aquest Form si fos el cas que l'hagin deixada oberta
        Try
            ' Calculadora is Nothing if it was never opened, and it may already be closed. Either
            ' error is ignored, so this step never stops the form from closing.
            Calculadora.Close()
        Catch

        End Try
    End Sub

    Private Sub TxtCompte_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompte.LostFocus
        ' Spaces are removed and a dot is expanded to zeros before the lookup, so 43.1 becomes
        ' 43000001.
        TxtCompte.Text = concatenarZeros(TxtCompte.Text.Replace(" ", ""))
        TxtDescCompte.Text = ""
        If TxtCompte.Text = "" Then Exit Sub

        ' The filter ends in AND because OmplirdsPlaCompteFiltre places it directly before its
        ' exercise and company condition. The lookup uses DsGeneral, which applies the user's
        ' account privileges, so an account outside them is reported as nonexistent.
        OmplirdsPlaCompteFiltre(" Compte Like'" & MySqlHelper.EscapeString(TxtCompte.Text.Replace(" ", "")) & "%' AND")
        If DsGeneral.PlaCompte.FindByCompte(TxtCompte.Text) IsNot Nothing Then
            Try
                TxtDescCompte.Text = DsGeneral.PlaCompte.FindByCompte(TxtCompte.Text)("Designacio")
                'Omplim el Grid amb els moviments
                omplirGrid()

            Catch ex As Exception
                MsgBox("Error: " & ex.Message)
            End Try
        Else
            ' Clearing and refocusing keeps an invalid code out of the field. The focus also
            ' empties the month table through GotFocus.
            MsgBox("Compte inexistent")
            TxtCompte.Text = ""
            TxtCompte.Focus()
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Both the currency and the configuration queries must return rows for the form to stay open.
    ''' Each empty one shows its own message and makes the result False.
    ''' </summary>
    Private Function OmplirDs() As Boolean
        Dim retorn As Boolean = True

        'Omplim els diferents DatasSets amb les dades necessaries per treballar

        'Omplim dataset amb divises
        DsGral.Divises.Clear()
        DsGral.EnforceConstraints = False
        dt = New MySqlDataAdapter("Select * From moneda Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and IdEmpresa=" & GlobalVars.GV.GVIdEmpresa, con.myCon)

        If dt.Fill(DsGral, "Divises") <= 0 Then
            retorn = False
            MsgBox("Falta el fitxer de moneda.")
        End If

        DsGral.Configuracio.Clear()
        dt = New MySqlDataAdapter("Select * From configuracio Where idEmpresa=" & GlobalVars.GV.GVIdEmpresa, con.myCon)

        If dt.Fill(DsGral, "Configuracio") <= 0 Then
            retorn = False
            MsgBox("Falta el fitxer de configuració.")
        End If
        Return retorn
    End Function

    ''' <summary>
    ''' FiltraC must be empty or end with a joiner such as AND, because it is placed directly before
    ''' the exercise and company clause. Only entries in state Diari or Tancat are loaded, and any
    ''' error gives False.
    ''' </summary>
    Private Function OmplirDsMajor(ByVal FiltraC As String) As Boolean
        Dim retorn As Boolean = False
        Try
            DsGral.Major.Clear()
            dt = New MySqlDataAdapter("Select * From major Where " & FiltraC & " (NomExercici='" & GlobalVars.GV.GVNomExercici & "'and idEmpresa=" & GlobalVars.GV.GVIdEmpresa & ") And (EstatOperacio='Diari' or EstatOperacio='Tancat')", con.myCon)
            If dt.Fill(DsGral, "Major") <= 0 Then
                retorn = False
            Else
                retorn = True
            End If

        Catch ex As Exception
            retorn = False
        End Try
        Return retorn
    End Function

    ''' <summary>
    ''' With an empty filter this loads every account of the current exercise and company into
    ''' DsGral. ajudaCompte relies on that to resolve the account picked in the help dialog. FiltreC
    ''' follows the same rule as in OmplirDsMajor.
    ''' </summary>
    Private Function OmplirdsPlaCompte(ByVal FiltreC As String) As Boolean
        Dim retorn As Boolean = False
        Cursor.Current = Cursors.WaitCursor
        DsGral.EnforceConstraints = False
        DsGral.PlaCompte.Clear()
        dt = New MySqlDataAdapter("Select * From placompte Where " & FiltreC & "(NomExercici='" & GlobalVars.GV.GVNomExercici & "' and IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & ") ", con.myCon)
        If dt.Fill(DsGral, "PlaCompte") <= 0 Then
            retorn = False
        Else
            retorn = True
        End If
        Cursor.Current = Cursors.Default
        Return retorn
    End Function

    ''' <summary>
    ''' The letter picks the output: v shows the viewer, i prints through ImprimirRPT, e exports the
    ''' viewer's report, and anything else shows the viewer. Nothing happens while
    ''' TotalCompteSaldoMes is empty, which is the case until an account has been loaded.
    ''' </summary>
    Public Sub llistar(ByVal tipusVIE As Object)
        'Omplim Dataset amb les dades necessaries per a l'informe
        If DsGral.TotalCompteSaldoMes.Rows.Count > 0 Then
            'Creem l'informe
            Dim visor As New ImpVisorMajorSal(con, DsGral, TxtCompte.Text & "  " & TxtDescCompte.Text)
            Select Case tipusVIE
                Case "v" : visor.Show()
                Case "i" : ImprimirRPT(visor)
                Case "e" : ExportarDadesCRV.exportaReport(visor.CRVisor)
                Case Else : visor.Show()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' The dialog's printer, page range, collation and copies are passed on, but paper is always
    ''' A4. Errors are shown in a message.
    ''' </summary>
    Private Sub ImprimirRPT(ByRef visor As ImpVisorMajorSal)

        Try
            If PrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim nomImpresora As String = PrintDialog.PrinterSettings.PrinterName()
                Dim pfi As Integer = PrintDialog.PrinterSettings.FromPage
                Dim pti As Integer = PrintDialog.PrinterSettings.ToPage
                Dim clt As Boolean = PrintDialog.PrinterSettings.Collate
                Dim cps As Integer = PrintDialog.PrinterSettings.Copies

                visor.DocSaldos.PrintOptions.PrinterName = nomImpresora
                visor.DocSaldos.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                visor.DocSaldos.PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Auto

                ' The arguments are the copies, collation, first page and last page read from the
                ' dialog above.
                visor.DocSaldos.PrintToPrinter(cps, clt, pfi, pti)
            End If
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try

    End Sub
#Region "Events de l'Interfaç"
    Private Sub TBTNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTNou.Click
        netejaTot()
    End Sub

    Private Sub TxtCompte_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompte.GotFocus
        ' Emptying the month table here means the report buttons do nothing until the account is
        ' loaded again.
        Me.DsGral.Tables("TotalCompteSaldoMes").Clear()
    End Sub

    Private Sub TxtCompte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCompte.KeyPress

        ' A space is swallowed and opens the account help instead. The account codes used in every
        ' query have their spaces removed.
        If e.KeyChar = " " Then
            e.KeyChar = Nothing
            ajudaCompte()
            TxtCompte.Focus()
        End If

    End Sub
#End Region

#Region "Funcions"

    ''' <summary>
    ''' Fills DsGeneral, not DsGral, and this is the check that decides whether an account may be
    ''' shown. When the user has account privileges, donamPrivilegiComptes returns a comma list of
    ''' prefixes that becomes OR clauses: 43,57 gives (compte like '43%' OR compte like '57%'). An
    ''' empty list adds no restriction.
    ''' </summary>
    Private Function OmplirdsPlaCompteFiltre(ByVal FiltreC As String) As Boolean
        Dim retorn As Boolean = False
        DsGeneral.PlaCompte.Clear()

        If Rutines.donamPrivilegiComptes <> "" Then
            dt = New MySqlDataAdapter("Select * From placompte Where " & FiltreC & "(NomExercici='" & GlobalVars.GV.GVNomExercici & "' and IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & ") AND (compte like '" & Rutines.donamPrivilegiComptes.Replace(",", "%' OR compte like '") & "%')", con.myCon)
        Else
            dt = New MySqlDataAdapter("Select * From placompte Where " & FiltreC & "(NomExercici='" & GlobalVars.GV.GVNomExercici & "' and IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & ") ", con.myCon)
        End If
        If dt.Fill(DsGeneral, "PlaCompte") <= 0 Then
            retorn = False
        Else
            retorn = True
        End If


        Return retorn
    End Function

#Region "Imprimir"
    Private Sub BtAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAjuda.Click
        ajudaCompte()
    End Sub

    Private Sub TBTVisualitzacio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtVisualitzar.Click, TBTVisualitzacio.Click
        llistar("v")
    End Sub

    Private Sub BtImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTImpresio.Click, BtImprimir.Click
        llistar("i")
    End Sub

    Private Sub BtExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbtExportar.Click, BtExportar.Click
        llistar("e")
    End Sub

    Private Sub BtRefAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtRefAjuda.Click
        Dim ajuda As New AjudaRef.ReferenciaAplicacio("VisualSaldos.rtf")
        ajuda.ShowDialog()
    End Sub

#End Region

#Region "Extractes"

    Private Sub BTExtractes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTExtractes.Click
        Dim miExtracte As Extractes

        ' With no account typed, the extracts form opens empty; otherwise it receives the code
        ' without spaces.
        If TxtCompte.Text.Replace(" ", "") = "" Then
            miExtracte = New Extractes(con)
        Else
            miExtracte = New Extractes(con, TxtCompte.Text.Replace(" ", ""), False, Nothing)
        End If
        miExtracte.Show()
    End Sub

#End Region

    Private Sub TxtDescCompte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescCompte.KeyPress
        ' A space in the description field also opens the help, which then searches accounts by
        ' the description text when the account field is empty.
        If e.KeyChar = " " Then
            e.KeyChar = Nothing
            ajudaCompte()
        End If
    End Sub

#Region "Calculadora"
    Private Sub TBTCalculadora_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBTCalculadora.Click
        obrirCalc()
    End Sub
    ''' <summary>
    ''' Hide followed by Show brings an open calculator to the front. If the calculator was never
    ''' created or is unusable, the call throws and a new one tied to this form is created.
    ''' </summary>
    Private Sub obrirCalc()
        Try
            Me.Calculadora.Hide()
            Me.Calculadora.Show()
        Catch
            Calculadora = New Calculadora(Me)
            Calculadora.Show()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds TotalCompteSaldoMes for the account prefix in TxtCompte. Rows are added in this
    ''' order: twelve month rows, a Saldo Euros row, one row per other currency, and a final
    ''' consolidated row; posarColors depends on this layout.
    ''' </summary>
    Public Sub omplirGrid()
        Dim resultat As Decimal = 0
        Dim Decimal1T As Decimal = 0, Decimal2T As Decimal = 0

        Try
            DsGral.TotalCompteSaldoMes.Clear()
        Catch ex As Exception
            'Hi haurà casos que no hi haurà dades, no ha de ser considerat error.
        End Try

        Try
            Try
                ' Only main-currency entries in state Diari or Tancat are summed. Characters 4 and
                ' 5 of a dd/mm/yyyy date are the month, so 15/03/... is grouped under 03. Grouping
                ' also uses the first digit of the account, and ordering by mes lets PosarMes
                ' insert missing months in place.
                dt = New MySqlDataAdapter("SELECT Sum(coalesce(mj.debit,0)) as TDebit,Sum(coalesce(mj.Credit,0)) as TCredit,mj.compte,substring(mj.dates,4,2) as mes,mj.moneda,mj.Canvi as CanviDivisa,mj.DescCompte FROM major mj Where  mj.moneda='1' and  (mj.NomExercici='" & GlobalVars.GV.GVNomExercici & "' and mj.IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & ")  and cast(mj.compte as char)Like'" & MySqlHelper.EscapeString(TxtCompte.Text) & "%' AND (EstatOperacio='Diari' or EstatOperacio='Tancat') Group by Substring(mj.compte,1,1),substring(mj.dates,4,2) Order by mes", con.myCon)
                dt.Fill(DsGral, "TotalCompteSaldoMes")
            Catch ex As Exception
                MsgBox("Error: " & ex.Message)
                Exit Sub
            End Try

            ' PosarMes must run before PosarSaldoMoneda1 and the totals below, so that the running
            ' balance and the sums cover all twelve months.
            PosarMes()
            PosarSaldoMoneda1()
            'Calculem el saldo total de la moneda 1
            Try
                ' Compute returns DBNull when there is nothing to sum. The conversion to Decimal
                ' then throws, and the total falls back to 0.
                Decimal2T = DsGral.TotalCompteSaldoMes.Compute("Sum(TCredit)", "")
            Catch ex As Exception
                Decimal2T = 0
            End Try
            Try
                Decimal1T = DsGral.TotalCompteSaldoMes.Compute("Sum(TDebit)", "")
            Catch ex As Exception
                Decimal1T = 0
            End Try
            ' For example, months summing to a debit of 1000 and a credit of 400 give a
            ' main-currency balance of 600.
            resultat = Decimal1T - Decimal2T

            ' The Saldo Euros row recomputes the same sums for its debit and credit, carries the
            ' symbol of currency 1 in its label and takes resultat as its saldo.
            DsGral.TotalCompteSaldoMes.Rows.Add(DsGral.TotalCompteSaldoMes.Compute("Sum(TDebit)", ""), DsGral.TotalCompteSaldoMes.Compute("Sum(TCredit)", ""), "Saldo Euros " & retornarSimbol(1), 1, GlobalVars.GV.GVIdEmpresa, 0, Nothing, resultat)

            'Nota: És necessari el campo saldo he inserit això perquè en el visor pugui sumar sobre la columna de saldo.

            DsGral.TotalCompteSaldo.Clear()
            'Totaliztem per moments diferents i conceptes diferents.
            Try
                ' Other currencies are totalled per account and currency over the whole exercise,
                ' not per month.
                dt = New MySqlDataAdapter("Select Sum(coalesce(Debit,0)) as TDebit, Sum(coalesce(Credit,0)) as TCredit,Compte,moneda,Canvi as CanviDivisa, DescCompte From major Where   moneda<>'1' and (NomExercici='" & GlobalVars.GV.GVNomExercici & "' and IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & ") and cast(compte as char)Like'" & MySqlHelper.EscapeString(TxtCompte.Text) & "%' AND (EstatOperacio='Diari' or EstatOperacio='Tancat') Group by compte, moneda", con.myCon)
                dt.Fill(DsGral, "TotalCompteSaldo")
            Catch ex As Exception
                MsgBox("Error: " & ex.Message)
                Exit Sub
            End Try

            'Aquest mètode permet sumar el pendent de cobro i el saldo de la moneda principal
            PosarMonedes()

            'Calculem el consolidat passant la moneda principal
            Dim Total As Decimal = calcularConsolidat(resultat)

            ' The consolidated total goes in the debit column when it is zero or positive. When it
            ' is negative it goes in the credit column as a positive amount, while the saldo keeps
            ' the sign: -150 gives a credit of 150 and a saldo of -150.
            If Total < 0 Then
                DsGral.TotalCompteSaldoMes.Rows.Add(Nothing, -Total, "Total consolidat " & retornarSimbol(1), 1, GlobalVars.GV.GVIdEmpresa, 0, 1, Total)
            Else
                DsGral.TotalCompteSaldoMes.Rows.Add(Total, Nothing, "Total consolidat " & retornarSimbol(1), 1, GlobalVars.GV.GVIdEmpresa, 0, 1, Total)
            End If
            posarColors()
        Catch ex As MySqlException
            MsgBox("Error carregant dades: " & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Adds a zero row for each month missing from the query result, then renames the codes 01 to
    ''' 12 to Catalan month names.
    ''' </summary>
    Public Sub PosarMes()
        Dim i As Integer = 0, M As Integer = 0, Mes As String
        Dim rowMes As DsDades.TotalCompteSaldoMesRow

        For i = 0 To 11
            rowMes = DsGral.TotalCompteSaldoMes.NewRow
            M += 1
            'Comprovem la longitud del mes per afegir el 0
            If M.ToString.Length = 1 Then
                Mes = "0" & M
            Else
                Mes = M.ToString
            End If
            'Comprovem
            If DsGral.TotalCompteSaldoMes.Select("Mes='" & Mes & "'", "").Length = 0 Then
                rowMes.TCredit = 0
                rowMes.TDebit = 0
                rowMes.Mes = Mes
                rowMes.IdEmpresa = GlobalVars.GV.GVIdEmpresa
                rowMes.Moneda = 1
                rowMes.Compte = 0
                rowMes.CanviDivisa = 0
                rowMes.Saldo = 0
                ' Inserting at index i keeps calendar order because the query rows are sorted by
                ' month. If only 03 and 07 come back, 01 and 02 are inserted at positions 0 and 1,
                ' and 03 is then already at position 2.
                DsGral.TotalCompteSaldoMes.Rows.InsertAt(rowMes, i)
            End If

        Next
        For i = 0 To DsGral.TotalCompteSaldoMes.Rows.Count - 1
            ' Only the two-digit codes are renamed; any other text in Mes is left as it is.
            Select Case DsGral.TotalCompteSaldoMes.Rows(i)("Mes")
                Case "01" : DsGral.TotalCompteSaldoMes.Rows(i)("Mes") = "Gener"
                Case "02" : DsGral.TotalCompteSaldoMes.Rows(i)("Mes") = "Febrer"
                Case "03" : DsGral.TotalCompteSaldoMes.Rows(i)("Mes") = "Març"
                Case "04" : DsGral.TotalCompteSaldoMes.Rows(i)("Mes") = "Abril"
                Case "05" : DsGral.TotalCompteSaldoMes.Rows(i)("Mes") = "Maig"
                Case "06" : DsGral.TotalCompteSaldoMes.Rows(i)("Mes") = "Juny"
                Case "07" : DsGral.TotalCompteSaldoMes.Rows(i)("Mes") = "Juliol"
                Case "08" : DsGral.TotalCompteSaldoMes.Rows(i)("Mes") = "Agost"
                Case "09" : DsGral.TotalCompteSaldoMes.Rows(i)("Mes") = "Setembre"
                Case "10" : DsGral.TotalCompteSaldoMes.Rows(i)("Mes") = "Octubre"
                Case "11" : DsGral.TotalCompteSaldoMes.Rows(i)("Mes") = "Novembre"
                Case "12" : DsGral.TotalCompteSaldoMes.Rows(i)("Mes") = "Desembre"
            End Select
            DsGral.TotalCompteSaldoMes.Rows(i).EndEdit()
        Next

    End Sub
    ''' <summary>
    ''' Consisteix en fer que omple el DataSet amb el saldo en Euros/pesetes deixant el pendent de cobro a la resta. Es a dir, 
    ''' en un grid apareixen els saldos en moneda 1 i el que estigui pendent de cobro en la moneda 1 apareix en la columna de saldo diferencial.
    ''' </summary>
    Public Sub PosarMonedes()
        Dim SimbolDiv As String = "", nomDiv As String = ""
        Dim resultat As Decimal = 0

        ' Foreign totals come per account and currency for the whole year, not per month. If a row
        ' with that Moneda already exists, the account's TDebit and TCredit are added to it and its Saldo
        ' adjusted. Otherwise a new row is added, labelled "NomMoneda Simbol" and carrying Valor
        ' as CanviDivisa.
        For Each R As DataRow In DsGral.TotalCompteSaldo.Rows

            'Obtenim el nom i el símbol de la moneda
            Try
                nomDiv = DsGral.Divises.Select("id=" & R("Moneda").ToString.Replace(" ", ""), "")(0).Item("NomMoneda")
                SimbolDiv = DsGral.Divises.Select("id=" & R("Moneda").ToString.Replace(" ", ""), "")(0).Item("Simbol")
            Catch ex As Exception

            End Try

            'Executar el càlcul
            If Not R("TCredit") Is DBNull.Value Then
                If Not R("TDebit") Is DBNull.Value Then
                    ' When both totals are present, the saldo of a new row is debit minus credit:
                    ' 200 and 50 give 150.
                    resultat = R("TDebit") - R("TCredit")
                Else
                    resultat = R("TCredit")
                End If
            Else
                If Not R("TDebit") Is DBNull.Value Then
                    resultat = R("TDebit")
                End If
            End If

            'Comprovem si hi ha el registre per fer solament la suma de valors en aquell DataSet
            If DsGral.TotalCompteSaldoMes.Select("Moneda=" & R("Moneda").ToString.Replace(" ", ""), "").Length > 0 Then
                ' A row with this Moneda exists only if an earlier account in this loop had the
                ' same currency. The month rows all carry Moneda 1, and the query excludes that
                ' currency. The totals then merge into that first row.
                If Not R("TDebit") Is DBNull.Value Then
                    If R("TDebit") <> 0 Then
                        DsGral.TotalCompteSaldoMes.Select("Moneda=" & R("Moneda").ToString.Replace(" ", ""), "")(0).Item("TDebit") += R("TDebit")
                        Try
                            ' Saldo is adjusted only when it already holds a value. A debit raises
                            ' it here, and a credit lowers it further down.
                            If Not DsGral.TotalCompteSaldoMes.Select("Moneda=" & R("Moneda").ToString.Replace(" ", ""), "")(0).Item("Saldo") Is DBNull.Value Then
                                DsGral.TotalCompteSaldoMes.Select("Moneda=" & R("Moneda").ToString.Replace(" ", ""), "")(0).Item("Saldo") += R("TDebit")
                            End If

                        Catch ex As Exception

                        End Try
                    End If
                End If
                If Not R("TCredit") Is DBNull.Value Then
                    If R("TCredit") <> 0 Then
                        DsGral.TotalCompteSaldoMes.Select("Moneda=" & R("Moneda").ToString.Replace(" ", ""), "")(0).Item("TCredit") += R("TCredit")
                        Try
                            If Not DsGral.TotalCompteSaldoMes.Select("Moneda=" & R("Moneda").ToString.Replace(" ", ""), "")(0).Item("Saldo") Is DBNull.Value Then
                                DsGral.TotalCompteSaldoMes.Select("Moneda=" & R("Moneda").ToString.Replace(" ", ""), "")(0).Item("Saldo") -= R("TCredit")
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                End If
            Else
                DsGral.TotalCompteSaldoMes.Rows.Add(R("TDebit"), R("TCredit"), nomDiv & " " & SimbolDiv, R("Moneda"), GlobalVars.GV.GVIdEmpresa, 0, DsGral.Divises.Select("Id=" & R.Item("Moneda"), "")(0).Item("Valor"), resultat)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads and writes the grid cells, not the table, so UgVisor must already show the month rows.
    ''' It runs before the Saldo Euros row is added. SaldoTD gets each month's debit minus credit
    ''' and Saldo a running total: January 100/40 gives 60 and 60, then February 0/10 gives -10 and
    ''' 50.
    ''' </summary>
    Public Sub PosarSaldoMoneda1()
        Dim i As Integer = 0, TCreditM1 As Decimal = 0, TDebitM1 As Decimal = 0, ResultatM1 As Decimal = 0
        For i = 0 To UgVisor.RowCount - 1

            If Not UgVisor.Rows(i).Cells("TDebit").Value Is DBNull.Value Then
                TDebitM1 = UgVisor.Rows(i).Cells("TDebit").Value
                If Not UgVisor.Rows(i).Cells("TCredit").Value Is DBNull.Value Then
                    TCreditM1 = UgVisor.Rows(i).Cells("TCredit").Value
                End If
            Else
                If Not UgVisor.Rows(i).Cells("TCredit").Value Is DBNull.Value Then
                    TCreditM1 = UgVisor.Rows(i).Cells("TCredit").Value
                End If
            End If
            ResultatM1 = TDebitM1 - TCreditM1
            UgVisor.Rows(i).Cells("SaldoTD").Value = ResultatM1
            ' The first row starts the running total. Each later row adds the previous Saldo only
            ' when that cell has a value.
            If Not i - 1 < 0 Then
                If Not UgVisor.Rows(i - 1).Cells("Saldo").Value Is DBNull.Value Then
                    UgVisor.Rows(i).Cells("Saldo").Value = ResultatM1 + UgVisor.Rows(i - 1).Cells("Saldo").Value
                End If
            Else
                UgVisor.Rows(i).Cells("Saldo").Value = ResultatM1
            End If
        Next

    End Sub
    ''' <summary>
    ''' Colours rows by position. Index 12, the row after the twelve months, and the second-to-last
    ''' row are shaded Gainsboro. Every other row after index 12, including the final consolidated
    ''' row, is shaded LightGray.
    ''' </summary>
    Public Sub posarColors()
        Dim i As Integer = 0, C As Integer = 0
        For i = 0 To UgVisor.Rows.Count - 1
            If i = 12 Then
                For C = 0 To UgVisor.Rows(i).Cells.Count - 1
                    UgVisor.Rows(i).Cells(C).Style.BackColor = Color.Gainsboro
                Next

            ElseIf i = UgVisor.Rows.Count - 2 Then
                For C = 0 To UgVisor.Rows(i).Cells.Count - 1
                    UgVisor.Rows(i).Cells(C).Style.BackColor = Color.Gainsboro
                Next
            ElseIf i > 12 Then
                For C = 0 To UgVisor.Rows(i).Cells.Count - 1
                    UgVisor.Rows(i).Cells(C).Style.BackColor = Color.LightGray
                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' Mètode per calcular el consolidat. És a dir, el pendent de cobro mes (-) el pendent de pago mes (+) * la moneda restant en la moneda 1 
    ''' i sumar-li a la moneda 1 que passem per paràmetre com a saldo en Euros. S'ha de repartir sobre el saldo del grid
    ''' </summary>
    Public Function calcularConsolidat(ByVal Moneda1 As Decimal) As Decimal
        Dim resultat As Decimal = 0
        Dim TotalDebit As Decimal = 0, TotalCredit As Decimal = 0

        For Each R As DataRow In DsGral.TotalCompteSaldo.Rows

            If Not R("TDebit") Is DBNull.Value Then
                ' Each foreign amount is divided by its currency's Valor to convert it. With Valor
                ' 2, a debit of 200 and a credit of 50 add 100 and 25, so a Moneda1 of 600 becomes
                ' 675.
                TotalDebit += R("TDebit") / DsGral.Divises.Select("Id=" & R.Item("Moneda"), "")(0).Item("Valor")

                If Not R("TCredit") Is DBNull.Value Then
                    TotalCredit += R("TCredit") / DsGral.Divises.Select("Id=" & R.Item("Moneda"), "")(0).Item("Valor")
                End If
            Else
                TotalCredit += R("TCredit") / DsGral.Divises.Select("Id=" & R.Item("Moneda"), "")(0).Item("Valor")
            End If

        Next
        resultat = Moneda1 + (TotalDebit - TotalCredit)

        ' Besides being returned, the total is shown in TXTTotalConsolidat with two decimals.
        TXTTotalConsolidat.Text = resultat.ToString("N2")

        Return resultat
    End Function

    ''' <summary>
    ''' Returns an empty string when Divises is empty or has no row with that Id.
    ''' </summary>
    Public Function retornarSimbol(ByVal IdDiv As Integer) As String
        Dim retorn As String = ""
        If DsGral.Divises.Rows.Count > 0 Then
            If DsGral.Divises.Select("Id=" & IdDiv, "").Length > 0 Then
                retorn = DsGral.Divises.Select("Id=" & IdDiv, "")(0).Item("Simbol")
            Else
                retorn = ""
            End If
        Else
            retorn = ""
        End If
        Return retorn
    End Function
    ''' <summary>
    ''' Used by Ctrl+N and the New button. The final focus also fires GotFocus, which clears the
    ''' month table once more.
    ''' </summary>
    Public Sub netejaTot()
        'Netejar el formulari
        TxtCompte.Text = ""
        TxtDescCompte.Text = ""
        Me.TXTTotalConsolidat.Text = ""
        DsGral.Tables("TotalCompteSaldoMes").Clear()
        DsGral.Tables("TotalCompteSaldo").Clear()
        TxtCompte.Focus()
    End Sub
    ''' <summary>
    ''' Needs OmplirDs to have loaded Configuracio. With no rows the index throws and a message is
    ''' shown; a null Multimoneda leaves Multi unchanged.
    ''' </summary>
    Public Sub config()
        Try
            If Not DsGral.Configuracio.Rows(0).Item("Multimoneda") Is DBNull.Value Then
                Multi = DsGral.Configuracio.Rows(0).Item("Multimoneda")
            End If
        Catch ex As Exception
            MsgBox("No hi ha fitxer de configuració.")
        End Try
    End Sub
    ''' <summary>
    ''' Builds a run of zeros numbering 9 minus the text length and puts it in place of each dot, so
    ''' a code with one dot comes out eight characters long: 43.1 has 4 characters, gets 5 zeros and
    ''' becomes 43000001. Text of 8 or more characters gets a single zero per dot, and text without
    ''' a dot is returned unchanged.
    ''' </summary>
    Public Function concatenarZeros(ByVal txt As String) As String
        Dim resultat As String = "0"
        For i As Integer = 0 To 7 - txt.Length
            resultat &= 0
        Next
        Return txt.Replace(".", resultat)
    End Function

    ''' <summary>
    ''' Picks one of three searches from what the user typed: by account prefix, by description
    ''' substring, or over the whole chart. The chosen code comes back through
    ''' AjudesPetites.Valors.getCompte and is resolved in DsGral.PlaCompte, which the first call
    ''' fills with every account of the exercise.
    ''' </summary>
    Private Sub ajudaCompte()
        OmplirdsPlaCompte("")

        If Not String.IsNullOrEmpty(Me.TxtCompte.Text.Replace(" ", "")) Then
            Dim Aj As New AjudesPetites.AjudaCompte(Me.con, "Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And cast(Compte as char) like'" & MySqlHelper.EscapeString(Me.TxtCompte.Text.Replace(" ", "")) & "%'", Me.TxtCompte.Text.Replace(" ", ""))
            Aj.ShowDialog()
            If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                TxtCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
            End If
        Else
            If Not String.IsNullOrEmpty(Me.TxtDescCompte.Text) Then
                Dim Aj As New AjudesPetites.AjudaCompte(Me.con)
                Aj.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and Designacio Like'%" & MySqlHelper.EscapeString(Me.TxtDescCompte.Text) & "%' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)
                Aj.ShowDialog()

                If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                    TxtCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                End If
                Try
                    If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                        TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                    End If
                Catch ex As Exception

                End Try
            Else
                Dim Aj As New AjudesPetites.AjudaCompte(Me.con)
                Aj.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)
                Aj.ShowDialog()

                If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                    TxtCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                End If
                Try
                    If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                        TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                    End If
                Catch ex As Exception

                End Try
            End If
        End If
        ' After any pick, the month table is emptied and the code goes through the same padding
        ' and privilege check as LostFocus before the grid is rebuilt.
        Me.DsGral.Tables("TotalCompteSaldoMes").Clear()
        If TxtCompte.Text.Replace(" ", "") <> "" Then
            TxtCompte.Text = concatenarZeros(TxtCompte.Text.Replace(" ", ""))
            OmplirdsPlaCompteFiltre(" Compte Like'" & MySqlHelper.EscapeString(TxtCompte.Text.Replace(" ", "")) & "%' AND")
            If DsGeneral.PlaCompte.FindByCompte(TxtCompte.Text) Is Nothing Then
                MsgBox("Compte inexistent")
                TxtCompte.Text = ""
                TxtDescCompte.Text = ""
            Else
                omplirGrid()
            End If

            ' A code rejected above has been cleared, so the description is filled only for an
            ' accepted code. A lookup that finds no row raises NullReferenceException, which is
            ' reported in a message.
            If TxtCompte.Text <> "" AndAlso Not DsGral.PlaCompte.FindByCompte(TxtCompte.Text.Replace(" ", "")) Is DBNull.Value Then
                Try
                    TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(TxtCompte.Text.Replace(" ", "")).Designacio
                Catch ex As NullReferenceException
                    MsgBox("Compte inexistent!")
                End Try

            End If
        End If
        ' Runs on every path after the help, including when nothing was picked.
        AjudesPetites.Valors.natejarVars()
    End Sub
#End Region

End Class
