Imports System.Reflection
Imports NUnit.Framework
Imports ClassesBd
Imports GlobalVars
Imports DiariMajor

Namespace ProvesDiariMajor

    ''' <summary>
    ''' The jobs of 004 DiariMajor through its own forms, on the entries of company 9004 (year
    ''' '9004', 2026): accounts 43000001, 57200001, 62600001, 70000001 and four operations.
    ''' </summary>
    <TestFixture, Apartment(Threading.ApartmentState.STA)>
    Public Class DiariMajorTests
        ''' <summary>
        ''' All seeded data belongs to this company; Esborrar also clears 9904, the second company
        ''' that one test adds a concept under.
        ''' </summary>
        Private Const Emp As Integer = 9004
        Private con As UtilitatsBD
        ''' <summary>
        ''' Created last in SetUp so that its timer answers the message boxes and dialogs that the
        ''' forms raise during a test; it is disposed in TearDown.
        ''' </summary>
        Private dialegs As Dialegs

        <SetUp>
        Public Sub Preparar()
            con = New UtilitatsBD()
            Esborrar()
            con.ExecutaInsert("Insert Into empreses (Codi_Empresa, Nom_Empresa) Values (9004, 'Empresa prova 9004')")
            con.ExecutaInsert("Insert Into configuracio (Multimoneda, IdEmpresa, CentreCost, MarcConcil, ConcepteLliure, IniExercici, FiExercici, PeuLlistats) Values (0, 9004, 0, 'X', '1', '2026-01-01', '2026-12-31', 'Peu')")
            con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9004, '2026-01-01', '2026-12-31', 'Obert', 'Complert', '9004')")
            con.ExecutaInsert("Insert Into moneda Values (1, '€', 'Euro', 1, '2026-01-01', '', 9004, '9004')")
            con.ExecutaInsert("Insert Into concepte (Clau, Concepte, Diari, IdEmpresa, NomExercici) Values ('1', 'Varis', 1, 9004, '9004'), ('2', 'Banc', 2, 9004, '9004')")
            con.ExecutaInsert("Insert Into diari (Diari, Designacio, Nom, IdEmpresa) Values (1, 'General', 'G', 9004), (2, 'Bancs', 'B', 9004)")
            For Each compte As String In {"43000001", "57200001", "62600001", "70000001"}
                ' CompteSuperior is the account's first three digits, e.g. 43000001 gets 430.
                con.ExecutaInsert("Insert Into placompte (Compte, Designacio, CompteSuperior, IdEmpresa, NomExercici) Values (" & compte & ", 'Compte " & compte & "', " & compte.Substring(0, 3) & ", 9004, '9004')")
            Next
            ' Four balanced operations. 57200001 gets debit 60 (Feb), debit 40 (Mar) and credit 25
            ' (Mar), for a balance of 75. 43000001 gets +100, -60 and -40, which nets to zero. The
            ' tests below assert these figures.
            Apunt(1, 1, "05/01/2026", "70000001", "1", 0, 100)
            Apunt(1, 2, "05/01/2026", "43000001", "1", 100, 0)
            Apunt(2, 1, "10/02/2026", "57200001", "2", 60, 0)
            Apunt(2, 2, "10/02/2026", "43000001", "2", 0, 60)
            Apunt(3, 1, "15/03/2026", "57200001", "2", 40, 0)
            Apunt(3, 2, "15/03/2026", "43000001", "2", 0, 40)
            Apunt(4, 1, "20/03/2026", "57200001", "2", 0, 25)
            Apunt(4, 2, "20/03/2026", "70000001", "2", 25, 0)
            ' Set after seeding and before any form is opened. GVIdUsuari reuses 9004, which the
            ' privileges test inserts as Codi_Usuari.
            GV.GVIdEmpresa = Emp
            GV.GVIdUsuari = Emp
            GV.GVNomExercici = "9004"
            GV.GVDates = New Date(2026, 6, 1)
            dialegs = New Dialegs()
        End Sub

        <TearDown>
        Public Sub Netejar()
            ' ToList takes a snapshot because closing a form removes it from OpenForms during the
            ' loop; only forms from the DiariMajor assembly are closed.
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                If f.GetType().Assembly Is GetType(Diari).Assembly Then f.Close()
            Next
            ' The timer is stopped before the data is deleted, so it does not act on forms while
            ' the data is being removed.
            dialegs.Dispose()
            Esborrar()
            con.TancaCon()
        End Sub

        Private Sub Esborrar()
            ' bancs is cleared for ObrePunteig's bank row, and 9904 is cleared for the other
            ' company's concept.
            For Each taula As String In {"major", "placompte", "moneda", "concepte", "diari", "exercicis", "configuracio", "bancs"}
                con.ExecutaInsert("Delete From " & taula & " Where IdEmpresa In (9004, 9904)")
            Next
            ' These three tables are keyed by company or user code rather than IdEmpresa; the last
            ' two hold the rows from the privileges test.
            con.ExecutaInsert("Delete From empreses Where Codi_Empresa=9004")
            con.ExecutaInsert("Delete From empresausuari Where Codi_Empresa=9004")
            con.ExecutaInsert("Delete From menuempresausuari Where IdUsrEmp=9004")
        End Sub

        ''' <summary>
        ''' Inserts one major row. The amounts go through Str, which always uses a period as the
        ''' decimal separator, so 104.5 stays a valid SQL number under a comma culture. Import is
        ''' the absolute net: debit 0 and credit 100 give 100.
        ''' </summary>
        Private Sub Apunt(ByVal operacio As Integer, ByVal apunt As Integer, ByVal data As String, ByVal compte As String, ByVal clau As String, ByVal debit As Double, ByVal credit As Double)
            con.ExecutaInsert("Insert Into major (Operacio, Apunt, Dates, Moneda, Canvi, Compte, Clau, Debit, Credit, EstatOperacio, Usuari, NomExercici, IdEmpresa, Concepte, DescCompte, Import)" &
                              " Values (" & operacio & ", " & apunt & ", '" & data & "', '1', 1, '" & compte & "', '" & clau & "', " & Str(debit) & ", " & Str(credit) & ", 'Diari', 'Prova', '9004', 9004, 'Op " & operacio & "', 'Compte " & compte & "', " & Str(Math.Abs(debit - credit)) & ")")
        End Sub

        ''' <summary>
        ''' Shows the form, then pumps messages so its Load handlers and any timers run before the
        ''' test touches its controls.
        ''' </summary>
        Private Function Obre(Of T As Form)(ByVal f As T) As T
            f.Show()
            Espera()
            Return f
        End Function

        ''' <summary>
        ''' Returns the most recently opened form of type T, pumping messages first so that a viewer
        ''' opened by the action just invoked is already listed.
        ''' </summary>
        Private Function Visor(Of T As Form)() As T
            Espera()
            Return Application.OpenForms.OfType(Of T)().Last()
        End Function

        ''' <summary>The DataSet a stand-in report was given.</summary>
        Private Function DadesInforme(ByVal informe As CrystalDecisions.CrystalReports.Engine.ReportDocument) As DataSet
            ' Reads the non-public Dades property by reflection; if ReportDocument has no such
            ' property, GetProperty returns Nothing and this line throws.
            Return CType(GetType(CrystalDecisions.CrystalReports.Engine.ReportDocument).GetProperty("Dades", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(informe), DataSet)
        End Function

        Private Function Suma(ByVal taula As DataTable, ByVal columna As String, ByVal filtre As String) As Double
            ' DBNull cells count as 0, and an empty filter selects every row.
            Return taula.Select(filtre).Sum(Function(r) If(IsDBNull(r(columna)), 0, CDbl(r(columna))))
        End Function

#Region "Jobs"
        <Test>
        Public Sub Diari_FiltreDeDatesICompte_LlistaNomesLesLiniesDelCompte()
            Dim f As Diari = Obre(New Diari(con))
            ' Without an operation range the date clause stands first.
            f.TxtOpMin.Text = ""
            f.TxtOpMax.Text = ""
            f.RdDates.Checked = True
            f.DataMin.Value = New Date(2026, 2, 1)
            f.DataMax.Value = New Date(2026, 3, 31)
            f.TxtCompte.Text = "572"
            ' llistar is non-public and is called by name through Invoca with the argument "v".
            Invoca(f, "llistar", "v")
            Dim major As DataTable = Visor(Of ImpVisorDiari)().DsGeneral.Major
            Assert.AreEqual(3, major.Rows.Count)
            Assert.IsTrue(major.Rows.Cast(Of DataRow).All(Function(r) r("Compte").ToString = "57200001"))
            ' Between 1 Feb and 31 Mar, 572 has debit 60, debit 40 and credit 25: three rows
            ' netting 60 + 40 - 25 = 75.
            Assert.AreEqual(75, Suma(major, "Debit", "") - Suma(major, "Credit", ""))
        End Sub

        <Test>
        Public Sub Diari_ResumIGI_RepercutitMenysSuportat()
            con.ExecutaInsert("Update configuracio Set CompteIVendes=47700000, CompteICompres=47200000 Where IdEmpresa=9004")
            ' A sale of 100 with 4,50 of IGI and a purchase of 200 with 9 of IGI.
            Apunt(5, 1, "10/04/2026", "43000001", "1", 104.5, 0)
            Apunt(5, 2, "10/04/2026", "70000001", "1", 0, 100)
            Apunt(5, 3, "10/04/2026", "47700000", "1", 0, 4.5)
            Apunt(6, 1, "12/04/2026", "62600001", "1", 200, 0)
            Apunt(6, 2, "12/04/2026", "47200000", "1", 9, 0)
            Apunt(6, 3, "12/04/2026", "40000001", "1", 0, 209)
            ' IGIValor is set only on the two tax-account lines.
            con.ExecutaInsert("Update major Set IGIValor=4.5 Where IdEmpresa=9004 And Compte In ('47700000', '47200000')")
            Dim f As Diari = Obre(New Diari(con))
            f.RBResumIgi.Checked = True
            Invoca(f, "llistar", "v")
            Dim v As ImpVisorDiari = Visor(Of ImpVisorDiari)()
            ' One row is expected per IGI account, sales and purchases.
            Assert.AreEqual(2, v.DsGeneral.ResumIGICompte.Rows.Count)
            Dim total As DataRow = v.DsGeneral.TotalsResumIGI.Rows(0)
            ' The purchase side is subtracted: bases 100 - 200 = -100, quotas 4.5 - 9 = -4.5.
            Assert.AreEqual(100 - 200, CDbl(total("TOTALBase")))
            Assert.AreEqual(4.5 - 9, CDbl(total("TOTALQuotaIGI")))
        End Sub

        <Test>
        Public Sub Extractes_DesDeMarc_SaldoAnteriorIMoviments()
            Dim f As Extractes = Obre(New Extractes(con, 57200001, False, Nothing))
            f.cbMovDates.Checked = True
            ' Starting 1 March puts operation 2 (debit 60) before the range, so it is expected as
            ' a single previous-balance row with Operacio=-1 and Debit 60, next to operations 3
            ' and 4.
            f.DataMinOp.Value = New Date(2026, 3, 1)
            f.DataMaxOp.Value = New Date(2026, 12, 31)
            Invoca(f, "executaExtracte", "v"c)
            Dim major As DataTable = DadesInforme(Visor(Of ImpVisorExtracte)().ImpExtracte1).Tables("Major")
            Assert.AreEqual(3, major.Rows.Count)
            Dim anterior As DataRow = major.Select("Operacio=-1").Single()
            Assert.AreEqual(60, CDbl(anterior("Debit")))
            Assert.AreEqual(60 + 40 - 25, Suma(major, "Debit", "") - Suma(major, "Credit", ""))
        End Sub

        <Test>
        Public Sub VisualSaldos_TotalsMensualsISaldo()
            Dim f As VisualSaldos = Obre(New VisualSaldos(con, 57200001))
            f.TxtCompte.Text = "57200001"
            ' Called directly after setting the account, without waiting for the form to react to
            ' the text change.
            f.omplirGrid()
            Dim mesos As DataTable = f.DsGral.TotalCompteSaldoMes
            ' Row 0 is January, row 1 is February (debit 60) and row 2 is March (debit 40, credit
            ' 25); Rows(12), past the twelve month rows, is expected to hold the balance 75.
            Assert.AreEqual("Gener", mesos.Rows(0)("Mes"))
            Assert.AreEqual(60, CDbl(mesos.Rows(1)("TDebit")))
            Assert.AreEqual("Març", mesos.Rows(2)("Mes"))
            Assert.AreEqual(40, CDbl(mesos.Rows(2)("TDebit")))
            Assert.AreEqual(25, CDbl(mesos.Rows(2)("TCredit")))
            Assert.AreEqual(75, CDbl(mesos.Rows(12)("Saldo")))
        End Sub

        <Test>
        Public Sub ConciliacioCompte_MarcaTotIGuarda()
            Dim f As ConciliacioCompte = Obre(New ConciliacioCompte(con, "43000001", "43000001"))
            f.btnConcilJ.PerformClick()
            Espera()
            ' 43000001 has three entries: 100 debit and 60 and 40 credit.
            Assert.AreEqual(3, f.DGVisor.Rows.Count)
            f.bTots.PerformClick()
            ' With all rows ticked, 100 - 60 - 40 = 0, shown with a comma as the decimal
            ' separator.
            Assert.AreEqual("0,00", f.TXTDiferencia.Text)
            f.btnConcil2J.PerformClick()
            Espera()
            ' Saving is expected to mark all three rows Conciliat and set ContConci to 1, and to
            ' remove the marked rows from the grid.
            Assert.AreEqual(3, CInt(Escalar("Select Count(*) From major Where IdEmpresa=9004 And Compte='43000001' And Conciliat='§' And ContConci=1")))
            Assert.AreEqual(0, f.DGVisor.Rows.Count)
        End Sub

        <Test>
        Public Sub ConciliacioCompte_MarcatsAmbElRatoliSumenIEsGuarden()
            Dim f As ConciliacioCompte = Obre(New ConciliacioCompte(con, "43000001", "43000001"))
            f.btnConcilJ.PerformClick()
            Espera()
            f.bTots.PerformClick()
            ' 100 debit, 60 and 40 credit: the clicks on the last one take its tick off, put it back and take it off.
            For Each fila As Integer In {2, 2, 2}
                Clic(f.DGVisor, "MarcarFila", fila)
            Next
            Assert.AreEqual("40,00", f.TXTDiferencia.Text)
            ' A fourth click ticks row 2 again, so all three rows are saved.
            Clic(f.DGVisor, "MarcarFila", 2)
            f.btnConcil2J.PerformClick()
            Espera()
            Assert.AreEqual(3, CInt(Escalar("Select Count(*) From major Where IdEmpresa=9004 And Compte='43000001' And Conciliat='§'")))
        End Sub

        <Test>
        Public Sub ConciliacioCompte_MarcatsAmbLesTeclesSumenIEsGuarden()
            Dim f As ConciliacioCompte = Obre(New ConciliacioCompte(con, "43000001", "43000001"))
            f.btnConcilJ.PerformClick()
            Espera()
            ' Space on each of the three rows from the first, then Up twice over rows already ticked.
            For Each premuda As Keys In {Keys.Space, Keys.Down, Keys.Space, Keys.Down, Keys.Space, Keys.Up, Keys.Up}
                Tecla(f.DGVisor, premuda)
            Next
            ' Marcada checks the drawn pixels rather than the cell value, so a tick that is stored
            ' but not repainted fails.
            Assert.IsTrue(Marcada(f.DGVisor, 1))
            f.btnConcil2J.PerformClick()
            Espera()
            Assert.AreEqual(3, CInt(Escalar("Select Count(*) From major Where IdEmpresa=9004 And Compte='43000001' And Conciliat='§'")))
        End Sub

        <Test>
        Public Sub ConciliacioCompte_TotsIInvertir_EsVeuenMarcatsIDesmarcats()
            Dim f As ConciliacioCompte = Obre(New ConciliacioCompte(con, "43000001", "43000001"))
            f.btnConcilJ.PerformClick()
            Espera()
            f.bTots.PerformClick()
            Assert.IsTrue(Marcada(f.DGVisor, 1))
            f.bInvertir.PerformClick()
            Assert.IsFalse(Marcada(f.DGVisor, 1))
        End Sub

        <Test>
        Public Sub ConciliacioCompte_MarcarOKOGuardaIBDSComptesCarregaElSeuCompte()
            ' The second argument is a different account, so the form has a next account to move
            ' to after saving.
            Dim f As ConciliacioCompte = Obre(New ConciliacioCompte(con, "43000001", "57200001"))
            f.btnConcilJ.PerformClick()
            Espera()
            f.bTots.PerformClick()
            ' Checking MarcarOKO alone is expected to save the ticked rows and load the next
            ' account, 57200001.
            f.MarcarOKO.Checked = True
            Espera()
            Assert.AreEqual(3, CInt(Escalar("Select Count(*) From major Where IdEmpresa=9004 And Compte='43000001' And Conciliat='§'")))
            Assert.AreEqual("57200001", f.LCompte.Text)
            ' Operation 4's entries: 57200001, then 70000001.
            Call New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From major Where IdEmpresa=9004 And Operacio=4 Order By Apunt", con.myCon).Fill(f.DsTaulaTemp.Major)
            f.BindingNavigatorMoveNextItem.PerformClick()
            Espera()
            Assert.AreEqual("70000001", f.LCompte.Text)
            ' 70000001 has two entries: operation 1's credit of 100 and operation 4's debit of 25.
            Assert.AreEqual(2, f.DGVisor.Rows.Count)
        End Sub

        <Test>
        Public Sub ConciliacioCompte_ImprimirGraella_SenseImpressoraALaCarpetaDImpressio()
            ' AppSettings returns Nothing for a missing key, so the temp folder is used; counting
            ' beforehand makes older files irrelevant.
            Dim carpeta As String = If(Configuration.ConfigurationManager.AppSettings("CarpetaImpressio"), IO.Path.GetTempPath())
            Dim abans As Integer = IO.Directory.GetFiles(carpeta, "ConciliacioCompte_*.png").Length
            Dim f As ConciliacioCompte = Obre(New ConciliacioCompte(con, "43000001", "43000001"))
            f.btnConcilJ.PerformClick()
            Espera()
            f.TBTImprimirGraella.PerformClick()
            ' Exactly one new PNG is expected, written to the folder with no printer involved.
            Assert.AreEqual(abans + 1, IO.Directory.GetFiles(carpeta, "ConciliacioCompte_*.png").Length)
        End Sub

        <Test>
        Public Sub PunteigBancari_AparellaLExtracteAmbElMajor()
            Dim f As PunteigBancari = ObrePunteig()
            Dim dif As DataTable = f.DsGral.ResumPunteigBanc
            ' The bank charge of 12.50 is missing from the ledger, and operation 4's credit of 25
            ' on 572 is missing from the bank, so one difference row is expected per origin.
            Assert.AreEqual(2, dif.Rows.Count)
            Dim banc As DataRow = dif.Select("Origen='Banc'").Single()
            Assert.AreEqual(12.5, CDbl(banc("Credit")))
            Assert.AreEqual(25, CDbl(dif.Select("Origen='Comptabilitat'").Single()("Credit")))
            ' The file's three movements, in order: the 60 and 40 payments match ledger entries
            ' and the 12.50 charge does not.
            Assert.AreEqual({True, True, False}, f.DsGral.PunteigBancXml.Rows.Cast(Of DataRow).Select(Function(r) CBool(r("Verificat"))).ToArray())
            Assert.IsTrue(f.VisorResum.Visible)
        End Sub

        <Test>
        Public Sub Calculadora_RetornaElResultatAlCampActiu()
            Dim caller As New Form()
            Dim camp As New TextBox()
            caller.Controls.Add(camp)
            caller.Show()
            caller.ActiveControl = camp
            ' The calculator is expected to write its result into caller's ActiveControl, so camp
            ' is made active before the calculator opens.
            Dim c As Calculadora = Obre(New Calculadora(caller))
            c.btn2.PerformClick()
            c.btnSum.PerformClick()
            c.btn3.PerformClick()
            c.btnIgual.PerformClick()
            ' 2 + 3 is evaluated by btnIgual and then sent back with btnRetorna.
            c.btnRetorna.PerformClick()
            Assert.AreEqual("5", camp.Text)
            caller.Close()
        End Sub
#End Region

#Region "Rules"
        <Test>
        Public Sub Diari_TotesLesMonedesINomesCompte_NoTrencaLaConsulta()
            Dim f As Diari = Obre(New Diari(con))
            f.TxtOpMin.Text = ""
            f.TxtOpMax.Text = ""
            ' Index 0 is the first entry in the currency list; the query must then run without any
            ' message box being raised.
            f.CbDivisa.SelectedIndex = 0
            f.TxtCompte.Text = "572"
            Invoca(f, "llistar", "v")
            ' The collected message texts serve as the failure message, so a failure shows what
            ' the form reported.
            Assert.AreEqual(0, dialegs.Missatges.Count, String.Join("; ", dialegs.Missatges))
            Assert.AreEqual(3, Visor(Of ImpVisorDiari)().DsGeneral.Major.Rows.Count)
        End Sub

        <Test>
        Public Sub Diari_ModificarSenseCapFiltre_LaConsultaLlistaTotElDiari()
            ' The form is expected to write its journal query into caixa; the test runs that text
            ' as a subquery.
            Dim caixa As New ControlsNetHermes.G2MaskedTextBox()
            Dim f As Diari = Obre(New Diari(con, True, caixa))
            f.TxtOpMin.Text = ""
            f.TxtOpMax.Text = ""
            f.BTGraellaApunts.PerformClick()
            ' With no filter, all 8 seeded major rows are counted.
            Assert.AreEqual(8, CInt(Escalar("Select count(*) From (" & caixa.Text & ") t")))
        End Sub

        <Test>
        Public Sub Diari_AjudaDeCompteAmbNomesUnGuio_ObreLAjuda()
            Dim f As Diari = Obre(New Diari(con))
            f.TxtCompte.Text = "-"
            Dim ajuda As Form = Nothing
            ' Called by the Dialegs timer for a modal form that is neither a message box nor a
            ' print dialog; cancelling it ends ShowDialog so the test can continue.
            dialegs.Accio = Sub(d As Form)
                                ajuda = d
                                d.DialogResult = DialogResult.Cancel
                            End Sub
            ' This overload is chosen by its two arguments, since Invoca matches on name and
            ' argument count only.
            Invoca(f, "ajudaCompte", f.TxtCompte, f.TxtDescCompte)
            Assert.IsInstanceOf(Of AjudesPetites.AjudaCompte)(ajuda)
        End Sub

        <Test>
        Public Sub Diari_FiltreDeDiari_NomesConceptesDeLEmpresa()
            ' Another company's concept 1 belongs to journal 2: it must not bring in key 1 here.
            con.ExecutaInsert("Insert Into concepte (Clau, Concepte, Diari, IdEmpresa, NomExercici) Values ('1', 'Altra', 2, 9904, '9904')")
            Dim f As Diari = Obre(New Diari(con))
            f.CBDiari.SelectedValue = 2
            f.TxtCompte.Text = "43"
            Invoca(f, "llistar", "v")
            Dim major As DataTable = Visor(Of ImpVisorDiari)().DsGeneral.Major
            ' In journal 2, 43000001 has only operations 2 and 3, both with key '2'; operation 1's
            ' key is '1'.
            Assert.AreEqual(2, major.Rows.Count)
            Assert.IsTrue(major.Rows.Cast(Of DataRow).All(Function(r) r("Clau").ToString = "2"))
        End Sub

        <Test>
        Public Sub Extractes_Multimoneda_NomesLaMonedaPerDefecte()
            con.ExecutaInsert("Update configuracio Set Multimoneda=1 Where IdEmpresa=9004")
            con.ExecutaInsert("Insert Into moneda Values (2, '$', 'Dolar', 0.9, '2026-01-01', '', 9004, '9004')")
            Apunt(5, 1, "10/04/2026", "57200001", "2", 500, 0)
            ' Operation 5 is moved into currency 2; with multi-currency on, only the default
            ' currency's three rows (operations 2, 3 and 4) are expected.
            con.ExecutaInsert("Update major Set Moneda='2' Where IdEmpresa=9004 And Operacio=5")
            Dim f As Extractes = Obre(New Extractes(con, 57200001, False, Nothing))
            f.cbMovDates.Checked = False
            ' No previous-balance row is requested, so the count covers only movements.
            f.cbSenseSdoAnt.Checked = True
            Invoca(f, "executaExtracte", "v"c)
            Dim major As DataTable = DadesInforme(Visor(Of ImpVisorExtracte)().ImpExtracte1).Tables("Major")
            Assert.AreEqual(3, major.Rows.Count)
        End Sub

        <Test>
        Public Sub Extractes_SenseDatesAmbSaldoAnterior_LlistaLExercici()
            Dim f As Extractes = Obre(New Extractes(con, 57200001, False, Nothing))
            f.cbMovDates.Checked = False
            f.cbSenseSdoAnt.Checked = False
            Invoca(f, "executaExtracte", "v"c)
            Dim major As DataTable = DadesInforme(Visor(Of ImpVisorExtracte)().ImpExtracte1).Tables("Major")
            ' Operacio>0 excludes the previous-balance row, which uses -1.
            Assert.AreEqual(3, major.Select("Operacio>0").Length)
        End Sub

        <Test>
        Public Sub Calculadora_DeuXifres_AgrupaTotsElsMilers()
            Dim c As New Calculadora(New Form())
            ' Every group of three digits gets a period, and the comma decimal part is kept:
            ' 123456,5 becomes 123.456,5.
            Assert.AreEqual("1.234.567.890", Invoca(c, "verificarMilers", "1234567890"))
            Assert.AreEqual("123.456,5", Invoca(c, "verificarMilers", "123456,5"))
        End Sub

        <Test>
        Public Sub PunteigBancari_IntegracioAutomatica_ApuntaLaComissioAlComptePont()
            Dim f As PunteigBancari = ObrePunteig()
            Dim banc As DsDades.ResumPunteigBancRow = f.DsGral.ResumPunteigBanc.Select("Origen='Banc'").Single()
            banc.Sel = True
            ' The bridge account is expected to come from the bank row's ComptePontCredit set up
            ' in ObrePunteig.
            Assert.AreEqual("62600001", banc.ComptePont)
            ' The blank row the grid commits is no movement and is skipped.
            Dim buida As DsDades.ResumPunteigBancRow = f.DsGral.ResumPunteigBanc.NewResumPunteigBancRow()
            buida.ComptePont = "62600001"
            ' The blank row is added unselected beside the real one; only the selected bank row
            ' should be posted.
            f.DsGral.ResumPunteigBanc.AddResumPunteigBancRow(buida)
            f.bIntAuto.PerformClick()
            Espera()
            ' The integration is expected as operation 5: 12.5 debited to the bridge account and
            ' credited to the bank account.
            Assert.AreEqual(12.5, CDbl(Escalar("Select Debit From major Where IdEmpresa=9004 And Operacio=5 And Compte='62600001'")))
            Assert.AreEqual(12.5, CDbl(Escalar("Select Credit From major Where IdEmpresa=9004 And Operacio=5 And Compte='57200001'")))
            ' The posted bank row and the blank row are expected to go, leaving only the
            ' accounting row.
            Assert.AreEqual(1, f.DsGral.ResumPunteigBanc.Rows.Count)
        End Sub

        <Test>
        Public Sub PunteigBancari_ImportaExcel_ImportOColumnesDebitICredit()
            Dim f As New PunteigBancari()
            f.passarCon(con)
            Obre(f)
            f.opCompte.Checked = True
            f.TxtCompte.Text = "57200001"
            Dim fitxer As String = IO.Path.Combine(IO.Path.GetTempPath(), "extracte9004.xlsx")
            Dim llibre As New NPOI.XSSF.UserModel.XSSFWorkbook()
            Dim full = llibre.CreateSheet("Extracte")
            Dim data = llibre.CreateCellStyle()
            ' Without a date style the cell holds only a number, and the importer could not tell
            ' it is a date.
            data.DataFormat = llibre.CreateDataFormat().GetFormat("dd/mm/yyyy")
            full.CreateRow(0).CreateCell(0).SetCellValue("Data")
            For Each fila As Object() In {New Object() {New Date(2026, 2, 10), "Transfer", 60.0}, New Object() {New Date(2026, 3, 28), "Comissio", -12.5}}
                ' Row 0 is the header, so data rows start at 1.
                Dim r = full.CreateRow(full.LastRowNum + 1)
                r.CreateCell(0).SetCellValue(CDate(fila(0)))
                r.GetCell(0).CellStyle = data
                r.CreateCell(1).SetCellValue(CStr(fila(1)))
                r.CreateCell(2).SetCellValue(CDbl(fila(2)))
            Next
            Using sortida As New IO.FileStream(fitxer, IO.FileMode.Create)
                llibre.Write(sortida)
            End Using
            ' RBNouFitxer is checked so the import loads a new file.
            f.RBNouFitxer.Checked = True
            Invoca(f, "importarExcel", fitxer)
            Dim linies As DataTable = f.DsGral.PunteigBancXml
            Assert.AreEqual(2, linies.Rows.Count)
            Assert.AreEqual(60, CDbl(linies.Rows(0)("Debit")))
            Assert.AreEqual(12.5, CDbl(linies.Rows(1)("Credit")))
            ' A positive amount goes to Debit and a negative one to Credit, and Total runs: 60 -
            ' 12.5 = 47.5.
            Assert.AreEqual(47.5, CDbl(linies.Rows(1)("Total")))
            Assert.AreEqual(New Date(2026, 3, 28), CDate(linies.Rows(1)("Data")))
        End Sub

        <Test>
        Public Sub ConciliacioCompte_Automatica_DeixaLApuntQueNoQuadra()
            ' 43000001: +100, -60, -40 nets to zero; adding +15 leaves it unmarked and marks the rest.
            Apunt(6, 1, "20/04/2026", "43000001", "1", 15, 0)
            Dim f As ConciliacioCompte = Obre(New ConciliacioCompte(con, "43000001", "43000001"))
            f.RdPuntAuto.Checked = True
            f.btnConcilJ.PerformClick()
            Espera()
            Assert.AreEqual(3, CInt(Escalar("Select Count(*) From major Where IdEmpresa=9004 And Compte='43000001' And Conciliat='§'")))
            ' Escalar returns DBNull.Value for a NULL column, which is what an unmarked row holds.
            Assert.AreEqual(DBNull.Value, Escalar("Select Conciliat From major Where IdEmpresa=9004 And Operacio=6"))
        End Sub

        <Test>
        Public Sub VisualSaldos_DosComptesEnLaMateixaDivisa_SumenElsTotals()
            con.ExecutaInsert("Update configuracio Set Multimoneda=1 Where IdEmpresa=9004")
            con.ExecutaInsert("Insert Into moneda Values (2, '$', 'Dolar', 0.9, '2026-01-01', '', 9004, '9004')")
            ' Parent account 572 is added so both 5720000x accounts fall under the 572 filter.
            con.ExecutaInsert("Insert Into placompte (Compte, Designacio, CompteSuperior, IdEmpresa, NomExercici) Values (572, 'Bancs', 57, 9004, '9004'), (57200002, 'Compte 57200002', 572, 9004, '9004')")
            Apunt(5, 1, "10/04/2026", "57200001", "1", 90, 0)
            Apunt(6, 1, "11/04/2026", "57200002", "1", 45, 0)
            con.ExecutaInsert("Update major Set Moneda='2' Where IdEmpresa=9004 And Operacio In (5, 6)")
            Dim f As VisualSaldos = Obre(New VisualSaldos(con))
            f.TxtCompte.Text = "572"
            f.omplirGrid()
            Dim dolars As DataRow = f.DsGral.TotalCompteSaldoMes.Select("Moneda=2").Single()
            ' Both accounts are in currency 2, so their debits add up to 90 + 45 = 135, and with
            ' no credits the balance is the same.
            Assert.AreEqual(90 + 45, CDbl(dolars("TDebit")))
            Assert.AreEqual(90 + 45, CDbl(dolars("Saldo")))
        End Sub

        <Test>
        Public Sub VisualSaldos_CompteTriatALAjudaForaDelsPrivilegis_NoEsCarrega()
            ' The user may see accounts starting with 57 only.
            con.ExecutaInsert("Insert Into empresausuari (Codi_Empresa, Codi_Usuari, IdOpcions_Prohibides) Values (9004, 9004, 9004)")
            con.ExecutaInsert("Insert Into menuempresausuari (IdUsrEmp, IdOpc, PrivilegiComptes) Values (9004, 999, '57')")
            Dim f As VisualSaldos = Obre(New VisualSaldos(con))
            f.TxtCompte.Text = "43000001"
            dialegs.Accio = Sub(d As Form)
                                ' Accepts whatever the account help offers for 43000001; the
                                ' privilege check should then reject it.
                                If TypeOf d Is AjudesPetites.AjudaCompte Then d.AcceptButton.PerformClick()
                            End Sub
            Invoca(f, "ajudaCompte")
            Assert.AreEqual("Compte inexistent", dialegs.Missatges.LastOrDefault())
            ' The rejected account is expected to be cleared from the text box and no totals
            ' loaded.
            Assert.AreEqual("", f.TxtCompte.Text)
            Assert.AreEqual(0, f.DsGral.TotalCompteSaldoMes.Rows.Count)
        End Sub

#End Region

        ''' <summary>
        ''' Seeds the bank row, opens the form, writes an ABA file, imports it and compares it with
        ''' the ledger; the tests read the comparison results.
        ''' </summary>
        Private Function ObrePunteig() As PunteigBancari
            ' The bank's ledger account and its bridge account for charges.
            con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, ComptePlaCompte, ComptePontCredit) Values (1, 'Banc 9004', 9004, '57200001', '62600001')")
            Dim f As New PunteigBancari()
            f.passarCon(con)
            Obre(f)
            ' The form is expected to select the bank's ledger account by itself on opening.
            Assert.AreEqual("57200001", f.TxtCompte.Text.Trim)
            ' The file name is fixed and the file is rewritten on each call.
            Dim fitxer As String = IO.Path.Combine(IO.Path.GetTempPath(), "extracte9004.aba")
            ' Payments in of 60 and 40 (in the ledger) and a charge of 12,50 (not in it).
            IO.File.WriteAllLines(fitxer, {
                "11" & New String(" "c, 78),
                "22    0001260210260210000002000000000060000000000000REF1        TRANSFER 1      ",
                "22    0001260315260315000002000000000040000000000000REF2        TRANSFER 2      ",
                "22    0001260328260328000001000000000012500000000000REF3        COMISSIO        ",
                "2301COMISSIO MANTENIMENT                                                        "})
            ' Importing has to come before comparar, which matches the imported lines against the
            ' ledger.
            Invoca(f, "importarABA", fitxer)
            Invoca(f, "comparar")
            Return f
        End Function

        ''' <summary>Whether the grid draws a tick (dark pixels) in row fila's tick box.</summary>
        Private Function Marcada(ByVal graella As DataGridView, ByVal fila As Integer) As Boolean
            ' The rectangle is empty if the row is scrolled out of view, and then Marcada returns
            ' False.
            Dim r As Drawing.Rectangle = graella.GetCellDisplayRectangle(graella.Columns("MarcarFila").Index, fila, False)
            Using imatge As New Drawing.Bitmap(graella.Width, graella.Height)
                graella.DrawToBitmap(imatge, New Drawing.Rectangle(0, 0, graella.Width, graella.Height))
                ' Any pixel with brightness below 0.2 inside the cell counts as a drawn tick.
                Return (From x In Enumerable.Range(r.X, r.Width) From y In Enumerable.Range(r.Y, r.Height) Select imatge.GetPixel(x, y)).Any(Function(c) c.GetBrightness() < 0.2)
            End Using
        End Function

        Private Function Escalar(ByVal sql As String) As Object
            ' Runs on the fixture's connection; it returns DBNull.Value for a NULL column and
            ' Nothing when there is no row.
            Return New MySql.Data.MySqlClient.MySqlCommand(sql, con.myCon).ExecuteScalar()
        End Function

        Private Function Invoca(ByVal obj As Object, ByVal nom As String, ParamArray args As Object()) As Object
            ' The method is chosen by name and argument count only, with no check on argument
            ' types; any exception is rethrown wrapped in TargetInvocationException.
            Dim m As MethodInfo = obj.GetType().GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).
                First(Function(x) x.Name = nom AndAlso x.GetParameters().Length = args.Length)
            Return m.Invoke(obj, args)
        End Function

        ''' <summary>
        ''' DoEvents lets Load handlers, timers and the Dialegs timer run on the STA test thread;
        ''' the default of 300 ms is a wait, not a signal that the form is ready.
        ''' </summary>
        Private Sub Espera(Optional ByVal ms As Integer = 300)
            Dim fi As Date = Now.AddMilliseconds(ms)
            Do
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop While Now < fi
        End Sub
    End Class

    ''' <summary>Answers the message boxes (keeping their texts), the print dialog the forms open during a test, and hands any other modal form to Accio.</summary>
    Public Class Dialegs
        Implements IDisposable

        ''' <summary>
        ''' Message box texts, in the order the timer found them.
        ''' </summary>
        Public ReadOnly Missatges As New List(Of String)
        ''' <summary>
        ''' Set per test; while it is Nothing, other modal forms are left open.
        ''' </summary>
        Public Accio As Action(Of Form)
        ''' <summary>
        ''' A Windows Forms timer ticks only while messages are pumped, either by Espera or by the
        ''' message loop of a modal dialog that is blocking the test.
        ''' </summary>
        Private WithEvents rellotge As New Timer With {.Interval = 100}

        Public Sub New()
            rellotge.Start()
        End Sub

        Private Sub rellotge_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles rellotge.Tick
            ' ToList takes a snapshot, because answering a dialog closes it and changes OpenForms.
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                ' The form is recognised by its type name, and its text is read from the
                ' non-public msgbox_text field.
                If f.GetType().Name = "MessageBoxForm" Then
                    Missatges.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                    ' Setting DialogResult on a modal form closes it and returns from its
                    ' ShowDialog.
                    f.DialogResult = DialogResult.OK
                ElseIf f.GetType().Name = "DialogForm" Then
                    ' The print dialog is answered by clicking its button whose text is "OK".
                    f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                ElseIf f.Modal AndAlso Accio IsNot Nothing Then
                    Accio(f)
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' The timer is stopped first, so it cannot tick during disposal.
            rellotge.Stop()
            rellotge.Dispose()
        End Sub
    End Class

End Namespace
