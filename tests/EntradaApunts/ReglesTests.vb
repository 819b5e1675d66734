Imports NUnit.Framework
Imports EntradaApunts

Namespace ProvesEntradaApunts

    ''' <summary>
    ''' The entry form's other jobs (edit and delete an operation, the drafts, due dates, lookups)
    ''' and the rules they rest on: amount proposals, exchange lines, the date and user checks.
    ''' </summary>
    <TestFixture>
    Public Class EntradaDadesReglesTests
        ''' <summary>
        ''' The entry form is shared by every test in this fixture, shown and connected in setup.
        ''' </summary>
        Private e As Entorn
        Private f As EntradaDades

        ''' <summary>
        ''' Each test gets a fresh company and a new entry form that is already shown.
        ''' </summary>
        <SetUp>
        Public Sub Preparar()
            e = New Entorn()
            f = New EntradaDades()
            f.passarCon(e.con)
            f.Show()
            Application.DoEvents()
        End Sub

        <TearDown>
        Public Sub Netejar()
            e.Dispose()
        End Sub

        ''' <summary>
        ''' Inserts a two-line operation dated 10/02/2025 (40 debited to 6290001, 40 credited to
        ''' 5720001) in the state given, e.g. 'Diari' or 'Esborrany'.
        ''' </summary>
        Private Sub Operacio(ByVal op As Integer, ByVal estat As String)
            ' op and estat are joined into the SQL text, so estat must be a plain word with no
            ' quotes.
            e.con.ExecutaInsert("Insert Into major (Operacio, Apunt, Dates, Moneda, Canvi, Compte, Clau, Debit, Credit, EstatOperacio, Usuari, NomExercici, Concepte, DescCompte, IdEmpresa) Values " &
                                "(" & op & ", 1, '10/02/2025', '1', 1, '6290001', 'L', 40, Null, '" & estat & "', 'P', '9005', 'Reparacio', 'Despeses', 9005), " &
                                "(" & op & ", 2, '10/02/2025', '1', 1, '5720001', 'L', Null, 40, '" & estat & "', 'P', '9005', 'Reparacio', 'Banc prova', 9005)")
        End Sub

        <Test>
        Public Sub Operacio_EsModificaIEsBorra()
            ' Operation 1 already exists in the journal before the form loads it.
            Operacio(1, "Diari")
            ' The number field is made writable and set, so the loaded operation matches the
            ' field.
            f.TxtOp.ReadOnly = False
            f.TxtOp.Text = "1"
            e.con.ExecutaInsert("Insert Into fitxersoperacions (Operacio, NomFitxer, RutaFitxer, IdEmpresa, NomExercici) Values (1, 'factura.pdf', '/tmp/factura.pdf', 9005, '9005')")
            ' The private loader is called by reflection with the operation number.
            e.Invoca(f, "carregaOperacio", 1)
            Assert.AreEqual(2, f.DsMajorEdit.LlibreMajor.Rows.Count)
            ' An attached file for the operation makes the attachments control visible.
            Assert.IsTrue(f.CbFitxAd.Visible)
            ' Both sides are changed to 45, so the operation still balances.
            Escriu(f.DGVEditable, 0, "Debit", "45")
            Escriu(f.DGVEditable, 1, "Credit", "45")
            f.TBTGuardar.PerformClick()
            ' Debits plus credits: 45 + 45 = 90 across the two lines, still in 'Diari'.
            Assert.AreEqual(90.0, CDbl(e.Valor("Select Sum(IfNull(Debit,0)+IfNull(Credit,0)) From major Where IdEmpresa=9005 And Operacio=1 And EstatOperacio='Diari'")))
            e.Invoca(f, "carregaOperacio", 1)
            ' Deleting the loaded operation removes every line from major.
            f.TBTBorrar.PerformClick()
            Assert.AreEqual(0L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005")))
        End Sub

        <Test>
        Public Sub Esborranys_LaLlistaPortaALOperacio()
            Operacio(1, "Diari")
            Operacio(2, "Esborrany")
            ' Called by reflection so the pending state is refreshed without saving anything.
            e.Invoca(f, "mostraResumIGI")
            ' The pending button turns red when a draft exists.
            Assert.AreEqual(Color.Red, f.BtPendents.ForeColor)
            f.BtPendents.PerformClick()
            Assert.IsTrue(f.DGVisor.Visible)
            ' Two rows are listed.
            Assert.AreEqual(2, f.DsInca.Llibre.Rows.Count)
            Assert.AreEqual("40,00", f.DsInca.Llibre(0)("Saldo"))
            Assert.AreEqual("0,00", f.DsInca.Llibre(1)("Saldo"))
            ' An attachment is added for operation 2 after the list is built.
            e.con.ExecutaInsert("Insert Into fitxersoperacions (Operacio, NomFitxer, RutaFitxer, IdEmpresa, NomExercici) Values (2, 'rebut.pdf', '/tmp/rebut.pdf', 9005, '9005')")
            ' Recolouring marks the rows of operations with attachments.
            e.Invoca(f, "paintRowWithFitxers")
            Assert.AreEqual(Color.LightCyan, f.DGVisor.Rows(0).DefaultCellStyle.BackColor)
            ' Double-clicking the first row loads that operation into the editor.
            e.Invoca(f, "DGVisor_CellDoubleClick", f.DGVisor, New DataGridViewCellEventArgs(0, 0))
            ' Both the row colour and the double-click show that operation 2 is in the first row.
            Assert.AreEqual("2", f.TxtOp.Text)
            Assert.AreEqual(2, f.DsMajorEdit.LlibreMajor.Rows.Count)
        End Sub

        <Test>
        Public Sub Proposta_ImportDelConcepteIGIISaldo()
            ' Concept 'Q' is set up with account 6290001 and an amount of 25.
            Escriu(f.DGVEditable, 0, "Clau", "Q")
            ' Activating Concepte and then Debit gives the form the chance to propose the account
            ' and the amount.
            f.DGVEditable.Rows(0).Cells("Concepte").Activated = True
            f.DGVEditable.Rows(0).Cells("Debit").Activated = True
            Assert.AreEqual(25.0, CDbl(f.DGVEditable.Rows(0).Cells("Debit").Value))
            Assert.AreEqual("6290001", f.DGVEditable.Rows(0).Cells("Compte").Value)
            Escriu(f.DGVEditable, 1, "Clau", "I")
            f.DGVEditable.Rows(1).Cells("Concepte").Activated = True
            f.DGVEditable.Rows(1).Cells("Debit").Activated = True
            ' Concept 'I' has IGIValor 4.5: 25 × 4,5% = 1,125, stored as 1.13.
            Assert.AreEqual(1.13, CDbl(f.DGVEditable.Rows(1).Cells("Debit").Value))
            Assert.AreEqual(25.0, CDbl(f.DGVEditable.Rows(1).Cells("BaseImponible").Value))
            ' A third line is added by calling the private method.
            e.Invoca(f, "afegirLinia")
            Escriu(f.DGVEditable, 2, "Compte", "5720001")
            f.DGVEditable.Rows(2).Cells("Credit").Activated = True
            ' The balance of the first two lines, 25 + 1.13 = 26.13, is proposed on the credit
            ' side.
            Assert.AreEqual(26.13, CDbl(f.DGVEditable.Rows(2).Cells("Credit").Value))
        End Sub

        <Test>
        Public Sub Multimoneda_AfegeixLiniesDeCanvi()
            ' First currency 1, second currency 2, exchange rate 1,5.
            f.LdivA.Text = "1"
            f.LDivB.Text = "2"
            f.TxtValor.Text = "1,5"
            ' Lines are loaded straight into the data table, without the grid.
            f.DsMajorEdit.LlibreMajor.Clear()
            f.DsMajorEdit.LlibreMajor.Rows.Add(1, 1, "15/06/2025", "2", 0.5, "4300001", "L", 100)
            f.DsMajorEdit.LlibreMajor.Rows.Add(1, 2, "15/06/2025", "1", 1, "5720001", "L", Nothing, Nothing, Nothing, Nothing, 50)
            ' The test expects true when the exchange lines can be added.
            Assert.IsTrue(CBool(e.Invoca(f, "AfegirApuntsMultimoneda", True)))
            Dim tm() As DataRow = f.DsMajorEdit.LlibreMajor.Select("Clau='TM'")
            Dim cm() As DataRow = f.DsMajorEdit.LlibreMajor.Select("Clau='CM'")
            Assert.AreEqual(1, tm.Length)
            ' The TM line uses account 76801, which starts with the CompteGuany of 768 set in the
            ' configuration.
            Assert.AreEqual("76801", tm(0)("Compte"))
            Assert.AreEqual(50.0, CDbl(tm(0)("Debit")))
            Assert.AreEqual(1, cm.Length)
            Assert.AreEqual(150.0, CDbl(cm(0)("Import")))
            Assert.AreEqual(100.0, CDbl(cm(0)("Credit")))
            ' With no gains account configured, exchange lines can't be added.
            e.con.ExecutaInsert("Update configuracio Set CompteGuany=Null Where IdEmpresa=9005")
            ' The method then returns false, with a message about exchange gains and losses.
            Assert.IsFalse(CBool(e.Invoca(f, "AfegirApuntsMultimoneda", True)))
            Assert.IsTrue(e.Missatges.Exists(Function(m) m.Contains("pèrdues i guanys de canvi")))
        End Sub

        <Test>
        Public Sub Multimoneda_LaSegonaMonedaAlSeuCanvi()
            ' The first currency is not the euro: the euro lines are converted at the second rate.
            f.LdivA.Text = "2"
            ' Paired with the line above: the currencies are the other way round from the previous
            ' test.
            f.LDivB.Text = "1"
            f.TxtValor.Text = "0,5"
            f.TxtValorB.Text = "1"
            ' The table is cleared before the two lines are added.
            f.DsMajorEdit.LlibreMajor.Clear()
            f.DsMajorEdit.LlibreMajor.Rows.Add(1, 1, "15/06/2025", "2", 0.5, "4300001", "L", Nothing, Nothing, Nothing, Nothing, 200)
            f.DsMajorEdit.LlibreMajor.Rows.Add(1, 2, "15/06/2025", "1", 1, "5720001", "L", 100)
            ' The flag passed is False here, where the previous test passed True.
            Assert.IsTrue(CBool(e.Invoca(f, "AfegirApuntsMultimoneda", False)))
            Dim cm() As DataRow = f.DsMajorEdit.LlibreMajor.Select("Clau='CM'")
            Assert.AreEqual(1, cm.Length)
            ' Both the credit and the import of the CM line are expected to be 100.
            Assert.AreEqual(100.0, CDbl(cm(0)("Credit")))
            Assert.AreEqual(100.0, CDbl(cm(0)("Import")))
        End Sub

        <Test>
        Public Sub Dates_PeriodeTancatIForaDExercici()
            ' The first quarter of 2025 is a closed period.
            e.con.ExecutaInsert("Insert Into periodes (IdEmpresa, NomExercici, DataInici, DataFinal) Values (9005, '9005', '2025-01-01', '2025-03-31')")
            ' A new CancelEventArgs is used for each check, so a Cancel left over from the last
            ' call can't hide the result.
            Dim c As New System.ComponentModel.CancelEventArgs()
            f.DtFecha.Value = #2/10/2025#
            e.Invoca(f, "DtFecha_Validating", f.DtFecha, c)
            Assert.IsTrue(c.Cancel)
            ' A date outside the exercise is also refused.
            c = New System.ComponentModel.CancelEventArgs()
            f.DtFecha.Value = #2/10/2026#
            ' 10/02/2026 is after the end of the 2025 exercise.
            e.Invoca(f, "DtFecha_Validating", f.DtFecha, c)
            Assert.IsTrue(c.Cancel)
            ' That case has its own 'fora del exercici' message.
            Assert.IsTrue(e.Missatges.Exists(Function(m) m.Contains("fora del exercici")))
            c = New System.ComponentModel.CancelEventArgs()
            ' 10/06/2025 is inside the exercise and outside the closed quarter, so it is accepted.
            f.DtFecha.Value = #6/10/2025#
            e.Invoca(f, "DtFecha_Validating", f.DtFecha, c)
            Assert.IsFalse(c.Cancel)
            e.con.ExecutaInsert("Delete From periodes Where IdEmpresa=9005")
        End Sub

        <Test>
        Public Sub Operacio0_NomesPerANivells2i3()
            ' Operation number 0 is checked against the user's level.
            f.TxtOp.Text = "0"
            Assert.IsTrue(CBool(e.Invoca(f, "VerificarOp0")))
            ' The user is moved down from '2-Administrador' to '1-Usuari'.
            e.con.ExecutaInsert("Update usuaris Set Nivell_Usuari='1-Usuari' Where Codi_Usuari=9005")
            Assert.IsFalse(CBool(e.Invoca(f, "VerificarOp0")))
            ' Any other operation number passes whatever the user's level.
            f.TxtOp.Text = "5"
            Assert.IsTrue(CBool(e.Invoca(f, "VerificarOp0")))
        End Sub

        <Test>
        Public Sub Venciment_DesaElsVencimentsDeLaLinia()
            ' The operation number is on the form before the due date screen saves.
            f.TxtOp.Text = "3"
            Dim v As New Venciment(e.con, 121D, 3, 1, 1, "4300001", "Client prova", "Factura 3", "V", -1, "1")
            v.Show()
            Application.DoEvents()
            Assert.AreEqual(1, v.DsVenciment.Venciments.Rows.Count)
            ' Saves the single proposed due date.
            v.guardar()
            ' The due date is stored as a debit of 121 for operation 3, line '1'.
            Assert.AreEqual(121.0, CDbl(e.Valor("Select Debit From venciment Where IdEmpresa=9005 And Operacio=3 And Apunt='1' And compte=4300001")))
        End Sub

        <Test>
        Public Sub LiniaEsborrada_ElVencimentSegueixLaSevaLinia()
            e.con.ExecutaInsert("Insert Into major (Operacio, Apunt, Dates, Moneda, Canvi, Compte, Clau, Debit, Credit, Venciment, EstatOperacio, Usuari, NomExercici, Concepte, DescCompte, IdEmpresa) Values " &
                                "(1, 1, '10/02/2025', '1', 1, '6290001', 'L', 100, Null, Null, 'Diari', 'P', '9005', 'Factura 1', 'Despeses', 9005), " &
                                "(1, 2, '10/02/2025', '1', 1, '5720001', 'L', 21, Null, Null, 'Diari', 'P', '9005', 'Factura 1', 'Banc prova', 9005), " &
                                "(1, 3, '10/02/2025', '1', 1, '4300001', 'L', Null, 121, 'X', 'Diari', 'P', '9005', 'Factura 1', 'Client prova', 9005)")
            ' The due date points to line '3' of operation 1.
            e.con.ExecutaInsert("Insert Into venciment (compte, Data, Operacio, Apunt, Concepte, Debit, Credit, Clau, DescCompte, Divisa, Import, IdEmpresa, NomExercici) Values " &
                                "(4300001, '30/06/2025', 1, '3', 'Factura 1', Null, 121, 'L', 'Client prova', 1, 121, 9005, '9005')")
            ' The operation number field is made writable and set to the operation being loaded.
            f.TxtOp.ReadOnly = False
            f.TxtOp.Text = "1"
            e.Invoca(f, "carregaOperacio", 1)
            ' Removes the 21 line, so the client line moves from position 3 to 2.
            f.DGVEditable.Rows(1).Delete()
            ' The first line is raised to 121 so the operation still balances.
            Escriu(f.DGVEditable, 0, "Debit", "121")
            f.TBTGuardar.PerformClick()
            ' The client's line is renumbered to 2 in the saved operation.
            Assert.AreEqual(2, CInt(e.Valor("Select Apunt From major Where IdEmpresa=9005 And Operacio=1 And Compte='4300001'")))
            ' The due date stays on its line, now numbered 2.
            Assert.AreEqual("2", e.Valor("Select Apunt From venciment Where IdEmpresa=9005 And Operacio=1"))
        End Sub

        <Test>
        Public Sub AjudaCompte_NomesElsComptesDeDarrerNivell()
            ' Adds 572 as a level between 57 and the bank accounts, plus a second bank under it.
            e.con.ExecutaInsert("Insert Into placompte (Compte, Designacio, CompteSuperior, Multi, IdEmpresa, NomExercici) Values (572, 'Bancs', 57, 0, 9005, '9005'), (5720002, 'Banc dos', 572, 0, 9005, '9005')")
            ' The existing bank is moved under 572.
            e.con.ExecutaInsert("Update placompte Set CompteSuperior=572 Where IdEmpresa=9005 And Compte=5720001")
            ' The query picks every account beginning with 57.
            Dim c As New AjudaCompte(e.con, "Select * From placompte Where IdEmpresa=9005 And cast(Compte as char) like '57%'", 57)
            Dim comptes As New List(Of String)
            ' Each node's Tag holds the account number.
            For Each n As AdvancedDataGridView.TreeGridNode In c.TrVComptes.Nodes
                comptes.Add(CStr(n.Tag))
            Next
            ' Only the accounts with nothing below them are offered, not 57 or 572.
            CollectionAssert.AreEquivalent({"5720001", "5720002"}, comptes)
        End Sub

        <Test>
        Public Sub Ajudes_TornenLaTria()
            ' The concepts help is opened and closed; Accio closes any modal dialog it opens.
            Dim a As New AjudaConceptes(e.con, "Select * From concepte Where IdEmpresa=9005")
            e.Accio = Sub(frm) frm.Close()
            a.Show()
            Application.DoEvents()
            a.Close()
            Dim g As New ajudaIGI()
            ' The IGI help takes its rate directly.
            g.igiValor = 4.5
            g.txtBase.Text = "1000"
            ' 1000 × 4,5% = 45 once the base is validated.
            e.Invoca(g, "txtBase_Validated", g.txtBase, EventArgs.Empty)
            Assert.AreEqual(45.0, g.importIGI)
            ' A single cost centre exists for the company.
            e.con.ExecutaInsert("Insert Into centrecostos (Codi, Designacio, idempresa) Values ('CC1', 'Centre 1', 9005)")
            f.DGVEditable.Rows(0).Cells("Compte").Activated = True
            ' The cost centre help fills the active row.
            e.Invoca(f, "ajudaCentreCost")
            Assert.AreEqual("CC1", f.DGVEditable.Rows(0).Cells("CentreCost").Value)
            ' The account help is built for a single account, 5720001.
            Dim c As New AjudaCompte(e.con, "Select * From placompte Where IdEmpresa=9005 And Compte=5720001", 5720001)
            c.Show()
            Application.DoEvents()
            ' The choice is read from EntradaDades.ajuda: number first, then description.
            Assert.AreEqual("5720001", EntradaDades.ajuda(0))
            Assert.AreEqual("Banc prova", EntradaDades.ajuda(1))
        End Sub
    End Class

    <TestFixture>
    Public Class PagCobrPredefinidesReglesTests
        ''' <summary>
        ''' These tests use a company with bank fee and IGI accounts configured.
        ''' </summary>
        Private e As Entorn

        <SetUp>
        Public Sub Preparar()
            e = New Entorn()
            ' The bank fee account and its IGI account are set for the collections that charge
            ' fees.
            e.con.ExecutaInsert("Update configuracio Set CompteDespesesBanc=6260001, CompteIGIDespesesBanc=4720001 Where IdEmpresa=9005")
        End Sub

        <TearDown>
        Public Sub Netejar()
            ' Any bank a test created is deleted before the company is removed.
            e.con.ExecutaInsert("Delete From bancs Where IdEmpresa=9005")
            e.Dispose()
        End Sub

        ''' <summary>
        ''' Inserts a due date of import 100 for client 4300001 from operation 3; debit and credit
        ''' are written as SQL text, so 'Null' leaves a side empty.
        ''' </summary>
        Private Sub Venciment(ByVal data As String, ByVal debit As String, ByVal credit As String)
            ' data must already be in the dd/mm/yyyy form used in the SQL.
            e.con.ExecutaInsert("Insert Into venciment (compte, Data, Operacio, Apunt, Concepte, Debit, Credit, Clau, DescCompte, Divisa, Import, IdEmpresa, NomExercici) Values " &
                                "(4300001, '" & data & "', 3, '1', 'Factura 3', " & debit & ", " & credit & ", 'V', 'Client prova', 1, 100, 9005, '9005')")
        End Sub

        ''' <summary>
        ''' Creates the default bank with the given fees and IGI flag, then opens the screen in the
        ''' chosen mode.
        ''' </summary>
        Private Function PagCobr(ByVal tipus As frmPagCobr.eTipus, ByVal despeses As String, ByVal igi As Integer) As frmPagCobr
            ' despeses is joined into the SQL text as typed.
            e.con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, ComptePlaCompte, PerDefecte, Despeses, IGI) Values (1, 'Banc prova', 9005, '5720001', 1, " & despeses & ", " & igi & ")")
            Dim f As New frmPagCobr(e.con)
            f.inicialitza(tipus)
            f.Show()
            Application.DoEvents()
            Return f
        End Function

        <Test>
        Public Sub Cobrament_DespesesIIGIEnApuntsPropis()
            Venciment("30/06/2025", "100", "Null")
            ' Bank fees of 2 with IGI on.
            Dim f As frmPagCobr = PagCobr(frmPagCobr.eTipus.cobrament, "2", 1)
            f.bTots.PerformClick()
            ' The test expects the bank to receive 97,81 of the 100 collected.
            Assert.AreEqual("97,81", f.txtDebitBanc.Text)
            f.bPagCobr.PerformClick()
            ' Four lines (bank, client, fee and IGI), each with its own line number.
            Assert.AreEqual(4L, CLng(e.Valor("Select count(distinct Apunt) From major Where IdEmpresa=9005")))
            ' Rounded to cents, debits minus credits are 0, so the operation balances.
            Assert.AreEqual(0.0, CDbl(e.Valor("Select Round(Sum(IfNull(Debit,0)-IfNull(Credit,0)),2) From major Where IdEmpresa=9005")))
            ' The IGI line on account 4720001 has the concept key 'I3'.
            Assert.AreEqual("I3", e.Valor("Select Clau From major Where IdEmpresa=9005 And Compte='4720001'"))
        End Sub

        <Test>
        Public Sub Pagament_FiltraPerDatesAmbLAny()
            ' A 2025 due date and a 2024 due date, both to be paid.
            Venciment("30/06/2025", "Null", "100")
            Venciment("30/06/2024", "Null", "100")
            Dim f As frmPagCobr = PagCobr(frmPagCobr.eTipus.pagament, "0", 0)
            ' With no date filter both are listed.
            Assert.AreEqual(2, f.gVenciments.Rows.Count)
            ' From 01/01/2025 on, only the 2025 due date qualifies.
            f.dtInici.Value = #1/1/2025#
            f.dtInici.Checked = True
            ' The select button applies the filter.
            f.bSeleccionar.PerformClick()
            Assert.AreEqual(1, f.gVenciments.Rows.Count)
            f.bTots.PerformClick()
            ' Only the listed due date is paid.
            f.bPagCobr.PerformClick()
            ' The 2024 due date stays in venciment.
            Assert.AreEqual(1L, CLng(e.Valor("Select count(*) From venciment Where IdEmpresa=9005")))
            ' The bank is credited the 100 paid.
            Assert.AreEqual(100.0, CDbl(e.Valor("Select Credit From major Where IdEmpresa=9005 And Compte='5720001'")))
        End Sub

        <Test>
        Public Sub Recuperacio_NomesLesOperacionsTriades()
            ' Two predefined operations; op & "0" makes amounts of 10 for operation 1 and 20 for
            ' operation 2.
            For Each op As Integer In {1, 2}
                e.con.ExecutaInsert("Insert Into opepredefi (Operacio, Apunt, Dates, DataMax, Moneda, Canvi, Compte, Clau, Debit, Credit, EstatOperacio, NomExercici, Concepte, IdEmpresa) Values " &
                                    "(" & op & ", 1, '01/01/2025', '31/12/2025', '1', 1, '6290001', 'Q', " & op & "0, Null, 'Diari', '9005', 'Quota', 9005), " &
                                    "(" & op & ", 2, '01/01/2025', '31/12/2025', '1', 1, '5720001', 'Q', Null, " & op & "0, 'Diari', '9005', 'Quota', 9005)")
            Next
            Dim f As New RecuperacioPredefinida()
            f.passarCon(e.con)
            Application.DoEvents()
            ' Only the second row of the list stays selected.
            f.DgOperacions.ClearSelection()
            ' Row 1 is expected to hold operation 2.
            f.DgOperacions.Rows(1).Selected = True
            f.BTOk.PerformClick()
            ' A debit total of 20 shows only operation 2 was posted.
            Assert.AreEqual(20.0, CDbl(e.Valor("Select Sum(Debit) From major Where IdEmpresa=9005")))
        End Sub

        <Test>
        Public Sub Predefinides_LlistaDePendentsIDesmarcarUnMes()
            ' Operation 1 is valid in 2025, operation 2 in 2024.
            e.con.ExecutaInsert("Insert Into opepredefi (Operacio, Apunt, Dates, DataMax, Moneda, Canvi, Compte, Debit, EstatOperacio, IdEmpresa) Values " &
                                "(1, 1, '01/01/2025', '31/12/2025', '1', 1, '6290001', 10, 'Diari', 9005), (2, 1, '01/01/2024', '31/12/2024', '1', 1, '6290001', 10, 'Diari', 9005)")
            ' Month Maig of 2025 is already flagged for operation 1.
            e.con.ExecutaInsert("Insert Into marcaopepredefi (Operacio, IdEmpresa, Ano, NomExercici, Maig) Values (1, 9005, 2025, '9005', 1)")
            ' The selection form writes its query into this text box.
            Dim txt As New ControlsNetHermes.G2MaskedTextBox()
            ' The selection is built for operations 1 to 2.
            Dim s As New SeleccioOperacioPredefinides(e.con, txt, "1", "2")
            s.Show()
            ' Only active operations are listed.
            s.rbActives.Checked = True
            ' The button writes the SQL for the choice into txt.
            s.BTGraellaApunts.PerformClick()
            Dim dsi As New DsMajorSp()
            ' The written SQL is run here to check what it selects.
            Dim da As New MySql.Data.MySqlClient.MySqlDataAdapter(txt.Text, e.con.myCon)
            da.Fill(dsi, "LlibreOpePreDalvanix")
            Assert.AreEqual(1, dsi.LlibreOpePreDalvanix.Rows.Count)
            ' A new pending report viewer is built for the filled data with the value 2.
            Dim v As New ImpVisorOpPendents(e.con, dsi, 2)
            ' That viewer shows ImpOpMajorPendents1.
            Assert.AreSame(v.ImpOpMajorPendents1, v.CRVisor.ReportSource)

            ' The second part checks clearing a month's flag from the predefined operations
            ' screen.
            Dim f As New OperacionsPredef()
            f.passarCon(e.con)
            f.Show()
            f.TxtOp.ReadOnly = False
            f.TxtOp.Text = "1"
            ' Clears the screen before loading the flags for operation 1.
            e.Invoca(f, "netejaTot")
            ' Loads the month flags of the operation in TxtOp.
            e.Invoca(f, "MarcaOpePredefi")
            ' Returns true after clearing month 5, 'Maig', for operation '1'.
            Assert.IsTrue(CBool(e.Invoca(f, "eliminaApunt", "1", 5, "Maig")))
            ' The Maig flag is back to 0.
            Assert.AreEqual(0L, CLng(e.Valor("Select Maig From marcaopepredefi Where IdEmpresa=9005 And Operacio=1")))
        End Sub
    End Class

End Namespace
