' Drives the accounting forms through their own buttons and grids against a real MySQL database,
' then checks the rows the forms wrote. Entorn creates a throwaway company 9005 with its exercise,
' currencies, accounts and concepts, and removes all of it again on Dispose. Its timer closes
' message boxes and hands other modal dialogs to a callback, so that calls which block on a dialog
' come back. Each test builds a fresh Entorn in SetUp and passes the Entorn connection to each
' form it opens. It acts on the form through PerformClick, the Escriu helper or reflection, and
' then queries the tables through Valor.
Imports System.Reflection
Imports NUnit.Framework
Imports ClassesBd
Imports GlobalVars
Imports EntradaApunts

Namespace ProvesEntradaApunts

    ''' <summary>
    ''' Company 9005 with its exercise, currencies, chart and concepts; closes the message boxes the
    ''' forms show (keeping their text) and the modal dialogs through Accio.
    ''' </summary>
    Public Class Entorn
        Implements IDisposable

        ''' <summary>
        ''' One connection is shared by the setup code, the queries in the tests and every form
        ''' under test, which gets it through passarCon. It is closed only at the end of Dispose.
        ''' </summary>
        Public ReadOnly con As New UtilitatsBD()
        ''' <summary>
        ''' Holds the texts of the message boxes the timer closed, in the order it met them. Tests
        ''' search this list for expected warnings and join it into assertion messages, so a failure
        ''' shows what the form said.
        ''' </summary>
        Public ReadOnly Missatges As New List(Of String)
        ''' <summary>
        ''' Runs on every tick for each open modal form that is not a message box. A dialog that
        ''' stays open a little while can therefore be handed to it several times, and a callback
        ''' that must act once needs its own guard.
        ''' </summary>
        Public Accio As Action(Of Form)
        ''' <summary>
        ''' This Windows Forms timer ticks on the UI thread, and only while messages are pumped:
        ''' through DoEvents, or through the loop of a modal dialog. That lets it close a dialog
        ''' opened inside a PerformClick before the click returns.
        ''' </summary>
        Private WithEvents rellotge As New Timer With {.Interval = 100}

        Public Sub New()
            ' Clears first, so the inserts below do not collide with rows left by a run that
            ' stopped before reaching Dispose.
            Esborra()
            For Each sql As String In {
                "Insert Into empreses (Codi_Empresa, Nom_Empresa) Values (9005, 'Empresa prova 9005')",
                "Insert Into usuaris Values (9005, 'Prova 9005', 'clau5', '2-Administrador', 'P5', 'Catala')",
                "Insert Into configuracio (Multimoneda, IdEmpresa, ConcepteLliure, CentreCost, IniExercici, FiExercici, CompteGuany) Values (0, 9005, 'L', 0, '2025-01-01', '2025-12-31', 768)",
                "Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9005, '2025-01-01', '2025-12-31', 'Obert', 'Complert', '9005')",
                "Insert Into moneda Values (1, 'EUR', 'Euro', 1, Null, Null, 9005, '9005'), (2, 'USD', 'Dolar', 0.5, Null, Null, 9005, '9005')",
                "Insert Into placompte (Compte, Designacio, CompteSuperior, Multi, IdEmpresa, NomExercici, NRT) Values (57, 'Tresoreria', 0, 0, 9005, '9005', Null), " &
                "(5720001, 'Banc prova', 57, 0, 9005, '9005', 'L-111111-A'), (4300001, 'Client prova', 43, 0, 9005, '9005', 'L-222222-B'), (6290001, 'Despeses', 62, 0, 9005, '9005', Null)",
                "Insert Into concepte (Clau, Concepte, Tipus, Compte, Venciment, Imports, IdEmpresa, NomExercici, IGIValor) Values " &
                "('L', '', 1, Null, 3, Null, 9005, '9005', Null), ('Q', 'Quota #', 1, '6290001', 3, 25, 9005, '9005', Null), ('I', 'IGI', 1, Null, 3, Null, 9005, '9005', 4.5)"}
                ' Each statement builds on what earlier ones wrote. The concepts and accounts
                ' belong to exercise '9005', which the exercicis row creates.
                con.ExecutaInsert(sql)
            Next
            ' Points the forms at the rows just inserted. The working date of 15 June 2025 is the
            ' value the tests later expect in Dates, and the month that recovery posts to.
            GV.GVIdEmpresa = 9005
            GV.GVIdUsuari = 9005
            GV.GVNomExercici = "9005"
            GV.GVDates = #6/15/2025#
            ' Started last, so no dialog is handled before the data exists.
            rellotge.Start()
        End Sub

        ''' <summary>
        ''' Clears every table the tests write for company 9005, then the user and the company
        ''' themselves. Rows of other companies stay.
        ''' </summary>
        Public Sub Esborra()
            For Each t As String In {"major", "periodes", "bancs", "opepredefi", "marcaopepredefi", "amortitzacions", "marcaamortitzacions", "venciment", "fitxersoperacions", "centrecostos", "concepte", "placompte", "moneda", "exercicis", "configuracio"}
                con.ExecutaInsert("Delete From " & t & " Where IdEmpresa=9005")
            Next
            con.ExecutaInsert("Delete From usuaris Where Codi_Usuari=9005")
            con.ExecutaInsert("Delete From empreses Where Codi_Empresa=9005")
        End Sub

        Private Sub rellotge_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles rellotge.Tick
            ' Takes a snapshot of the open forms, so that forms closed or opened while the loop
            ' runs cannot change the collection being walked.
            Dim obertes(Application.OpenForms.Count - 1) As Form
            CType(Application.OpenForms, ICollection).CopyTo(obertes, 0)
            For Each f As Form In obertes
                ' Matches the message box by its runtime type name and reads its text from a
                ' private field through reflection. The text stays available after the box is
                ' closed.
                If f.GetType().Name = "MessageBoxForm" Then
                    Missatges.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                    ' Setting DialogResult closes a modal form. Yes is the answer given to every
                    ' question a form asks.
                    f.DialogResult = DialogResult.Yes
                ElseIf f.Modal AndAlso Accio IsNot Nothing Then
                    ' Only modal forms reach the callback, so a viewer opened with Show is left
                    ' open for the test to inspect.
                    Accio(f)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Returns the first column of the first row. The counts come back as 64-bit integers,
        ''' which is why the tests compare them with values like 2L after CLng.
        ''' </summary>
        Public Function Valor(ByVal sql As String) As Object
            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, con.myCon)
            Return cmd.ExecuteScalar()
        End Function

        ''' <summary>
        ''' Calls a handler that the form keeps private, such as a Click or LostFocus handler, with
        ''' the arguments given. If no method has that name, GetMethod returns Nothing and the call
        ''' fails with a NullReferenceException.
        ''' </summary>
        Public Function Invoca(ByVal obj As Object, ByVal nom As String, ParamArray args As Object()) As Object
            Return obj.GetType().GetMethod(nom, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(obj, args)
        End Function

        ''' <summary>
        ''' Runs in this order: stop the timer so no tick touches a form being disposed, dispose the
        ''' forms, delete the test data, then close the connection that Esborra still needs.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            rellotge.Stop()
            ' ToList copies the forms first, because disposing a form removes it from OpenForms.
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                f.Dispose()
            Next
            Esborra()
            con.TancaCon()
        End Sub
    End Class

    ''' <summary>
    ''' Types text into a cell of an entry grid the way the user does: activate, edit, commit.
    ''' </summary>
    Public Module Graella
        ''' <summary>
        ''' Activating the cell makes it the one being edited. If the cell has its own editor
        ''' control, the text goes straight into that control; otherwise edit mode is entered, the
        ''' text is typed and EndEdit commits it.
        ''' </summary>
        Public Sub Escriu(ByVal g As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal fila As Integer, ByVal columna As String, ByVal text As String)
            g.Focus()
            Dim cela As Infragistics.Win.UltraWinGrid.UltraGridCell = g.Rows(fila).Cells(columna)
            cela.Activated = True
            If cela.EditorControl IsNot Nothing Then
                cela.EditorControl.Text = text
            Else
                g.BeginEdit(True)
                g.EditingControl.Text = text
                g.EndEdit()
            End If
            ' Lets queued events such as validation and after-update handlers run before the next
            ' cell is written.
            Application.DoEvents()
        End Sub
    End Module

    <TestFixture>
    Public Class EntradaDadesTests
        Private e As Entorn
        Private f As EntradaDades

        <SetUp>
        Public Sub Preparar()
            ' A new environment for each test, so every test starts from an empty journal.
            e = New Entorn()
            f = New EntradaDades()
            f.passarCon(e.con)
            ' The form must be shown so its load logic runs and the grid has rows and cells to
            ' edit.
            f.Show()
            Application.DoEvents()
        End Sub

        <TearDown>
        Public Sub Netejar()
            e.Dispose()
        End Sub

        ''' <summary>
        ''' An empty debit or credit is left untyped, so each line carries only the side it uses.
        ''' </summary>
        Private Sub Linia(ByVal fila As Integer, ByVal compte As String, ByVal concepte As String, ByVal debit As String, ByVal credit As String)
            Escriu(f.DGVEditable, fila, "Compte", compte)
            Escriu(f.DGVEditable, fila, "Concepte", concepte)
            If debit <> "" Then Escriu(f.DGVEditable, fila, "Debit", debit)
            If credit <> "" Then Escriu(f.DGVEditable, fila, "Credit", credit)
        End Sub

        <Test>
        Public Sub Operacio_QuadradaEsDesaAlDiari()
            ' With no operations saved yet, the first operation number is 1.
            Assert.AreEqual("1", f.TxtOp.Text)
            ' Amounts use a decimal comma. 100,50 on the debit side and 100,50 on the credit side
            ' balance.
            Linia(0, "5720001", "Cobrament factura 12", "100,50", "")
            Linia(1, "4300001", "Cobrament factura 12", "", "100,50")
            f.TBTGuardar.PerformClick()
            ' Dates is compared as dd/mm/yyyy text. Here it is the working date set by Entorn.
            Assert.AreEqual(2L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005 And Operacio=1 And EstatOperacio='Diari' And Dates='15/06/2025'")))
            ' The debit minus credit sum is 100.50 - 100.50 = 0, with nulls counted as 0.
            Assert.AreEqual(0.0, CDbl(e.Valor("Select Sum(IfNull(Debit,0)-IfNull(Credit,0)) From major Where IdEmpresa=9005 And Operacio=1")))
            ' The line stores its account's name from the chart, not something typed.
            Assert.AreEqual("Client prova", e.Valor("Select DescCompte From major Where IdEmpresa=9005 And Compte='4300001'"))
            ' After the save, the number moves on to the next operation.
            Assert.AreEqual("2", f.TxtOp.Text)
            ' The next operation starts blank and goes to the journal too.
            Linia(0, "6290001", "Despesa", "10", "")
            Linia(1, "5720001", "Despesa", "", "10")
            f.TBTGuardar.PerformClick()
            Assert.AreEqual(2L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005 And Operacio=2 And EstatOperacio='Diari'")))
        End Sub

        <Test>
        Public Sub Operacio_DescuadradaQuedaEsborrany()
            ' Credit 80 against debit 70 leaves a difference of 10.
            Linia(0, "5720001", "Pagament", "", "80")
            Linia(1, "6290001", "Pagament", "70", "")
            f.TBTGuardar.PerformClick()
            ' The unbalanced lines are still saved, but as a draft, and a warning is shown.
            Assert.AreEqual(2L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005 And Operacio=1 And EstatOperacio='Esborrany'")))
            Assert.IsTrue(e.Missatges.Exists(Function(m) m.Contains("no quadra")))
        End Sub

        <Test>
        Public Sub OperacioDesada_EsModificaIEsDuplica()
            Linia(0, "5720001", "Cobrament", "100", "")
            Linia(1, "4300001", "Cobrament", "", "100")
            f.TBTGuardar.PerformClick()
            ' The saved operation, opened again, keeps an edited amount.
            f.TBTPrimer.PerformClick()
            Escriu(f.DGVEditable, 0, "Debit", "200")
            Escriu(f.DGVEditable, 1, "Credit", "200")
            f.TBTGuardar.PerformClick()
            ' The joined messages become the failure text, so an unexpected warning shows up in
            ' the report.
            Assert.AreEqual(200.0, CDbl(e.Valor("Select Sum(Debit) From major Where IdEmpresa=9005 And Operacio=1")), String.Join("|", e.Missatges))
            ' Each Or branch repeats the company and operation filter, so both lines must carry
            ' 200 on their own side.
            Assert.AreEqual(2L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005 And Operacio=1 And Credit=200 Or IdEmpresa=9005 And Operacio=1 And Debit=200")))
            ' Its copy opens on the screen, asked for while a line of the new operation is being typed.
            f.DGVEditable.Focus()
            f.DGVEditable.Rows(0).Cells("Compte").Activated = True
            f.DGVEditable.BeginEdit(True)
            f.DGVEditable.EditingControl.Text = "6290001"
            Dim duplicat As Boolean = False
            ' The duplicat flag makes the dialog be filled and submitted only once, even if later
            ' ticks see it again before it closes.
            e.Accio = Sub(d As Form)
                          Dim dup As DuplicarOpers = TryCast(d, DuplicarOpers)
                          If dup Is Nothing OrElse duplicat Then Exit Sub
                          duplicat = True
                          dup.tbOperacions.Text = "1"
                          dup.dtpData.Value = #6/20/2025#
                          dup.btnDuplicar.PerformClick()
                      End Sub
            f.TBTDuplicar.PerformClick()
            ' The copy of operation 1 becomes operation 2. Its two lines and its new date are what
            ' the screen now shows.
            Assert.AreEqual("2", f.TxtOp.Text)
            Assert.AreEqual(2, f.DGVEditable.Rows.Count)
            Assert.AreEqual(#6/20/2025#, f.DtFecha.Value.Date)
        End Sub

        <Test>
        Public Sub OperacioNoDesada_EsBorra()
            Linia(0, "5720001", "Pagament", "", "80")
            ' Runs the form's private click handler on the number box before deleting, the way a
            ' click on the field would.
            e.Invoca(f, "TxtOp_Click", f.TxtOp, EventArgs.Empty)
            f.TBTBorrar.PerformClick()
            ' Nothing was ever saved, so the delete must leave the journal empty rather than
            ' remove other rows.
            Assert.AreEqual(0L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005")))
            ' Afterwards the number box is read-only again.
            Assert.IsTrue(f.TxtOp.ReadOnly)
        End Sub
    End Class

    <TestFixture>
    Public Class AltresFeinesTests
        Private e As Entorn

        <SetUp>
        Public Sub Preparar()
            e = New Entorn()
        End Sub

        <TearDown>
        Public Sub Netejar()
            e.Dispose()
        End Sub

        ''' <summary>
        ''' Inserts predefined operation 1, two lines of 25 under concept Q, valid from January to
        ''' December 2025.
        ''' </summary>
        Private Sub Predefinida()
            e.con.ExecutaInsert("Insert Into opepredefi (Operacio, Apunt, Dates, DataMax, Moneda, Canvi, Compte, Clau, Debit, Credit, EstatOperacio, Usuari, NomExercici, Concepte, DescCompte, IdEmpresa) Values " &
                                "(1, 1, '01/01/2025', '31/12/2025', '1', 1, '6290001', 'Q', 25, Null, 'Diari', 'P', '9005', 'Quota', 'Despeses', 9005), " &
                                "(1, 2, '01/01/2025', '31/12/2025', '1', 1, '5720001', 'Q', Null, 25, 'Diari', 'P', '9005', 'Quota', 'Banc prova', 9005)")
        End Sub

        <Test>
        Public Sub OperacioPredefinida_EsDesaAmbElsSeusMesos()
            Dim f As New OperacionsPredef()
            f.passarCon(e.con)
            f.Show()
            Application.DoEvents()
            Escriu(f.DGVEditable, 0, "Compte", "6290001")
            Escriu(f.DGVEditable, 0, "Concepte", "Lloguer")
            Escriu(f.DGVEditable, 0, "Debit", "500")
            Escriu(f.DGVEditable, 1, "Compte", "5720001")
            Escriu(f.DGVEditable, 1, "Concepte", "Lloguer")
            Escriu(f.DGVEditable, 1, "Credit", "500")
            f.TBTGuardar.PerformClick()
            ' The two saved lines carry the first and last day of the exercise that Entorn set up
            ' as their validity range.
            Assert.AreEqual(2L, CLng(e.Valor("Select count(*) From opepredefi Where IdEmpresa=9005 And Operacio=1 And Dates='01/01/2025' And DataMax='31/12/2025'")))
            Assert.AreEqual(500.0, CDbl(e.Valor("Select Sum(Debit) From opepredefi Where IdEmpresa=9005")))
            ' Each line keeps its account's description, as the journal entry does.
            Assert.AreEqual("Despeses", e.Valor("Select DescCompte From opepredefi Where IdEmpresa=9005 And Compte='6290001'"))
            Assert.AreEqual("Banc prova", e.Valor("Select DescCompte From opepredefi Where IdEmpresa=9005 And Compte='5720001'"))
            ' The list of predefined operations shows the saved one.
            f.TBTOpesInca.PerformClick()
            ' Two rows means both lines of the saved operation.
            Assert.AreEqual(2, f.DsInca.LlibreOpePreDalvanix.Rows.Count)
        End Sub

        <Test>
        Public Sub OperacioPredefinida_UnCanviMalEscritNoAturaLaPantalla()
            Dim f As New OperacionsPredef()
            f.passarCon(e.con)
            f.Show()
            Application.DoEvents()
            ' A value with a dot and a stray letter is not a number.
            f.TxtValor.Text = "1.5x"
            e.Invoca(f, "TxtValor_LostFocus", f.TxtValor, EventArgs.Empty)
            ' The dot still becomes a comma, and the text is left as it is instead of raising an
            ' error.
            Assert.AreEqual("1,5x", f.TxtValor.Text)
            f.TxtValor.Text = "1.5"
            e.Invoca(f, "TxtValor_LostFocus", f.TxtValor, EventArgs.Empty)
            ' A valid value is shown with five decimals: 1.5 becomes 1,50000.
            Assert.AreEqual("1,50000", f.TxtValor.Text)
        End Sub

        <Test>
        Public Sub Recuperacio_PassaLesPredefinidesDelMesAlDiari()
            Predefinida()
            Dim f As New RecuperacioPredefinida()
            f.passarCon(e.con)
            ' The recovery form is never shown. Its work runs from passarCon and the OK button
            ' alone.
            Application.DoEvents()
            f.BTOk.PerformClick()
            ' With the working date in June, the predefined lines are posted on 30 June 2025, the
            ' last day of that month.
            Assert.AreEqual(2L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005 And Usuari='Predefinides' And Dates='30/06/2025' And Operacio=1")))
            ' The Juny column records that this operation was posted for June 2025.
            Assert.AreEqual(1L, CLng(e.Valor("Select Juny From marcaopepredefi Where IdEmpresa=9005 And Operacio=1 And Ano=2025")))
            ' The month is marked: a second recovery posts nothing more.
            f = New RecuperacioPredefinida()
            f.passarCon(e.con)
            Application.DoEvents()
            f.BTOk.PerformClick()
            ' The count stays at 2, the lines from the first recovery.
            Assert.AreEqual(2L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005")))
        End Sub

        ''' <summary>A recovery that the journal refuses, then one that it takes.</summary>
        Private Sub RecuperaRefusadaPelDiariIDespres()
            ' The trigger makes every insert into the journal for company 9005 fail with a
            ' database error, so the first recovery cannot write anything there.
            e.con.ExecutaInsert("Create Trigger prova9005 Before Insert On major For Each Row Begin If New.IdEmpresa=9005 Then Signal Sqlstate '45000' Set Message_Text='Escriptura refusada'; End If; End")
            Try
                Dim r As New RecuperacioPredefinida()
                r.passarCon(e.con)
                Application.DoEvents()
                r.BTOk.PerformClick()
            Finally
                e.con.ExecutaInsert("Drop Trigger prova9005")
            End Try
            ' A second recovery, started fresh after the trigger is gone.
            Dim f As New RecuperacioPredefinida()
            f.passarCon(e.con)
            Application.DoEvents()
            f.BTOk.PerformClick()
        End Sub

        <Test>
        Public Sub Recuperacio_RefusadaPelDiariEsPotTornarARecuperar()
            Predefinida()
            e.con.ExecutaInsert("Update opepredefi Set Venciment='X' Where IdEmpresa=9005 And Apunt=1")
            RecuperaRefusadaPelDiariIDespres()
            ' Only the retry's two lines are in the journal.
            Assert.AreEqual(2L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005 And Usuari='Predefinides'")))
            ' The due date written before the refused lines went with them.
            Assert.AreEqual(1L, CLng(e.Valor("Select count(*) From venciment Where IdEmpresa=9005")))
        End Sub

        <Test>
        Public Sub Recuperacio_AmortitzacioRefusadaPelDiariEsPotTornarARecuperar()
            e.con.ExecutaInsert("Insert Into amortitzacions (NumAmortitzacio, Apunt, Dates, DataMax, Moneda, Canvi, Compte, Clau, Debit, Credit, Imports, EstatOperacio, Usuari, NomExercici, Concepte, DescCompte, IdEmpresa, Valor, QuantitatMesos, CuotaMensual, Parada) Values " &
                                "(1, 1, '01/01/2025', '31/12/2025', '1', 1, '6290001', 'L', 100, Null, 100, 'Diari', 'P', '9005', 'Amortitzacio', 'Despeses', 9005, 1200, 12, 100, 0), " &
                                "(1, 2, '01/01/2025', '31/12/2025', '1', 1, '5720001', 'L', Null, 100, 100, 'Diari', 'P', '9005', 'Amortitzacio', 'Banc prova', 9005, 1200, 12, 100, 0)")
            RecuperaRefusadaPelDiariIDespres()
            ' The depreciation lines are posted on 30 June 2025 under their depreciation number
            ' once the journal accepts them.
            Assert.AreEqual(2L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005 And NumAmortitzacio=1 And Dates='30/06/2025'")))
        End Sub

        <Test>
        Public Sub Recuperacio_CadaPredefinidaEsUnaOperacioAmbLesSevesLinies()
            Predefinida()
            e.con.ExecutaInsert("Insert Into opepredefi (Operacio, Apunt, Dates, DataMax, Moneda, Canvi, Compte, Clau, Debit, Credit, EstatOperacio, Usuari, NomExercici, Concepte, DescCompte, IdEmpresa) Values " &
                                "(2, 1, '01/01/2025', '31/12/2025', '1', 1, '6290001', 'L', 70, Null, 'Diari', 'P', '9005', 'Lloguer', 'Despeses', 9005), " &
                                "(2, 2, '01/01/2025', '31/12/2025', '1', 1, '5720001', 'L', Null, 70, 'Diari', 'P', '9005', 'Lloguer', 'Banc prova', 9005)")
            Dim f As New RecuperacioPredefinida()
            f.passarCon(e.con)
            Application.DoEvents()
            f.BTOk.PerformClick()
            ' Each predefined operation keeps its own number, so each number holds exactly its own
            ' two lines.
            Assert.AreEqual(2L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005 And Operacio=1")))
            Assert.AreEqual(2L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005 And Operacio=2")))
            ' Four lines in total: no line was lost or copied twice.
            Assert.AreEqual(4L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005")))
        End Sub

        <Test>
        Public Sub Duplicar_CopiaLOperacioAUnaDataNova()
            e.con.ExecutaInsert("Insert Into major (Operacio, Apunt, Dates, Moneda, Canvi, Compte, Clau, Debit, Credit, EstatOperacio, Usuari, NomExercici, Concepte, DescCompte, IdEmpresa) Values " &
                                "(7, 1, '10/02/2025', '1', 1, '6290001', 'L', 40, Null, 'Tancat', 'P', '9005', 'Reparacio', 'Despeses', 9005), " &
                                "(7, 2, '10/02/2025', '1', 1, '5720001', 'L', Null, 40, 'Tancat', 'P', '9005', 'Reparacio', 'Banc prova', 9005)")
            Dim d As New DuplicarOpers(e.con, "7", "Prova", 600, 400)
            d.Show()
            d.dtpData.Value = #3/20/2025#
            d.btnDuplicar.PerformClick()
            ' Operation 7 is the highest in the journal, so the copy is numbered 8.
            Assert.AreEqual(8, d.lastOperacioDup, String.Join("|", e.Missatges))
            ' The copy is written as a journal entry on the new date, and its Document points back
            ' to the source operation.
            Assert.AreEqual(2L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005 And Operacio=8 And Dates='20/03/2025' And EstatOperacio='Diari' And Document='DupliOp.7'")))
        End Sub

        <Test>
        Public Sub Duplicar_NoEscriuAlPeriodeTancatDeLExerciciDeLaData()
            e.con.ExecutaInsert("Insert Into major (Operacio, Apunt, Dates, Moneda, Canvi, Compte, Clau, Debit, EstatOperacio, NomExercici, Concepte, IdEmpresa) Values (7, 1, '10/02/2025', '1', 1, '6290001', 'L', 40, 'Diari', '9005', 'Reparacio', 9005)")
            ' A second exercise, 2026, whose first period, January to March, is listed in
            ' periodes.
            e.con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9005, '2026-01-01', '2026-12-31', 'Obert', 'Complert', '9006')")
            e.con.ExecutaInsert("Insert Into periodes (IdEmpresa, NomExercici, DataInici, DataFinal) Values (9005, '9006', '2026-01-01', '2026-03-31')")
            Dim d As New DuplicarOpers(e.con, "7", "Prova", 600, 400)
            d.Show()
            ' 20 February 2026 falls inside that listed period.
            d.dtpData.Value = #2/20/2026#
            d.btnDuplicar.PerformClick()
            ' The duplicate is refused with a warning about the closed period.
            Assert.IsTrue(e.Missatges.Exists(Function(m) m.Contains("tancat")), String.Join("|", e.Missatges))
            ' Nothing may be written into exercise 9006.
            Assert.AreEqual(0L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005 And NomExercici='9006'")))
        End Sub

        <Test>
        Public Sub Cobrament_GeneraLOperacioIEsborraElVenciment()
            e.con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, ComptePlaCompte, PerDefecte, Despeses, IGI) Values (1, 'Banc prova', 9005, '5720001', 1, 0, 0)")
            e.con.ExecutaInsert("Insert Into venciment (compte, Data, Operacio, Apunt, Concepte, Debit, Credit, Clau, DescCompte, Divisa, Import, IdEmpresa, NomExercici) Values " &
                                "(4300001, '30/06/2025', 3, '1', 'Factura 3', 121, Null, 'V', 'Client prova', 1, 121, 9005, '9005')")
            Dim f As New frmPagCobr(e.con)
            ' Opens the screen in collection mode.
            f.inicialitza(frmPagCobr.eTipus.cobrament)
            f.Show()
            Application.DoEvents()
            ' The one pending due date is listed.
            Assert.AreEqual(1, f.gVenciments.Rows.Count)
            ' The default bank's account is read with no warning.
            Assert.AreEqual("5720001", f.txtCompteBanc.Text)
            Assert.IsEmpty(e.Missatges)
            ' Selects every listed due date. The total shown is its amount, 121 written with a
            ' decimal comma.
            f.bTots.PerformClick()
            Assert.AreEqual("121,00", f.tImportTotal.Text)
            ' Collecting debits the bank account and credits the customer account for 121, then
            ' deletes the collected due date.
            f.bPagCobr.PerformClick()
            Assert.AreEqual(121.0, CDbl(e.Valor("Select Debit From major Where IdEmpresa=9005 And Compte='5720001'")))
            Assert.AreEqual(121.0, CDbl(e.Valor("Select Credit From major Where IdEmpresa=9005 And Compte='4300001'")))
            Assert.AreEqual(0L, CLng(e.Valor("Select count(*) From venciment Where IdEmpresa=9005")))
            e.con.ExecutaInsert("Delete From bancs Where IdEmpresa=9005")
        End Sub

        <Test>
        Public Sub Cobrament_JuntUnVencimentJaCobratNoEsTornaACobrar()
            e.con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, ComptePlaCompte, PerDefecte, Despeses, IGI) Values (1, 'Banc prova', 9005, '5720001', 1, 0, 0)")
            e.con.ExecutaInsert("Insert Into venciment (compte, Data, Operacio, Apunt, Concepte, Debit, Credit, Clau, DescCompte, Divisa, Import, IdEmpresa, NomExercici) Values " &
                                "(4300001, '30/06/2025', 3, '1', 'Factura 3', 121, Null, 'V', 'Client prova', 1, 121, 9005, '9005')")
            ' Two collection screens show the same due date; both collect it as one operation.
            Dim pantalles As New List(Of frmPagCobr)
            ' Both screens load before either one collects, so each lists the same due date.
            For Each f As frmPagCobr In {New frmPagCobr(e.con), New frmPagCobr(e.con)}
                f.inicialitza(frmPagCobr.eTipus.cobrament)
                f.Show()
                Application.DoEvents()
                ' Joining several due dates into one operation is on by default.
                Assert.IsTrue(f.chAjuntar.Checked)
                f.bTots.PerformClick()
                pantalles.Add(f)
            Next
            ' The first screen collects. The second finds the due date already gone.
            pantalles(0).bPagCobr.PerformClick()
            pantalles(1).bPagCobr.PerformClick()
            ' The second attempt adds no lines and reports an error that mentions "error al
            ' cobrar".
            Assert.AreEqual(2L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005")))
            Assert.IsTrue(e.Missatges.Exists(Function(m) m.Contains("error al cobrar")), String.Join("|", e.Missatges))
        End Sub

        <Test>
        Public Sub PagCobr_SeleccionaEnMostrarIFiltraEnDeixarLaData()
            e.con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, ComptePlaCompte, PerDefecte, Despeses, IGI) Values (1, 'Banc prova', 9005, '5720001', 1, 0, 0)")
            Dim f As New frmPagCobr(e.con)
            ' Due dates inserted after this call but before Show must still be listed, so the list
            ' is loaded when the screen shows.
            f.inicialitza(frmPagCobr.eTipus.cobrament)
            ' A due date that arrives before the screen shows is on it.
            e.con.ExecutaInsert("Insert Into venciment (compte, Data, Operacio, Apunt, Concepte, Debit, Credit, Clau, DescCompte, Divisa, Import, IdEmpresa, NomExercici) Values " &
                                "(4300001, '30/06/2025', 3, '1', 'Factura 3', 121, Null, 'V', 'Client prova', 1, 121, 9005, '9005'), " &
                                "(4300001, '30/09/2025', 4, '1', 'Factura 4', 50, Null, 'V', 'Client prova', 1, 50, 9005, '9005')")
            f.Show()
            Application.DoEvents()
            ' Both due dates are listed before any filter is applied.
            Assert.AreEqual(2, f.gVenciments.Rows.Count)
            ' Leaving the start date filters the list.
            f.dtInici.Focus()
            ' A start date of 1 August leaves out the 30 June due date.
            f.dtInici.Value = #8/1/2025#
            f.dtInici.Checked = True
            ' Moving the focus away is what applies the filter. DoEvents lets the focus change
            ' run.
            f.TxtCompte.Focus()
            Application.DoEvents()
            Assert.AreEqual(1, f.gVenciments.Rows.Count)
            ' The remaining row is the 30 September due date, operation 4.
            Assert.AreEqual("4", f.gVenciments.Rows(0).Cells("Operacio").Value.ToString)
        End Sub

        <Test>
        Public Sub Predefinida_BorrarAvisaDelVencimentLligat()
            Predefinida()
            e.con.ExecutaInsert("Update opepredefi Set Venciment='X' Where IdEmpresa=9005 And Apunt=1")
            Dim f As New OperacionsPredef()
            f.passarCon(e.con)
            f.Show()
            Application.DoEvents()
            ' Goes to the last predefined operation, the only one there is.
            f.TBTUltim.PerformClick()
            ' The operation's number still has the focus as it is deleted.
            f.TxtOp.Focus()
            f.TBTBorrar.PerformClick()
            Assert.IsTrue(e.Missatges.Exists(Function(m) m.Contains("venciment lligat")), String.Join("|", e.Missatges))
            ' Both lines are deleted even though a warning was shown.
            Assert.AreEqual(0L, CLng(e.Valor("Select count(*) From opepredefi Where IdEmpresa=9005")))
            ' With no error, and the screen closes cleanly.
            Assert.AreEqual(1, e.Missatges.Count, String.Join("|", e.Missatges))
            f.Close()
            ' A form opened with Show is disposed when it is closed.
            Assert.IsTrue(f.IsDisposed)
        End Sub

        <Test>
        Public Sub Predefinida_LiniaBorradaIDataNovaEsDesa()
            Predefinida()
            Dim f As New OperacionsPredef()
            f.passarCon(e.con)
            f.Show()
            Application.DoEvents()
            f.TBTUltim.PerformClick()
            ' Removes the second line in the grid only. The database still has it until the save.
            f.DGVEditable.Rows(1).Delete()
            f.DtFecha.Value = #2/1/2025#
            ' Runs the form's private date handler, as leaving the date field would.
            e.Invoca(f, "DtFecha_Validated", f.DtFecha, EventArgs.Empty)
            f.TBTGuardar.PerformClick()
            ' group_concat joins the Dates of every remaining row. The result 01/02/2025 means
            ' exactly one row is left, and it has the new date.
            Assert.AreEqual("01/02/2025", e.Valor("Select group_concat(Dates) From opepredefi Where IdEmpresa=9005"))
        End Sub

        <Test>
        Public Sub PagCobr_ExtracteObreLesLiniesAlVisor()
            e.con.ExecutaInsert("Insert Into major (Operacio, Apunt, Dates, Moneda, Canvi, Compte, Clau, Debit, Credit, EstatOperacio, Usuari, NomExercici, Concepte, DescCompte, IdEmpresa) Values " &
                                "(5, 1, '10/02/2025', '1', 1, '4300001', 'L', 121, Null, 'Diari', 'P', '9005', 'Factura 5', 'Client prova', 9005)")
            e.con.ExecutaInsert("Insert Into venciment (compte, Data, Operacio, Apunt, Concepte, Debit, Credit, Clau, DescCompte, Divisa, Import, IdEmpresa, NomExercici) Values " &
                                "(4300001, '30/06/2025', 5, '1', 'Factura 5', 121, Null, 'V', 'Client prova', 1, 121, 9005, '9005')")
            e.con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, ComptePlaCompte, PerDefecte, Despeses, IGI) Values (1, 'Banc prova', 9005, '5720001', 1, 0, 0)")
            ' The extract dialog opens modally, so it is answered from the timer by pressing its
            ' button that lists the entries.
            e.Accio = Sub(d As Form)
                          If TypeOf d Is DiariMajor.Extractes Then CType(d, DiariMajor.Extractes).BTGraellaApunts.PerformClick()
                      End Sub
            Dim f As New frmPagCobr(e.con)
            f.inicialitza(frmPagCobr.eTipus.cobrament)
            f.Show()
            Application.DoEvents()
            f.BTExtracte.PerformClick()
            ' Single also checks that exactly one viewer is open.
            Dim v As VisorExtractes = Application.OpenForms.OfType(Of VisorExtractes)().Single()
            Assert.AreEqual(1, v.DsVisor.LlibreMajor.Select("Operacio=5").Length)
            ' Its own search keeps to the company, and closing it leaves the caller's connection open.
            e.con.ExecutaInsert("Insert Into major (Operacio, Apunt, Dates, Compte, Debit, EstatOperacio, NomExercici, IdEmpresa) Values (5, 1, '10/02/2025', '4300001', 9, 'Diari', '9905', 9905)")
            v.TxtCompte.Text = "4300001"
            v.btBuscar.PerformClick()
            ' Deleted right after the search, because Esborra only clears company 9005.
            e.con.ExecutaInsert("Delete From major Where IdEmpresa=9905")
            ' Only company 9005's line is found.
            Assert.AreEqual(1, v.DsVisor.LlibreMajor.Rows.Count)
            v.Close()
            ' The viewer works on the caller's connection, which must still be open after the
            ' viewer closes.
            Assert.AreEqual(ConnectionState.Open, e.con.myCon.State)
        End Sub

        <Test>
        Public Sub Pendents_EsVisualitzenAlLlistat()
            ' A draft operation, the kind the pending list shows.
            e.con.ExecutaInsert("Insert Into major (Operacio, Apunt, Dates, Moneda, Canvi, Compte, Clau, Debit, Credit, EstatOperacio, Usuari, NomExercici, Concepte, DescCompte, IdEmpresa) Values " &
                                "(4, 1, '10/02/2025', '1', 1, '6290001', 'L', 40, Null, 'Esborrany', 'P', '9005', 'Reparacio', 'Despeses', 9005)")
            Dim f As New EntradaDades()
            f.passarCon(e.con)
            f.Show()
            Application.DoEvents()
            f.BtPendents.PerformClick()
            f.BtVisualitzar.PerformClick()
            Dim v As ImpVisorOpPendents = Application.OpenForms.OfType(Of ImpVisorOpPendents)().Single()
            ' The viewer's text box names the report file the pending list uses.
            StringAssert.Contains("ImpOpMajorPendents.rpt", v.CRVisor.Controls.OfType(Of TextBox)().Single().Text)
            ' The form's data set holds the one pending line.
            Assert.AreEqual(1, f.DsInca.Llibre.Rows.Count)
        End Sub
    End Class

End Namespace
