Imports NUnit.Framework
Imports ClassesBd
Imports Fitxers

Namespace ProvesFitxers

    ''' <summary>The chart of accounts of company 9009, through the form the menu opens (passarCon).</summary>
    <TestFixture>
    Public Class PlaComptesTests
        ''' <summary>
        ''' Connection returned by Prova.Prepara, with company 9009 and its open year '9009' already
        ''' set up; TearDown deletes the company's rows through it and then closes it.
        ''' </summary>
        Private con As UtilitatsBD
        ''' <summary>
        ''' The form under test; it stays Nothing until Obre runs, and TearDown disposes it only
        ''' when it was created.
        ''' </summary>
        Private f As PlaComptes
        ''' <summary>
        ''' A new Dialegs is made for each test, so queued answers and recorded messages never carry
        ''' over from one test to the next.
        ''' </summary>
        Private dialegs As Dialegs

        <SetUp>
        Public Sub Preparar()
            ' Accounts 43 and 57 are top-level (superior 0) and 4300 hangs under 43, so every test
            ' starts from this small tree.
            con = Prova.Prepara()
            Prova.Compte(con, 43, 0)
            Prova.Compte(con, 4300, 43)
            Prova.Compte(con, 57, 0)
            dialegs = New Dialegs()
        End Sub

        <TearDown>
        Public Sub Netejar()
            ' The Dialegs timer is stopped first, then the form is disposed, and only then are the
            ' rows deleted and the connection closed.
            dialegs.Dispose()
            If f IsNot Nothing Then f.Dispose()
            Prova.Esborra(con)
            con.TancaCon()
        End Sub

        Private Sub Obre()
            f = New PlaComptes()
            ' passarCon hands the form its connection; Espera then pumps the pending messages so
            ' the tree is built before any assertion reads it.
            f.passarCon(con)
            Espera()
        End Sub

        ''' <summary>Types the number as the user does and leaves the box (LostFocus loads or sets defaults).</summary>
        Private Sub EscriuCompte(ByVal num As String)
            ' Setting Text does not raise LostFocus, so the handler is invoked by reflection with
            ' the form as sender, which is what loads an existing account or fills in defaults.
            f.TxtNumCompte.Text = num
            Invoca(f, "TxtNumCompte_LostFocus", f, EventArgs.Empty)
        End Sub

        Private Function Arbre() As AdvancedDataGridView.TreeGridView
            Return f.TrComptes
        End Function

        <Test>
        Public Sub NouCompte_EsGuardaSotaElSeuSuperiorIApareixALArbre()
            Obre()
            ' The 4300 node is found only because its CompteSuperior 43 places it under an
            ' existing node.
            Assert.IsNotNull(Arbre().Nodes.BuscarTag(4300, Nothing), "the tree is built from CompteSuperior")
            EscriuCompte("43000001")
            f.TxtDesignacio.Text = "Client d'Andorra"
            ' guardar is called directly rather than through a button, so the test goes straight
            ' to the save step.
            Invoca(f, "guardar")

            ' The filter names year '9009', the one Prepara opened, so the save must land in the
            ' current year.
            Assert.AreEqual("Client d'Andorra", Escalar(con, "Select Designacio From placompte Where IdEmpresa=9009 And NomExercici='9009' And Compte=43000001"))
            Assert.AreEqual(4300L, CLng(Escalar(con, "Select CompteSuperior From placompte Where IdEmpresa=9009 And Compte=43000001")))
            ' The account was never written by Prova.Compte, so the 20 must come from the defaults
            ' the form applied on LostFocus.
            Assert.AreEqual(20L, CLng(Escalar(con, "Select FormaPagament From placompte Where IdEmpresa=9009 And Compte=43000001")))
            Dim node = Arbre().Nodes.BuscarTag(43000001, Nothing)
            Assert.IsNotNull(node)
            ' The new node is looked up by its Tag (the account number), and its parent's Tag must
            ' be 4300, the superior stored in the row.
            Assert.AreEqual(4300L, CLng(node.Parent.Tag))
        End Sub

        <Test>
        Public Sub NouCompte_EsCopiaAlsExercicisPosteriors()
            ' A second open year '9009B' covering 2027 comes after year '9009', so a new account
            ' saved in '9009' is expected to appear there too.
            con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9009, '2027-01-01', '2027-12-31', 'Obert', 'Complert', '9009B')")
            Obre()
            EscriuCompte("57000001")
            f.TxtDesignacio.Text = "Caixa"
            Invoca(f, "guardar")
            ' A count of exactly 1 shows the account was copied once into the later year, not
            ' skipped and not duplicated.
            Assert.AreEqual(1L, CLng(Escalar(con, "Select Count(*) From placompte Where IdEmpresa=9009 And NomExercici='9009B' And Compte=57000001")))
        End Sub

        <Test>
        Public Sub EsborrarCompteUsatAlMajor_EsRefusa()
            Prova.Compte(con, 43000001, 4300)
            ' One entry in major for 43000001 in year '9009' is enough to mark the account as
            ' used.
            con.ExecutaInsert("Insert Into major (Operacio, Apunt, Dates, Compte, Debit, Credit, EstatOperacio, NomExercici, IdEmpresa) Values (1, 1, '01/02/2026', '43000001', 10, 0, 'Diari', '9009', 9009)")
            Obre()
            EscriuCompte("43000001")
            Invoca(f, "BorrarDades", "43000001")
            ' The refusal text must contain both "Supressió prohibida" and "-Major", the table
            ' where the account is used.
            Assert.IsTrue(dialegs.Missatges.Any(Function(m) m.Contains("Supressió prohibida") AndAlso m.Contains("-Major")))
            ' The placompte row is still there, so the refusal deleted nothing.
            Assert.AreEqual(1L, CLng(Escalar(con, "Select Count(*) From placompte Where IdEmpresa=9009 And Compte=43000001")))
        End Sub

        ''' <summary>An account with unused subaccounts is deleted with its whole family (the reader of
        ''' the subaccounts is closed, not the other one).</summary>
        <Test>
        Public Sub EsborrarCompteAmbSubcomptesNoUsats_EsborraLaFamilia()
            ' 43000001 under 4300 gives 4300 one unused subaccount, which turns the delete into a
            ' family delete.
            Prova.Compte(con, 43000001, 4300)
            Obre()
            EscriuCompte("4300")
            ' With no queued answers, Dialegs answers every confirmation OK, so both the account
            ' and its family are confirmed.
            Invoca(f, "BorrarDades", "4300")
            ' Like '4300%' matches both 4300 and 43000001, so 0 means the whole family is gone,
            ' while the parent 43 is checked just below.
            Assert.AreEqual(0L, CLng(Escalar(con, "Select Count(*) From placompte Where IdEmpresa=9009 And Compte Like '4300%'")))
            Assert.AreEqual(1L, CLng(Escalar(con, "Select Count(*) From placompte Where IdEmpresa=9009 And Compte=43")))
            Assert.IsNull(Arbre().Nodes.BuscarTag(4300, Nothing), "the node below the top level leaves the tree")
        End Sub

        ''' <summary>OK to deleting an account with unused subaccounts, Cancel to deleting its whole family: nothing is
        ''' deleted and its node stays in the tree.</summary>
        <Test>
        Public Sub EsborrarCompteAmbSubcomptesCancellantLaFamilia_QuedaALArbre()
            Prova.Compte(con, 43000001, 4300)
            Obre()
            EscriuCompte("4300")
            ' The first message box (delete the account) gets OK and the second (delete the
            ' family) gets Cancel; any later box falls back to Resposta.
            dialegs.Respostes.Enqueue(DialogResult.OK)
            dialegs.Respostes.Enqueue(DialogResult.Cancel)
            Invoca(f, "BorrarDades", "4300")
            ' 2 counts 4300 and 43000001 together, so cancelling the family step also keeps the
            ' account itself.
            Assert.AreEqual(2L, CLng(Escalar(con, "Select Count(*) From placompte Where IdEmpresa=9009 And Compte Like '4300%'")))
            Assert.IsNotNull(Arbre().Nodes.BuscarTag(4300, Nothing))
        End Sub

        <Test>
        Public Sub EditarCompte_LArbreMostraLaNovaDesignacio()
            Prova.Compte(con, 43000001, 4300)
            Obre()
            EscriuCompte("43000001")
            f.TxtDesignacio.Text = "Client nou"
            Invoca(f, "guardar")
            Assert.AreEqual("Client nou", Escalar(con, "Select Designacio From placompte Where IdEmpresa=9009 And Compte=43000001"))
            Dim node = Arbre().Nodes.BuscarTag(43000001, Nothing)
            ' Cells(1) is the column that shows the designation, so the replaced node must carry
            ' the new text.
            Assert.AreEqual("Client nou", node.Cells(1).Value)
            ' The node keeps 4300 as its parent after the edit, rather than moving elsewhere in
            ' the tree.
            Assert.AreEqual(4300L, CLng(node.Parent.Tag))
        End Sub

        ''' <summary>The NRT box, whose designer gives a colour with alpha 0, draws the loaded NRT visibly (opaque,
        ''' as the native box does).</summary>
        <Test>
        Public Sub CompteCarregat_LaCaixaNRTMostraElText()
            Prova.Compte(con, 43000001, 4300)
            ' The NRT is written straight into the row, so the form can only show it by loading
            ' the account on LostFocus.
            con.ExecutaInsert("Update placompte Set NRT='B12345678' Where IdEmpresa=9009 And Compte=43000001")
            Obre()
            EscriuCompte("43000001")
            Dim caixa As G2NETControls.G2TextBox = f.TxtNRT
            ' With nothing selected, no selection highlight is drawn into the bitmap, so the dark
            ' pixels come from the text alone.
            caixa.SelectionLength = 0
            Using imatge As New Bitmap(caixa.Width, caixa.Height)
                caixa.DrawToBitmap(imatge, New Rectangle(Point.Empty, caixa.Size))
                Dim foscos As Integer = 0
                For x = 0 To imatge.Width - 1
                    For y = 0 To imatge.Height - 1
                        ' A pixel counts as dark below brightness 0.3; a box drawn with a fully
                        ' transparent colour would leave the count near 0.
                        If imatge.GetPixel(x, y).GetBrightness() < 0.3 Then foscos += 1
                    Next
                Next
                Assert.AreEqual("B12345678", caixa.Text)
                Assert.Greater(foscos, 20, "the text is drawn")
            End Using
        End Sub

        ''' <summary>A number longer than 8 digits keeps its first 8.</summary>
        <Test>
        Public Sub CompteMassaLlarg_GuardaElsPrimers8Digits()
            Obre()
            ' Nine digits "430000019" keep their first eight, "43000001", which is why the row is
            ' read back under 43000001.
            EscriuCompte("430000019")
            f.TxtDesignacio.Text = "Massa llarg"
            Invoca(f, "guardar")
            Assert.AreEqual("Massa llarg", Escalar(con, "Select Designacio From placompte Where IdEmpresa=9009 And Compte=43000001"))
        End Sub

        ''' <summary>An existing account typed with a 9th digit is loaded and edited: its other fields stay, no second row;
        ''' its node, under a branch the tree keeps collapsed, is replaced without an error.</summary>
        <Test>
        Public Sub CompteExistentMassaLlarg_SEditaAmbLesSevesDades()
            ' The chain 57, 572, 5720, 572000, 57200001 puts the edited node four levels down,
            ' under a branch the tree keeps collapsed.
            Prova.Compte(con, 572, 57)
            Prova.Compte(con, 5720, 572)
            Prova.Compte(con, 572000, 5720)
            Prova.Compte(con, 57200001, 572000)
            ' NRT and Telefon are filled so the test can show that saving keeps the fields the
            ' form did not touch.
            con.ExecutaInsert("Update placompte Set NRT='B12345678', Telefon='973000000' Where IdEmpresa=9009 And Compte=57200001")
            Obre()
            ' "572000019" keeps its first eight digits, 57200001, the existing account, so the
            ' account is loaded instead of created.
            EscriuCompte("572000019")
            f.TxtDesignacio.Text = "Altre nom"
            Invoca(f, "guardar")
            ' Concat_WS joins each row's fields with '|' and Group_Concat joins the rows with
            ' commas, so a second row would add ",..." to the string; the exact value proves a
            ' single row with the new name and both old fields.
            Assert.AreEqual("Altre nom|B12345678|973000000", Escalar(con, "Select Group_Concat(Concat_WS('|', Designacio, NRT, Telefon)) From placompte Where IdEmpresa=9009 And Compte=57200001"))
        End Sub
    End Class

End Namespace
