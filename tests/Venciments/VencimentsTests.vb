Imports NUnit.Framework
Imports ClassesBd
Imports Venciments

Namespace ProvesVenciments

    ''' <summary>The due-date jobs of company 9015, run through the menu's forms.</summary>
    <TestFixture>
    Public Class VencimentsTests
        ''' <summary>
        ''' Connection returned by Prova.Prepara for this test. Netejar passes it to Prova.Esborra
        ''' before closing it.
        ''' </summary>
        Private con As UtilitatsBD
        ''' <summary>
        ''' A new instance per test. Its Accio answers dialogs, Resposta gives the answer to
        ''' questions, and Missatges collects the messages shown.
        ''' </summary>
        Private dialegs As Dialegs
        ''' <summary>
        ''' Forms opened through Obre, kept so that TearDown can dispose them.
        ''' </summary>
        Private ReadOnly forms As New List(Of Form)

        <SetUp>
        Public Sub Preparar()
            con = Prova.Prepara()
            dialegs = New Dialegs()
        End Sub

        <TearDown>
        Public Sub Netejar()
            ' Dialegs is disposed first, before any form is disposed.
            dialegs.Dispose()
            ' ToList takes a copy first, because disposing a form removes it from
            ' Application.OpenForms while the loop is running. Only forms from the assembly that
            ' defines Remesa are disposed, which covers viewers and dialogs the tested forms
            ' opened themselves.
            For Each f In Application.OpenForms.Cast(Of Form).ToList()
                If f.GetType().Assembly Is GetType(Remesa).Assembly Then f.Dispose()
            Next
            For Each f In forms
                f.Dispose()
            Next
            forms.Clear()
            ' Esborra still needs the open connection, so it comes before TancaCon.
            Prova.Esborra(con)
            con.TancaCon()
        End Sub

        ''' <summary>
        ''' Creates the form, records it for disposal, and hands it the test connection through
        ''' passarCon before Show. Whatever the form does when it is shown therefore runs against
        ''' the test data. Espera then lets the form finish showing.
        ''' </summary>
        Private Function Obre(Of T As {Form, New})() As T
            Dim f As New T()
            forms.Add(f)
            Invoca(f, "passarCon", con)
            f.Show()
            Espera()
            Return f
        End Function

        ''' <summary>
        ''' Runs a scalar query and converts the result to Long, so Count(*) results compare with 1L
        ''' and 0L.
        ''' </summary>
        Private Function Quants(ByVal sql As String) As Long
            Return CLng(Escalar(con, sql))
        End Function

        <Test>
        Public Sub MantenimentVenciments_DesaModificaIEsborraUnVenciment()
            Dim f = Obre(Of MantenimentVenciments)()
            f.TxtCompte.Text = "43000001"
            f.TxtDescCompte.Text = "Client u"
            f.DataVenciment.Value = New Date(2026, 3, 15)
            f.TxtConcepte.Text = "Fra 7"
            ' The amount is typed with a comma as the decimal separator. The query expects 150.25
            ' in Debit, the same in Import, and Credit left null.
            f.TxtDebit.Text = "150,25"
            f.TBTGuardar.PerformClick()
            Espera()
            Assert.AreEqual(1L, Quants("Select Count(*) From venciment Where IdEmpresa=9015 And compte=43000001 And Data='15/03/2026' And Debit=150.25 And Import=150.25 And Credit Is Null"))

            ' Selecting the row and calling the double-click handler directly loads that due date
            ' into the edit boxes, as the concept check confirms.
            Dim fila = f.DGVisor.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("CompteDGV").Value) = "43000001")
            f.DGVisor.CurrentCell = fila.Cells("CompteDGV")
            Invoca(f, "DGVisor_CellMouseDoubleClick", f.DGVisor, New DataGridViewCellMouseEventArgs(0, fila.Index, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
            Assert.AreEqual("Fra 7", f.TxtConcepte.Text)
            f.TxtDebit.Text = "99,5"
            f.DataVenciment.Value = New Date(2026, 3, 20)
            f.TBTGuardar.PerformClick()
            Espera()
            Assert.AreEqual(1L, Quants("Select Count(*) From venciment Where IdEmpresa=9015 And Debit=99.5 And Import=99.5 And Data='20/03/2026'"))
            ' Saving an edited due date updates the row in place: the company still has exactly
            ' one row.
            Assert.AreEqual(1L, Quants("Select Count(*) From venciment Where IdEmpresa=9015"))

            ' In the same session: the list shows the edited row, and a second one is added and deleted.
            Assert.IsTrue(f.DGVisor.Rows.Cast(Of DataGridViewRow).Any(Function(r) CStr(r.Cells("CompteDGV").Value) = "43000001"))
            ' A second due date is entered as a credit of 20 while the form stays open.
            f.TxtCompte.Text = "43000002"
            f.TxtConcepte.Text = "Fra 8"
            f.TxtCredit.Text = "20"
            f.TBTGuardar.PerformClick()
            Espera()
            Assert.AreEqual(1L, Quants("Select Count(*) From venciment Where IdEmpresa=9015 And compte=43000002 And Credit=20"))
            fila = f.DGVisor.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("CompteDGV").Value) = "43000002")
            f.DGVisor.CurrentCell = fila.Cells("CompteDGV")
            ' Deletes the row made current just before, which leaves the company with one row
            ' again.
            f.TbtBorrarVenciment.PerformClick()
            Espera()
            Assert.AreEqual(1L, Quants("Select Count(*) From venciment Where IdEmpresa=9015"))
        End Sub

        ''' <summary>A double-click on the empty account box opens the chart of accounts with no account.</summary>
        <Test>
        Public Sub MantenimentVenciments_DobleClicAlCompteBuitObreElPlaDeComptes()
            Dim f = Obre(Of MantenimentVenciments)()
            Dim pla As Form = Nothing
            ' Keeps the dialog that opens and closes it, so the handler call returns and the test
            ' can check the dialog's type.
            dialegs.Accio = Sub(d As Form)
                                pla = d
                                d.Close()
                            End Sub
            f.TxtCompte.Text = ""
            ' The handler is called directly with a two-click left-button event, with the account
            ' box empty.
            Invoca(f, "TxtCompte_MouseDoubleClick", f.TxtCompte, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
            Assert.IsInstanceOf(Of Fitxers.PlaComptes)(pla)
        End Sub

        ''' <summary>Borrar deletes the due date selected in the list and saves no row the user did not fill.</summary>
        <Test>
        Public Sub MantenimentVenciments_BorrarEsborraNomesElVencimentTriat()
            ' Venciment returns the id of the new row. The loop below matches that id against the
            ' grid's Id cell.
            Dim a = Venciment(con, 43000001, "10/02/2026", 100, 0)
            Dim b = Venciment(con, 43000002, "11/02/2026", 200, 0)
            Dim c = Venciment(con, 40000001, "12/02/2026", 0, 300)
            Dim f = Obre(Of MantenimentVenciments)()
            ' Deletes c first and then a, an order that differs from the grid's, so each delete
            ' must use the current row rather than a position.
            For Each id In {c, a}
                f.DGVisor.CurrentCell = f.DGVisor.Rows.Cast(Of DataGridViewRow).First(Function(r) id.Equals(r.Cells("Id").Value)).Cells("CompteDGV")
                f.TbtBorrarVenciment.PerformClick()
                Espera()
            Next
            Assert.AreEqual(CStr(b), CStr(Escalar(con, "Select Group_Concat(id) From venciment Where IdEmpresa=9015")))
            ' No row with a null IdEmpresa and an id above the inserted ones, which shows the form
            ' saved no blank row while deleting.
            Assert.AreEqual(0L, Quants("Select Count(*) From venciment Where id>" & c & " And IdEmpresa Is Null"))
            ' The form's own dataset must also hold only b once both deletes are done.
            Assert.AreEqual({b}, f.DsGral.Venciments.Select(Function(r) r.id).ToArray())
        End Sub

        ''' <summary>A credit row double-clicked after a debit row, as the mouse does it (the cell starts editing), is saved with its own amounts.</summary>
        <Test>
        Public Sub MantenimentVenciments_ModificaUnCreditDespresDUnDebit()
            Dim a = Venciment(con, 43000001, "10/02/2026", 100, 0)
            Dim c = Venciment(con, 40000001, "12/02/2026", 0, 300)
            Dim f = Obre(Of MantenimentVenciments)()
            For Each id In {a, c}
                Dim fila = f.DGVisor.Rows.Cast(Of DataGridViewRow).First(Function(r) id.Equals(r.Cells("Id").Value))
                f.DGVisor.CurrentCell = fila.Cells("ConcepteDataGridViewTextBoxColumn")
                ' A cell edit is started before the double-click, as a real mouse click on the
                ' concept cell would start it.
                f.DGVisor.BeginEdit(True)
                Invoca(f, "DGVisor_CellMouseDoubleClick", f.DGVisor, New DataGridViewCellMouseEventArgs(0, fila.Index, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
            Next
            ' After a has been loaded and then c, the debit box is empty. The 100 of a did not
            ' carry over to the credit row.
            Assert.AreEqual("", f.TxtDebit.Text)
            f.TxtConcepte.Text = "Fra 9"
            f.TBTGuardar.PerformClick()
            Espera()
            ' c keeps a null Debit and Credit=Import=300 with the new concept, and a still has its
            ' own 100.
            Assert.AreEqual(1L, Quants("Select Count(*) From venciment Where id=" & c & " And Debit Is Null And Credit=300 And Import=300 And Concepte='Fra 9'"))
            Assert.AreEqual(1L, Quants("Select Count(*) From venciment Where id=" & a & " And Debit=100 And Import=100"))
        End Sub

        ''' <summary>A concept edited in the list stays a pending change when a column is sorted and Nou is pressed, and is saved.</summary>
        <Test>
        Public Sub MantenimentVenciments_OrdenarINouGuardenLEdicioDeLaLlista()
            Dim a = Venciment(con, 43000001, "10/02/2026", 100, 0)
            Venciment(con, 43000002, "11/02/2026", 200, 0)
            Dim f = Obre(Of MantenimentVenciments)()
            Dim fila = f.DGVisor.Rows.Cast(Of DataGridViewRow).First(Function(r) a.Equals(r.Cells("Id").Value))
            f.DGVisor.CurrentCell = fila.Cells("ConcepteDataGridViewTextBoxColumn")
            f.DGVisor.BeginEdit(True)
            ' The concept is changed only in the grid's editing control, not in the edit boxes.
            f.DGVisor.EditingControl.Text = "Fra 10"
            ' Row index -1 is the column header, so this click sorts by account while the cell
            ' edit is still open.
            Clic(f.DGVisor, "CompteDGV", -1)
            Espera()
            f.TBTNou.PerformClick()
            f.TBTGuardar.PerformClick()
            Espera()
            Assert.AreEqual(1L, Quants("Select Count(*) From venciment Where id=" & a & " And Concepte='Fra 10'"))
        End Sub

        ''' <summary>Another currency chosen for the due date being edited, and the combo left, is saved on that due date.</summary>
        <Test>
        Public Sub MantenimentVenciments_CanviaLaDivisaDelVencimentEditat()
            ' Turns multicurrency on for the company and adds a second currency, with id 2, for
            ' the combo to offer.
            con.ExecutaInsert("Update configuracio Set Multimoneda=1 Where IdEmpresa=9015")
            con.ExecutaInsert("Insert Into moneda (id, Simbol, NomMoneda, Valor, IdEmpresa, NomExercici) Values (2, 'USD', 'Dolar', 1, 9015, '9015')")
            Dim a = Venciment(con, 43000001, "10/02/2026", 100, 0)
            Dim f = Obre(Of MantenimentVenciments)()
            Dim fila = f.DGVisor.Rows.Cast(Of DataGridViewRow).First(Function(r) a.Equals(r.Cells("Id").Value))
            f.DGVisor.CurrentCell = fila.Cells("CompteDGV")
            Invoca(f, "DGVisor_CellMouseDoubleClick", f.DGVisor, New DataGridViewCellMouseEventArgs(0, fila.Index, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
            f.CbDivises.Focus()
            ' The value is given as a Long so it compares equal to the combo's id values. Focus is
            ' then moved to the concept box so that the combo's leave handling runs before saving.
            f.CbDivises.SelectedValue = 2L
            f.TxtConcepte.Focus()
            Espera()
            f.TBTGuardar.PerformClick()
            Espera()
            Assert.AreEqual(1L, Quants("Select Count(*) From venciment Where id=" & a & " And Divisa=2"))
        End Sub

        <Test>
        Public Sub VisuaVenciment_DonaAlVisorElsVencimentsDelRangIElCompteMaxim()
            Venciment(con, 43000001, "10/02/2026", 100, 0)
            Venciment(con, 43000002, "11/02/2026", 200, 0)
            Venciment(con, 40000001, "12/02/2026", 0, 300)
            Dim f = Obre(Of VisuaVenciment)()
            ' The account range covers the two customer accounts and leaves out 40000001.
            f.TxtCompte.Text = "43000001"
            f.TxtCompte2.Text = "43000002"
            f.BtVisualitzar.PerformClick()
            Espera()
            ' Formulari fetches the viewer form that the button opened.
            Dim vis = Formulari(Of ImpVisorVenciments)()
            ' Sorted before comparing, because the test does not fix the order of rows in the
            ' viewer's dataset.
            Assert.AreEqual({43000001L, 43000002L}, vis.DsGral.Venciments.Select(Function(r) r.compte).OrderBy(Function(c) c).ToArray())
            ' The viewer's report control holds exactly one TextBox. Its text carries the report
            ' file name and the account range parameters that are checked below.
            Dim text = vis.CRVisor.Controls.OfType(Of TextBox)().Single().Text
            StringAssert.Contains("ImpVenciment.rpt", text)
            StringAssert.Contains("CompteMin = 43000001", text)
            StringAssert.Contains("CompteMax = 43000002", text)
        End Sub

        ''' <summary>Loads a Remesa, Transferencia or VisuaXecs grid and ticks every row.</summary>
        Private Sub MarcaTot(ByVal f As Form)
            CType(Camp(f, "_BtCarregar"), Button).PerformClick()
            Espera()
            Dim tot = CType(Camp(f, "_CBXSeleccionarTot"), CheckBox)
            ' Setting Checked raises CheckedChanged, not Click, so the Click handler is also
            ' called by hand, as a mouse click would run it.
            tot.Checked = True
            Invoca(f, "CBXSeleccionarTot_Click", tot, EventArgs.Empty)
        End Sub

        ''' <summary>Loads a Remesa, Transferencia or VisuaXecs grid and clicks the tick box of the rows given, as Mono's grid gets a mouse click.</summary>
        Private Sub MarcaAmbElRatoli(ByVal f As Form, ParamArray files As Integer())
            CType(Camp(f, "_BtCarregar"), Button).PerformClick()
            Espera()
            Dim g = CType(Camp(f, "_DgVisor"), DataGridView)
            For Each fila In files
                ' Each index clicks that row's ImprimirXec cell once. Repeating an index takes the
                ' tick off again, so the sequence 0, 1, 2, 1 leaves rows 0 and 2 ticked.
                Clic(g, "ImprimirXec", fila)
            Next
        End Sub

        ''' <summary>Answers the bank dialog with the bank given, the viewers by closing them and the posting dialog with OK.</summary>
        Private Sub TriaBanc(ByVal codi As Long, Optional ByVal ajuntar As Boolean = True)
            ' Replaces any earlier action. Dialogs of any other type are left unanswered by this
            ' action.
            dialegs.Accio = Sub(d As Form)
                                If TypeOf d Is ImpFormatBancs Then
                                    Dim b = CType(d, ImpFormatBancs)
                                    b.LLBancs.SelectedValue = codi
                                    b.BTAcceptar.PerformClick()
                                ElseIf TypeOf d Is frmGeneraApunts Then
                                    Dim g = CType(d, frmGeneraApunts)
                                    g.rbAjuntar.Checked = ajuntar
                                    g.rbNoAjuntar.Checked = Not ajuntar
                                    g.OK_Button.PerformClick()
                                ElseIf TypeOf d Is ImpVisorXecs Then
                                    d.Close()
                                End If
                            End Sub
        End Sub

        Private Function Fitxer(ByVal prefix As String) As String
            ' Single throws unless exactly one file in Carpeta starts with the prefix, so each
            ' test also checks that only one file was written. The match is on the file name, so
            ' "BANCU_" does not match a "REM_BANCU_" file.
            Return IO.Directory.GetFiles(Carpeta).Single(Function(n) IO.Path.GetFileName(n).StartsWith(prefix))
        End Function

        Private Function Suma(ByVal doc As XDocument, ByVal ns As XNamespace, ByVal nom As String) As Decimal
            ' Amounts in the XML use a dot as the decimal separator, so they are parsed with the
            ' invariant culture.
            Return doc.Descendants(ns + nom).Sum(Function(x) Decimal.Parse(x.Value, Globalization.CultureInfo.InvariantCulture))
        End Function

        <Test>
        Public Sub Transferencia_SEPA_EscriuUnPain001AmbElsTotals()
            Venciment(con, 40000001, "10/03/2026", 0, 120.5)
            Venciment(con, 40000002, "20/03/2026", 0, 79.25)
            Dim f = Obre(Of Transferencia)()
            f.cbxPaisTransfer.SelectedIndex = 1
            MarcaTot(f)
            TriaBanc(901501)
            f.btnSEPA.PerformClick()
            Espera()

            Dim ns As XNamespace = "urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"
            Dim nom = Fitxer("TRF_BANCU_")
            Dim doc = XDocument.Load(nom)
            Dim hdr = doc.Descendants(ns + "GrpHdr").Single()
            Assert.AreEqual("2", hdr.Element(ns + "NbOfTxs").Value)
            ' Worked total: 120.5 + 79.25 = 199.75, in both the group header and the payment
            ' block.
            Assert.AreEqual(199.75D, Decimal.Parse(hdr.Element(ns + "CtrlSum").Value, Globalization.CultureInfo.InvariantCulture))
            Dim pmt = doc.Descendants(ns + "PmtInf").Single()
            Assert.AreEqual("2", pmt.Element(ns + "NbOfTxs").Value)
            Assert.AreEqual("TRF", pmt.Element(ns + "PmtMtd").Value)
            Assert.AreEqual("AD1200012030200359100100", pmt.Element(ns + "DbtrAcct").Value)
            Assert.AreEqual(199.75D, Suma(doc, ns, "InstdAmt"))
            ' The creditor accounts appear in the same order as the due dates were loaded.
            Assert.AreEqual({"ES1720852066623456789011", "AD1200012030200359100100"}, pmt.Elements(ns + "CdtTrfTxInf").Select(Function(t) t.Element(ns + "CdtrAcct").Value).ToArray())
            Assert.IsTrue(dialegs.Missatges.Any(Function(m) m.Contains(IO.Path.GetFileName(nom))))

            ' Marked as issued, one operation per payee: debit the supplier, credit the bank.
            Assert.AreEqual(0L, Quants("Select Count(*) From venciment Where IdEmpresa=9015 And (Xec Is Null Or Xec=0)"))
            Assert.AreEqual(120.5, CDbl(Escalar(con, "Select Sum(Debit) From major Where IdEmpresa=9015 And Compte='40000001'")))
            Assert.AreEqual(199.75, CDbl(Escalar(con, "Select Sum(Credit) From major Where IdEmpresa=9015 And Compte='57200001'")))
            ' Debits and credits of all entries must cancel out: the suppliers are debited 120.5
            ' and 79.25, and the bank is credited 199.75.
            Assert.AreEqual(0.0, CDbl(Escalar(con, "Select Sum(Coalesce(Debit,0)-Coalesce(Credit,0)) From major Where IdEmpresa=9015")))
        End Sub

        <Test>
        Public Sub Remesa_SEPA_EscriuUnPain008AmbUnGrupPerData()
            ' An NRT written with its country in front gives more than 16 digits for the mod 97.
            con.ExecutaInsert("Update empreses Set CIF='AD L-701234-X' Where Codi_Empresa=9015")
            Venciment(con, 43000001, "15/04/2026", 100, 0)
            Venciment(con, 43000002, "15/04/2026", 50.5, 0)
            Venciment(con, 43000001, "30/04/2026", 25, 0)
            Dim f = Obre(Of Remesa)()
            MarcaTot(f)
            TriaBanc(901501, ajuntar:=True)
            f.btnSepa.PerformClick()
            Espera()

            Dim ns As XNamespace = "urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"
            Dim nom = Fitxer("REM_BANCU_")
            Dim doc = XDocument.Load(nom)
            Dim hdr = doc.Descendants(ns + "GrpHdr").Single()
            Assert.AreEqual("3", hdr.Element(ns + "NbOfTxs").Value)
            ' CtrlSum is written with two decimals: 100 + 50.5 + 25 = 175.50.
            Assert.AreEqual("175.50", hdr.Element(ns + "CtrlSum").Value)
            Dim grups = doc.Descendants(ns + "PmtInf").ToList()
            ' One PmtInf per collection date, in date order. The two bills due on the first date
            ' give 2 transactions and 150.50; the last bill alone gives 1 and 25.00.
            Assert.AreEqual({"2026-04-15", "2026-04-30"}, grups.Select(Function(g) g.Element(ns + "ReqdColltnDt").Value).ToArray())
            Assert.AreEqual({"2", "1"}, grups.Select(Function(g) g.Element(ns + "NbOfTxs").Value).ToArray())
            Assert.AreEqual({"150.50", "25.00"}, grups.Select(Function(g) g.Element(ns + "CtrlSum").Value).ToArray())
            Assert.AreEqual(175.5D, Suma(doc, ns, "InstdAmt"))
            Assert.AreEqual("AD97000ADL701234X", doc.Descendants(ns + "CdtrSchmeId").Descendants(ns + "Othr").First().Element(ns + "Id").Value)
            Assert.IsTrue(dialegs.Missatges.Any(Function(m) m.Contains(IO.Path.GetFileName(nom))))

            ' frmGeneraApunts (together): one operation, the customers credited and the bank debited.
            Assert.AreEqual(1L, Quants("Select Count(Distinct Operacio) From major Where IdEmpresa=9015"))
            Assert.AreEqual(175.5, CDbl(Escalar(con, "Select Sum(Debit) From major Where IdEmpresa=9015 And Compte='57200001'")))
            Assert.AreEqual(175.5, CDbl(Escalar(con, "Select Sum(Credit) From major Where IdEmpresa=9015 And Compte Like '430%'")))
            Assert.AreEqual(0L, Quants("Select Count(*) From venciment Where IdEmpresa=9015 And (Xec Is Null Or Xec=0)"))
        End Sub

        <Test>
        Public Sub Remesa_ABA_EscriuElFitxerDeRegistresFixos()
            Venciment(con, 43000001, "15/04/2026", 100, 0)
            Venciment(con, 43000002, "16/04/2026", 50.5, 0)
            Dim f = Obre(Of Remesa)()
            MarcaTot(f)
            TriaBanc(901501, ajuntar:=False)
            f.btnABA.PerformClick()
            Espera()

            Dim linies = IO.File.ReadAllText(Fitxer("BANCU_")).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            ' Header, records 2, 2D, 2E and 3 for each bill, and the total record (150,50 in 2 bills).
            Assert.AreEqual(10, linies.Length)
            StringAssert.StartsWith("11234", linies.First())
            StringAssert.Contains("Empresa 9015", linies.First())
            ' Each bill has one record starting with "3" that carries the invoice text.
            Assert.AreEqual(2, linies.Count(Function(l) l.StartsWith("3") And l.Contains("Factura")))
            StringAssert.StartsWith("4123401010626C97800000000015050", linies.Last())
            ' Separate entries: one operation per customer.
            Assert.AreEqual(2L, Quants("Select Count(Distinct Operacio) From major Where IdEmpresa=9015"))
            Assert.AreEqual(0.0, CDbl(Escalar(con, "Select Sum(Coalesce(Debit,0)-Coalesce(Credit,0)) From major Where IdEmpresa=9015")))
        End Sub

        ''' <summary>Where the decimal separator is a dot (en-GB also has dd/MM/yyyy), record 2 gives an amount with cents in cents.</summary>
        <Test>
        Public Sub Remesa_ABA_ImportAmbCentimsIPuntDecimal()
            Venciment(con, 43000002, "16/04/2026", 50.5, 0)
            Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
            ' The culture is changed only for the length of the run and restored in Finally, so
            ' later tests keep the original culture.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
            Try
                Dim f = Obre(Of Remesa)()
                MarcaTot(f)
                TriaBanc(901501)
                f.btnABA.PerformClick()
                Espera()
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = cultura
            End Try

            Dim linies = IO.File.ReadAllText(Fitxer("BANCU_")).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            ' The second line is the first record 2. There the 50.5 must appear as 5050 cents,
            ' padded with zeros.
            StringAssert.Contains("AD 000000005050", linies(1))
        End Sub

        <Test>
        Public Sub VisuaXecs_ImprimeixAmbElFormatDelBancIMarcaElsXecs()
            Venciment(con, 40000003, "05/05/2026", 0, 300)
            Venciment(con, 40000003, "06/05/2026", 0, 45.5)
            Dim f = Obre(Of VisuaXecs)()
            MarcaTot(f)
            Dim informe As String = Nothing
            Dim files As Integer = 0
            TriaBanc(901502)
            ' Keeps the bank-answering action so that the wrapper below can pass it every dialog
            ' it does not handle itself.
            Dim triaBancs = dialegs.Accio
            dialegs.Accio = Sub(d As Form)
                                If TypeOf d Is ImpVisorXecs Then
                                    ' Records the report file and the number of due dates the
                                    ' viewer received, then closes it so the run can go on.
                                    informe = CType(d, ImpVisorXecs).ImpXec1.FileName
                                    files = CType(Camp(d, "ds"), DsGeneral).Venciments.Count
                                    d.Close()
                                ElseIf d.Controls.OfType(Of TextBox)().Any() AndAlso d.AcceptButton IsNot Nothing Then
                                    d.Controls.OfType(Of TextBox)().First().Text = "777"
                                    CType(d.AcceptButton, Button).PerformClick()
                                Else
                                    triaBancs(d)
                                End If
                            End Sub
            f.BtVisualitzar.PerformClick()
            Espera()

            ' The report chosen follows the bank that was picked.
            Assert.AreEqual("BANCDOS.rpt", IO.Path.GetFileName(informe))
            Assert.AreEqual(2, files)
            Assert.AreEqual(2L, Quants("Select Count(*) From venciment Where IdEmpresa=9015 And Xec=1 And NumXec='777'"))
            ' Worked total: 300 + 45.5 = 345.5, credited to the bank and debited to the supplier.
            Assert.AreEqual(345.5, CDbl(Escalar(con, "Select Sum(Credit) From major Where IdEmpresa=9015 And Compte='57200002'")))
            Assert.AreEqual(345.5, CDbl(Escalar(con, "Select Sum(Debit) From major Where IdEmpresa=9015 And Compte='40000003'")))
        End Sub

        ''' <summary>Cheques ticked with the mouse are totalled, a second click takes a tick off, and only the ticked ones are printed, posted and marked issued.</summary>
        <Test>
        Public Sub VisuaXecs_MarcatsAmbElRatoliSumenIEsImprimeixen()
            Dim a = Venciment(con, 40000003, "05/05/2026", 0, 300)
            Venciment(con, 40000003, "06/05/2026", 0, 45.5)
            Dim c = Venciment(con, 40000003, "07/05/2026", 0, 3)
            Dim f = Obre(Of VisuaXecs)()
            MarcaAmbElRatoli(f, 0, 1, 2, 1)
            ' Rows 0 and 2 stay ticked, so the total is 300 + 3 = 303,00, shown with a comma.
            Assert.AreEqual("303,00", f.TxtTSaldo.Text)
            TriaBanc(901502)
            Dim triaBancs = dialegs.Accio
            dialegs.Accio = Sub(d As Form)
                                ' The viewer is excluded here so that it reaches the bank action,
                                ' which closes it.
                                If TypeOf d IsNot ImpVisorXecs AndAlso d.Controls.OfType(Of TextBox)().Any() AndAlso d.AcceptButton IsNot Nothing Then
                                    d.Controls.OfType(Of TextBox)().First().Text = "777"
                                    CType(d.AcceptButton, Button).PerformClick()
                                Else
                                    triaBancs(d)
                                End If
                            End Sub
            f.BtVisualitzar.PerformClick()
            Espera()

            ' Only a and c, the ticked rows, are marked issued with the number 777, and only their
            ' 303 is posted.
            Assert.AreEqual(a & "," & c, CStr(Escalar(con, "Select Group_Concat(id Order By id) From venciment Where IdEmpresa=9015 And Xec=1 And NumXec='777'")))
            Assert.AreEqual(303.0, CDbl(Escalar(con, "Select Sum(Debit) From major Where IdEmpresa=9015 And Compte='40000003'")))
        End Sub

        ''' <summary>504 and 505: rows ticked with the mouse, from the first click after loading, are totalled and make the selection the files and entries are made of; a second click takes the tick off.</summary>
        <Test>
        Public Sub TransferenciaIRemesa_MarcatsAmbElRatoliFanLaSeleccio()
            Dim t = Venciment(con, 40000001, "10/03/2026", 0, 120.5)
            Venciment(con, 40000002, "20/03/2026", 0, 79.25)
            Venciment(con, 43000001, "15/04/2026", 100, 0)
            Dim r = Venciment(con, 43000002, "16/04/2026", 50.5, 0)
            Dim tr = Obre(Of Transferencia)()
            tr.cbxPaisTransfer.SelectedIndex = 1
            ' Clicks 0, 1, 1 leave only row 0 ticked on the transfer form; clicks 0, 1, 0 leave
            ' only row 1 on the remittance form.
            MarcaAmbElRatoli(tr, 0, 1, 1)
            Dim re = Obre(Of Remesa)()
            MarcaAmbElRatoli(re, 0, 1, 0)

            Assert.AreEqual("120,50", tr.TxtTSaldo.Text)
            ' With one row ticked, consultaCampsSel gives a single id condition for that row.
            Assert.AreEqual(" AND id=" & t, tr.consultaCampsSel())
            Assert.AreEqual("50,50", re.TxtTSaldo.Text)
            Assert.AreEqual(" AND id=" & r, re.consultaCampsSel())
        End Sub

        ''' <summary>"Seleccionar tot" in 503, 504 and 505 leaves the boxes drawn ticked: Mono draws a box from a Boolean or a CheckState only.</summary>
        <Test>
        Public Sub SeleccionarTot_DibuixaLesCasellesMarcades()
            Venciment(con, 40000003, "05/05/2026", 0, 300)
            Venciment(con, 40000001, "10/03/2026", 0, 120.5)
            Venciment(con, 43000001, "15/04/2026", 100, 0)
            Dim tr = Obre(Of Transferencia)()
            tr.cbxPaisTransfer.SelectedIndex = 1
            ' The same checks run on each of the three forms in turn, and the form name identifies
            ' which one failed.
            For Each f As Form In {Obre(Of VisuaXecs)(), tr, Obre(Of Remesa)()}
                MarcaTot(f)
                Dim cela = CType(Camp(f, "_DgVisor"), DataGridView).Rows(0).Cells("ImprimirXec")
                ' FormattedValue must be CheckState.Checked, the value that the grid draws as a
                ' ticked box.
                Assert.AreEqual(CheckState.Checked, cela.FormattedValue, f.Name)
            Next
        End Sub

        ''' <summary>A second run of the same form posts to the bank chosen for it, not to the first one.</summary>
        <Test>
        Public Sub Remesa_SegonaGeneracioApuntaAlBancTriat()
            Venciment(con, 43000001, "15/04/2026", 100, 0)
            Dim f = Obre(Of Remesa)()
            MarcaTot(f)
            TriaBanc(901501)
            f.btnSepa.PerformClick()
            Espera()
            ' A new bill is added after the first run, and MarcaTot reloads the grid before the
            ' second run.
            Venciment(con, 43000002, "20/04/2026", 40, 0)
            MarcaTot(f)
            TriaBanc(901502)
            f.btnSepa.PerformClick()
            Espera()

            Assert.AreEqual(100.0, CDbl(Escalar(con, "Select Sum(Debit) From major Where IdEmpresa=9015 And Compte='57200001'")))
            ' Bank 901502 receives only the 40 of the new bill. The first bill's 100 stays on
            ' 57200001 and is not posted a second time.
            Assert.AreEqual(40.0, CDbl(Escalar(con, "Select Sum(Debit) From major Where IdEmpresa=9015 And Compte='57200002'")))
        End Sub

        ''' <summary>A Relació after a SEPA run that was not marked issued posts nothing for the transfers of that run.</summary>
        <Test>
        Public Sub Transferencia_RelacioDespresDelSEPANoApuntaLaSeleccioDelSEPA()
            Venciment(con, 40000001, "10/03/2026", 0, 120.5)
            Dim b = Venciment(con, 40000002, "20/03/2026", 0, 79.25)
            Dim f = Obre(Of Transferencia)()
            f.cbxPaisTransfer.SelectedIndex = 1
            MarcaAmbElRatoli(f, 0)
            TriaBanc(901501)
            ' Answering No to the question after the SEPA file leaves that run's transfer
            ' unmarked.
            dialegs.Resposta = DialogResult.No
            f.btnSEPA.PerformClick()
            Espera()
            ' The country is chosen again before the grid is reloaded for the Relació.
            f.cbxPaisTransfer.SelectedIndex = 1
            MarcaAmbElRatoli(f, 1)
            dialegs.Resposta = DialogResult.Yes
            f.BtVisualitzar.PerformClick()
            Espera()

            ' No ledger entry at all is expected for the company, and only b, the row ticked for
            ' the Relació, ends up marked.
            Assert.AreEqual(0L, Quants("Select Count(*) From major Where IdEmpresa=9015"))
            Assert.AreEqual(CStr(b), CStr(Escalar(con, "Select Group_Concat(id) From venciment Where IdEmpresa=9015 And Xec=1")))
        End Sub

        ''' <summary>A record that cannot be built deletes the bank file: nothing is announced and nothing is marked.</summary>
        <Test>
        Public Sub Remesa_ABA_FitxerIncompletNoEsDonaPerGenerat()
            ' Removing the bank of the second customer's account makes that customer's record
            ' impossible to build.
            con.ExecutaInsert("Update placompte Set Banc=Null Where IdEmpresa=9015 And Compte=43000002")
            Venciment(con, 43000001, "15/04/2026", 100, 0)
            Venciment(con, 43000002, "16/04/2026", 50.5, 0)
            Dim f = Obre(Of Remesa)()
            MarcaTot(f)
            TriaBanc(901501)
            f.btnABA.PerformClick()
            Espera()

            ' The partly written file is deleted, so the folder is empty.
            Assert.IsEmpty(IO.Directory.GetFiles(Carpeta))
            Assert.IsTrue(dialegs.Missatges.Any(Function(m) m.StartsWith("Falta el codi de l'entitat receptora")))
            Assert.IsFalse(dialegs.Missatges.Any(Function(m) m.Contains("generat correctament") Or m.StartsWith("Marcar")))
            ' Neither due date is marked issued.
            Assert.AreEqual(2L, Quants("Select Count(*) From venciment Where IdEmpresa=9015 And (Xec Is Null Or Xec=0)"))
        End Sub

        ''' <summary>Deleting every due date of the company needs the user's password again.</summary>
        <Test>
        Public Sub MantenimentVenciments_EsborrarTotsDemanaLaContrasenya()
            ' A user with a known password is added for this test only, and the Finally deletes it
            ' even when an assertion fails.
            con.ExecutaInsert("Insert Into usuaris (Codi_Usuari, Nom_Usuari, Pwd, Idioma) Values (9015, 'Prova 9015', 'clau9015', 'CA')")
            Try
                Venciment(con, 43000001, "10/02/2026", 100, 0)
                Venciment(con, 40000001, "12/02/2026", 0, 300)
                Dim f = Obre(Of MantenimentVenciments)()
                Dim clau As String = "dolenta"
                dialegs.Accio = Sub(d As Form)
                                    ' The short wait lets the password dialog finish showing
                                    ' before its box is filled in.
                                    Espera(100)
                                    d.Controls.OfType(Of TextBox)().Single().Text = clau
                                    CType(d.AcceptButton, Button).PerformClick()
                                    ' If the password was refused and the dialog did not close
                                    ' with OK, Cancel is pressed so that the modal call returns.
                                    If d.DialogResult <> DialogResult.OK Then CType(d.CancelButton, Button).PerformClick()
                                End Sub
                f.bEsborraTotsVenciments.PerformClick()
                Espera()
                ' With the wrong password nothing is deleted. The second attempt, with the right
                ' password, deletes every row of the company.
                Assert.AreEqual(2L, Quants("Select Count(*) From venciment Where IdEmpresa=9015"))

                clau = "clau9015"
                f.bEsborraTotsVenciments.PerformClick()
                Espera()
                Assert.AreEqual(0L, Quants("Select Count(*) From venciment Where IdEmpresa=9015"))
            Finally
                con.ExecutaInsert("Delete From usuaris Where Codi_Usuari=9015")
            End Try
        End Sub

    End Class

End Namespace
