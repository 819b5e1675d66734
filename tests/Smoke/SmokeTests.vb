Imports NUnit.Framework
Imports ClassesBd
Imports HermesComptable
Imports Tests.Principal

Namespace Smoke

    ''' <summary>
    ''' The windows of the menu opened as the user opens them (MenuPral.obrirOpcions), on company 9098:
    ''' the grids show the company's rows and a window that closes itself on opening brings no error.
    ''' </summary>
    <TestFixture>
    Public Class SmokeTests
        Private con As UtilitatsBD
        Private d As Dialegs

        Private Sub Esborra()
            ' The user-company and menu link rows go before the user and company rows, then the
            ' company's year data; the same list runs again in Netejar.
            For Each sql As String In {"Delete From menuempresausuari Where IdUsrEmp=9098", "Delete From empresausuari Where Codi_Empresa=9098",
                                       "Delete From usuaris Where Codi_Usuari=9098", "Delete From empreses Where Codi_Empresa=9098",
                                       "Delete From exercicis Where IdEmpresa=9098", "Delete From configuracio Where IdEmpresa=9098",
                                       "Delete From moneda Where IdEmpresa=9098", "Delete From concepte Where IdEmpresa=9098",
                                       "Delete From diari Where IdEmpresa=9098"}
                ' ExecutaInsert is used for the deletes as well.
                con.ExecutaInsert(sql)
            Next
        End Sub

        <SetUp>
        Public Sub Preparar()
            con = New UtilitatsBD()
            ' Clears leftovers of an interrupted run before the fixed 9098 ids are inserted.
            Esborra()
            con.ExecutaInsert("Insert Into empreses (Codi_Empresa, Nom_Empresa) Values (9098, 'Empresa prova 9098')")
            con.ExecutaInsert("Insert Into usuaris Values (9098, 'Prova 9098', 'clau9098', '2-Administrador', 'P98', 'Catala')")
            ' Links user 9098 to company 9098 so the login below can open it.
            con.ExecutaInsert("Insert Into empresausuari Values (9098, 9098, 9098)")
            ' Grants every option in opcionsmenu, so each item Obre clicks exists in the submenu.
            con.ExecutaInsert("Insert Into menuempresausuari (IdUsrEmp, IdOpc) Select 9098, IdOpc From opcionsmenu")
            ' Its NomExercici '9098' is the only row the year grid is expected to list.
            con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9098, '2026-01-01', '2026-12-31', 'Obert', 'Complert', '9098')")
            con.ExecutaInsert("Insert Into configuracio (Multimoneda, EstatOperacio, CentreCost, IniExercici, FiExercici, IdEmpresa) Values (1, 'Diari', 0, '2026-01-01', '2026-12-31', 9098)")
            ' Two currencies, ids 1 and 2, which the currency grid must show in that order.
            con.ExecutaInsert("Insert Into moneda Values (1, 'EUR', 'Euro', 1, '2026-01-01', 'Masculi', 9098, '9098'), (2, 'USD', 'Dolar', 1.1, '2026-01-01', 'Masculi', 9098, '9098')")
            d = New Dialegs()
            ' Logs in with the inserted user and password before any menu is created.
            MenuPral.ValidarUsuari = Entra(con, "9098", "clau9098")
        End Sub

        <TearDown>
        Public Sub Netejar()
            d.Dispose()
            ' ToList copies the open forms first, because disposing one changes
            ' Application.OpenForms during the loop.
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                f.Dispose()
            Next
            con.TancaCon()
            Esborra()
            con.TancaCon()
        End Sub

        Private Function Obre(ByVal m As MenuPral, ByVal opcio As Integer, ByVal nom As String) As Form
            ' Integer division gives the top menu button, e.g. 104 \ 100 = 1, found by the name
            ' "1"; its Procedimiento runs before the submenu is searched for the item named "104".
            Invoca(m, "Procedimiento", m.Controls.Find(CStr(opcio \ 100), False)(0), EventArgs.Empty)
            Invoca(m, "obrirOpcions", Submenu(m).First(Function(l) l.Name = CStr(opcio)), EventArgs.Empty)
            ' Ten DoEvents passes let the window's Load and Shown run, along with any self-close,
            ' before the form is looked up.
            For i = 1 To 10
                Application.DoEvents()
            Next
            ' Lookup by form name gives Nothing when the window has already closed, which the
            ' balance check relies on.
            Return Application.OpenForms(nom)
        End Function

        Private Function Files(ByVal g As DataGridView) As List(Of String)
            ' Skips the grid's new-row placeholder and reads the formatted text of the first
            ' column.
            Return g.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).FormattedValue)).ToList()
        End Function

        <Test>
        Public Sub Menu_OpensTheWindowsWithTheCompanysRows()
            Dim m As MenuPral = CreaMenu(con)
            m.Show()

            ' The cast fails if the form found by that name is not a MantenimentDivi.
            Dim divises = CType(Obre(m, 104, "MantenimentDivi"), Fitxers.MantenimentDivi)
            CollectionAssert.AreEqual({"1", "2"}, Files(divises.DGVDivisa))
            Dim exercicis = Obre(m, 601, "MantenimentExercicis")
            ' Find searches all child controls, since the grid may sit inside a container.
            CollectionAssert.AreEqual({"9098"}, Files(CType(exercicis.Controls.Find("DGVExercicis", True)(0), DataGridView)))

            ' Without concepts the balance window says so and closes itself, with no other error.
            Assert.IsNull(Obre(m, 401, "CreacioBalanc"))
            ' The whole message list is compared, so any extra message fails the test.
            CollectionAssert.AreEqual({"Falta inicialitzar fitxers principals per a l'empresa actual."}, d.Missatges)

            ' The journal's currency list starts on "Totes" (id 0 of a Long column).
            con.ExecutaInsert("Insert Into concepte (Clau, Concepte, Diari, IdEmpresa, NomExercici) Values ('1', 'Varis', 1, 9098, '9098')")
            ' The concept and journal rows are added only now, after the balance check that needs
            ' them absent.
            con.ExecutaInsert("Insert Into diari (Diari, Designacio, Nom, IdEmpresa) Values (1, 'General', 'General', 9098)")
            Dim diari = CType(Obre(m, 301, "Diari"), DiariMajor.Diari)
            Assert.AreEqual(0L, diari.CbDivisa.SelectedValue)
        End Sub
    End Class

End Namespace
