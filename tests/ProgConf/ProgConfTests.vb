Imports NUnit.Framework
Imports ClassesBd
Imports GlobalVars
Imports ProgConf

Namespace Verificacio

    ''' <summary>The program configuration of a company and its tools.</summary>
    <TestFixture>
    Public Class ProgConfTests
        Private con As UtilitatsBD
        ''' <summary>
        ''' Created in each Preparar and disposed first in Netejar; its Missatges must stay empty in
        ''' the currency test.
        ''' </summary>
        Private r As Respostes

        <SetUp>
        Public Sub Preparar()
            con = New UtilitatsBD()
            ' Leftover rows of company 9016 are removed before inserting.
            Esborra()
            GV.GVIdEmpresa = 9016
            ' The exercise name is the company code, and every insert below uses it as
            ' NomExercici.
            GV.GVNomExercici = "9016"
            con.ExecutaInsert("Insert Into configuracio (Multimoneda, IdEmpresa) Values (0, 9016)")
            ' Three accounts: 62600001 for the bank charges field, 57200001 as the account to
            ' replace and 57200002 as the replacement.
            con.ExecutaInsert("Insert Into placompte (Compte, Designacio, IdEmpresa, NomExercici) Values (62600001, 'Despeses bancàries', 9016, '9016'), (57200001, 'Caixa', 9016, '9016'), (57200002, 'Caixa 2', 9016, '9016')")
            r = New Respostes()
        End Sub

        <TearDown>
        Public Sub Netejar()
            r.Dispose()
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                ' Only forms of the ProgConfig assembly are disposed, and ToList copies the
                ' collection that Dispose shrinks.
                If f.GetType().Assembly Is GetType(ProgConfig).Assembly Then f.Dispose()
            Next
            con.TancaCon()
            Esborra()
            con.TancaCon()
        End Sub

        Private Sub Esborra()
            For Each taula As String In {"configuracio", "placompte", "major", "venciment", "fitxersoperacions", "concepte", "moneda"}
                con.ExecutaInsert("Delete From " & taula & " Where IdEmpresa=9016")
            Next
        End Sub

        ''' <summary>
        ''' Each call makes a new form, so the second form in the save test reads the configuration
        ''' back from the database.
        ''' </summary>
        Private Function Obre() As ProgConfig
            Dim f As New ProgConfig()
            f.passarCon(con)
            f.Show()
            Application.DoEvents()
            Return f
        End Function

        Private Sub Apunt(ByVal operacio As Integer, ByVal compte As String)
            ' A journal line debiting 10 to compte with description Caixa; the substitution and
            ' gap tests build on it.
            con.ExecutaInsert("Insert Into major (Operacio, Apunt, Dates, Compte, DescCompte, Debit, EstatOperacio, NomExercici, IdEmpresa) Values (" & operacio & ", 1, '10/03/2026', '" & compte & "', 'Caixa', 10, 'Diari', '9016', 9016)")
        End Sub

        <Test>
        Public Sub ProgConfig_SavesTheFieldsAndLoadsThemBack()
            Dim f = Obre()
            f.TxtCompteDespesesBanc.Text = "62600001"
            f.TxtPeu.Text = "Peu 9016"
            f.CBDivisa.Checked = True
            f.txtRutaBal.Text = "/tmp/Balancos9016"
            Assert.IsTrue(f.guardarConfiguracio())
            Assert.AreEqual(62600001, CLng(Escalar(con, "Select CompteDespesesBanc From configuracio Where IdEmpresa=9016")))
            Assert.AreEqual("Peu 9016", Escalar(con, "Select PeuLlistats From configuracio Where IdEmpresa=9016"))

            Dim g = Obre()
            ' The second form shows what the first stored, and fills the description from the
            ' account plan.
            Assert.AreEqual("62600001", g.TxtCompteDespesesBanc.Text.Trim)
            Assert.AreEqual("Despeses bancàries", g.TXTDescCompteDespesesBanc.Text.Trim)
            Assert.IsTrue(g.CBDivisa.Checked)
            Assert.AreEqual("/tmp/Balancos9016", g.txtRutaBal.Text)
        End Sub

        <Test>
        Public Sub CompteIVendesSearch_WithAMinusSignOnly_OpensTheHelp()
            Dim f = Obre()
            f.TabControl1.SelectedTab = f.TabPage2
            f.TXTComptesIVendes.Text = "-"
            Dim ajuda As Form = Nothing
            ' Accio keeps the modal help form it receives and cancels it, so PerformClick returns.
            Using d As New ProvesDiariMajor.Dialegs With {.Accio = Sub(a)
                                                                        ajuda = a
                                                                        a.DialogResult = DialogResult.Cancel
                                                                    End Sub}
                f.BTCompteIVendes.PerformClick()
            End Using
            Assert.IsInstanceOf(Of AjudesPetites.AjudaCompte)(ajuda)
        End Sub

        <Test>
        Public Sub SubsCompte_ReplacesAnAccountOnlyByOneOfThePlan()
            Apunt(1, "57200001") : Apunt(2, "57200001")
            Dim s As New SubsCompte(con, 0)
            ' -1 when the new account is not in the plan: 57299999 was never inserted.
            Assert.AreEqual(-1, s.substituir("57200001", "57299999"))
            ' 2 is the number of journal lines moved, one per Apunt above.
            Assert.AreEqual(2, s.substituir("57200001", "57200002"))
            ' Distinct gives one row, so both lines now carry the new account and its plan
            ' description Caixa 2 instead of Caixa.
            Assert.AreEqual("57200002 Caixa 2", Escalar(con, "Select Distinct concat(Compte, ' ', DescCompte) From major Where IdEmpresa=9016"))
        End Sub

        <Test>
        Public Sub NumsLliuresMajor_ListsTheNumbersMissingBetweenOperations()
            Apunt(1, "57200001") : Apunt(2, "57200001") : Apunt(5, "57200001")
            ' Operations 1, 2 and 5 leave 3 and 4 free; the numbers come back as Long.
            CollectionAssert.AreEqual({3L, 4L}, New NumsLliuresMajor(con).numerosLliures())
        End Sub

        ''' <summary>ProgConfig's GuardarDadesTaula overload that takes the dataset and the table name.</summary>
        Private Function GuardarDadesTaula(ByVal ds As DataSetGeneral.DatasetGral, ByVal taula As String) As Boolean
            ' The overload is chosen by exact parameter types, both passed ByRef, hence
            ' MakeByRefType.
            Dim guarda = GetType(ProgConfig).GetMethod("GuardarDadesTaula", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing,
                                                        {GetType(DataSetGeneral.DatasetGral).MakeByRefType, GetType(String).MakeByRefType}, Nothing)
            Dim f As New ProgConfig()
            f.passarCon(con)
            ' Invoke passes the arguments in an object array; a ByRef value written by the method
            ' lands back in that array, not in ds or taula.
            Return CBool(guarda.Invoke(f, New Object() {ds, taula}))
        End Function

        <Test>
        Public Sub GuardarDadesTaula_LoadsOnlyTheLastYearOfTheFileComparingYearsAsNumbers()
            Dim ds As New DataSetGeneral.DatasetGral()
            ' The last field is the exercise name as text.
            ds.FitxersOperacions.Rows.Add(1, 1, "a.pdf", "/x", 1, "9")
            ds.FitxersOperacions.Rows.Add(2, 2, "b.pdf", "/x", 1, "10")
            ds.FitxersOperacions.Rows.Add(3, 3, "c.pdf", "/x", 1, "10")
            ' Compared as numbers, 10 is the last year, while as text 9 would sort after 10; only
            ' b.pdf and c.pdf, of year 10, are stored, under the current exercise 9016.
            Assert.IsTrue(GuardarDadesTaula(ds, "fitxersoperacions"))
            Assert.AreEqual("9016 b.pdf,9016 c.pdf", Escalar(con, "Select group_concat(concat(NomExercici, ' ', NomFitxer) order by NomFitxer) From fitxersoperacions Where IdEmpresa=9016"))
        End Sub

        <Test>
        Public Sub GuardarDadesTaula_ConceptesReplacesTheConceptsOfTheYear()
            con.ExecutaInsert("Insert Into concepte (Clau, Concepte, IdEmpresa, NomExercici) Values ('VELL', 'Concepte vell', 9016, '9016')")
            Dim ds As New DataSetGeneral.DatasetGral()
            ds.Conceptes.Rows.Add("NOU", "Concepte nou", 0, "57200001", "", 0, 1, 0, 0, "", 1, 1, "1", 0)
            Assert.IsTrue(GuardarDadesTaula(ds, "conceptes"))
            ' Only NOU remains, so the year's old concept VELL is gone.
            Assert.AreEqual("NOU Concepte nou", Escalar(con, "Select group_concat(concat(Clau, ' ', Concepte)) From concepte Where IdEmpresa=9016 And NomExercici='9016'"))
        End Sub

        <Test>
        Public Sub CrearCompteMonedes_CreatesAnAccountPerCurrencyOfTheCompanyKeepingApostrophes()
            ' Currency ids 1 and 12; the doubled apostrophe stores Lliura d'Anglaterra.
            con.ExecutaInsert("Insert Into moneda (id, Simbol, NomMoneda, IdEmpresa, NomExercici) Values (1, 'EUR', 'Euro', 9016, '9016'), (12, 'GBP', 'Lliura d''Anglaterra', 9016, '9016')")
            Dim f As New ProgConfig()
            f.passarCon(con)
            ' Each account is the parent 768 followed by the currency id in two digits: 1 gives
            ' 76801 and 12 gives 76812, named by the description and the currency name.
            Invoca(f, "CrearCompteMonedes", "768", "Diferències d'arrodoniment")
            CollectionAssert.IsEmpty(r.Missatges)
            Assert.AreEqual("76801 Diferències d'arrodoniment Euro,76812 Diferències d'arrodoniment Lliura d'Anglaterra", Escalar(con, "Select group_concat(concat(Compte, ' ', Designacio) order by Compte) From placompte Where IdEmpresa=9016 And NomExercici='9016' And CompteSuperior=768"))
        End Sub
    End Class

End Namespace
