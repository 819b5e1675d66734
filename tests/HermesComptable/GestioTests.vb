Imports NUnit.Framework
Imports ClassesBd
Imports GlobalVars
Imports HermesComptable

Namespace Principal

    ''' <summary>Users, permissions, the company list, the update check and the NRT entry.</summary>
    <TestFixture>
    Public Class GestioTests
        ''' <summary>
        ''' Connection shared by every test in the fixture. SetUp creates a new one, and TearDown
        ''' closes it after the test data has been removed through it.
        ''' </summary>
        Private con As UtilitatsBD
        Private d As Dialegs

        <SetUp>
        Public Sub Preparar()
            con = New UtilitatsBD()
            ' The connection is created before Prepara and the login use it, and the session is
            ' fixed before any test builds a form.
            Prepara(con)
            d = New Dialegs()
            ' The session user 9010 logs in with the same password that DonaLaClauALaValidacio
            ' later types into the admin confirmation, so the two strings must stay equal.
            MenuPral.ValidarUsuari = Entra(con, "9010", "clau901010")
            ' Company 9010 becomes the current one. Test user 9011 is linked to company 9011 as
            ' well, which is how the delete test gets a user of two companies.
            GV.GVIdEmpresa = 9010
        End Sub

        <TearDown>
        Public Sub Netejar()
            d.Dispose()
            ' The open forms are copied into an array before any is disposed. Disposing a form
            ' removes it from Application.OpenForms, so iterating the live collection while it
            ' shrinks would skip forms or throw.
            Dim obertes(Application.OpenForms.Count - 1) As Form
            CType(Application.OpenForms, ICollection).CopyTo(obertes, 0)
            For Each f As Form In obertes
                f.Dispose()
            Next
            ' Closing the connection also closes a reader a form left open; myCon opens it again.
            con.TancaCon()
            ' Esborra runs on the connection that was just closed and then opened again, and the
            ' second close leaves nothing open for the next test.
            Esborra(con)
            con.TancaCon()
        End Sub

        <Test>
        Public Sub GestioUsuaris_SavesANewUserWithItsCompanyAndEveryOption()
            Dim g As New GestioUsuaris()
            g.passarCon(con)
            ' Messages queued while the form and its connection are set up are processed before
            ' its handlers are invoked.
            Application.DoEvents()
            Invoca(g, "NouUsuari_Click", g, EventArgs.Empty)
            g.txtCodiUsr.Text = "9011"
            g.TxtNom.Text = "Nou 9011"
            g.TxtPwd.Text = "p9011"
            g.TxtVPwd.Text = "p9011"
            ' The company is ticked by its display text. IndexOf gives -1 if "Empresa prova 9011"
            ' is missing from the list, and SetItemChecked then throws, so the test depends on
            ' that exact name.
            g.Llempreses.SetItemChecked(g.Llempreses.Items.IndexOf("Empresa prova 9011"), True)
            Invoca(g, "TBTGuardar_Click", g, EventArgs.Empty)
            CollectionAssert.Contains(d.Missatges, "Usuari guardat correctament.")
            ' A new user whose level was never chosen is stored as 1-Normal.
            Assert.AreEqual("1-Normal", Escalar(con, "Select Nivell_Usuari From usuaris Where Codi_Usuari=9011"))
            ' Each menu option must get one row for the new user and company pair. The count of
            ' opcionsmenu is compared with menuempresausuari rows joined through
            ' IdOpcions_Prohibides, so 40 options must give 40 rows.
            Assert.AreEqual(Escalar(con, "Select count(*) From opcionsmenu"),
                            Escalar(con, "Select count(*) From menuempresausuari m, empresausuari e Where m.IdUsrEmp=e.IdOpcions_Prohibides And e.Codi_Usuari=9011 And e.Codi_Empresa=9011"))
        End Sub

        ''' <summary>The admin confirmation that a delete asks for is answered with the session user's password.</summary>
        Private Sub DonaLaClauALaValidacio()
            ' The answer is set before the delete starts, so every dialog shown afterwards passes
            ' through this action. Only the validation form is filled, and its first TextBox is
            ' taken as the password box.
            d.Accio = Sub(f)
                          If TypeOf f Is ValidacioUsrTasques.UsrValidacio Then
                              f.Controls.OfType(Of TextBox)().First().Text = "clau901010"
                              Invoca(f, "BTAcceptar_Click", f, EventArgs.Empty)
                          End If
                      End Sub
        End Sub

        <Test>
        Public Sub GestioUsuaris_DeletesAUserOfTwoCompaniesAfterThePasswordButNeverUser53()
            con.ExecutaInsert("Insert Into usuaris Values (9011, 'Esborrar', 'x', '1-Normal', 'E', 'Catala')")
            ' Two links, one per company, so a correct delete must remove both empresausuari rows.
            con.ExecutaInsert("Insert Into empresausuari (Codi_Empresa, Codi_Usuari) Values (9010, 9011), (9011, 9011)")
            ' The insert-select adds one menu row per link, which gives two rows here.
            con.ExecutaInsert("Insert Into menuempresausuari (IdUsrEmp, IdOpc) Select IdOpcions_Prohibides, 1 From empresausuari Where Codi_Usuari=9011")
            ' The link ids are captured before the delete because the rows holding them are gone
            ' afterwards. group_concat gives a list such as 17,18 for the In clause of the last
            ' assertion.
            Dim claus As String = CStr(Escalar(con, "Select group_concat(IdOpcions_Prohibides) From empresausuari Where Codi_Usuari=9011"))
            DonaLaClauALaValidacio()
            Dim g As New GestioUsuaris()
            g.passarCon(con)
            Application.DoEvents()
            ' User 53 is refused with a message and no database change. The same form is then
            ' reused for the real delete.
            g.txtCodiUsr.Text = "53"
            Invoca(g, "TBTBorrar_Click", g, EventArgs.Empty)
            CollectionAssert.Contains(d.Missatges, "Aquest Usuari no es pot suprimir.")
            g.txtCodiUsr.Text = "9011"
            Invoca(g, "TBTBorrar_Click", g, EventArgs.Empty)
            Assert.AreEqual(0L, Escalar(con, "Select count(*) From usuaris Where Codi_Usuari=9011"))
            Assert.AreEqual(0L, Escalar(con, "Select count(*) From empresausuari Where Codi_Usuari=9011"))
            ' The menu rows are found through the link ids captured earlier, since their
            ' empresausuari rows no longer exist.
            Assert.AreEqual(0L, Escalar(con, "Select count(*) From menuempresausuari Where IdUsrEmp In (" & claus & ")"))
        End Sub

        <Test>
        Public Sub GestioUsuaris_ListsTheUsersInItsReport()
            Dim g As New GestioUsuaris()
            g.passarCon(con)
            Application.DoEvents()
            Invoca(g, "Visualitzar")
            ' Single fails the test if the users' report viewer did not open, or opened more than
            ' once.
            Dim visor As ImpVisorUsuaris = Application.OpenForms.OfType(Of ImpVisorUsuaris)().Single()
            Assert.IsTrue(visor.CRVisor.Visible)
            ' The viewer's DsGral field must hold every user, so its Usuaris table has as many
            ' rows as usuaris has.
            Assert.AreEqual(CLng(Escalar(con, "Select count(*) From usuaris")), CType(Camp(visor, "DsGral"), DataSet).Tables("Usuaris").Rows.Count)
        End Sub

        <Test>
        Public Sub ImpVisorEmpreses_ShowsTheCompanyList()
            Dim ds As New DsGeneral()
            ' Constraints are off so the typed Empreses table can be filled from this query alone,
            ' without rows in any related table that the DataSet's constraints might require.
            ds.EnforceConstraints = False
            ' The adapter uses the fixture's own connection and keeps only the two test companies.
            Dim adaptador As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From empreses Where Codi_Empresa In (9010,9011)", con.myCon)
            adaptador.Fill(ds, "Empreses")
            Dim visor As New ImpVisorEmpreses(con, ds)
            visor.Show()
            Assert.IsTrue(visor.CRVisor.Visible)
            Assert.AreEqual("Empresa prova 9011", ds.Empreses.FindByCodi_Empresa(9011).Nom_Empresa)
            ' AreSame requires the viewer's own report instance as the source, not an equal copy.
            Assert.AreSame(visor.ImpEmpreses1, visor.CRVisor.ReportSource)
        End Sub

        <Test>
        Public Sub EntrarNRT_TheRegisterRefusesTheNumber()
            ' A local NRT server is started at the address in the application settings. The
            ' Finally block stops it even when an assertion fails, so the next run can start it
            ' again.
            Dim servidor = NRTServer.ServidorNRT.Inicia(HermesComptable.My.MySettings.Default.ServeiWebNRT)
            Try
                Dim nrt As New EntrarNRT()
                nrt.txtNRT.Text = "12345678"
                ' An eight-digit NRT unknown to the register makes validarNIF return False and
                ' show the message that is checked next.
                Assert.IsFalse(nrt.validarNIF())
                CollectionAssert.Contains(d.Missatges, "Aquest NRT no apreix al nostre registre de clients d'Hermes G2.")
            Finally
                servidor.Stop()
            End Try
        End Sub

        <Test>
        Public Sub StartAC_OffersTheDownloadedVersionOnlyWhenItIsNewer()
            ' Two temp folders act as the installed copy and the download location, and both must
            ' exist before StartAC reads their ControlVersio.xml.
            Dim instal As String = IO.Path.Combine(IO.Path.GetTempPath(), "hg9010inst")
            Dim descarrega As String = IO.Path.Combine(IO.Path.GetTempPath(), "hg9010desc")
            IO.Directory.CreateDirectory(instal)
            IO.Directory.CreateDirectory(descarrega)
            IO.File.WriteAllText(IO.Path.Combine(instal, "ControlVersio.xml"), "<Versions><Versio>4.1</Versio><Data>01/01/2024</Data><FlagError></FlagError></Versions>")
            IO.File.WriteAllText(IO.Path.Combine(descarrega, "ControlVersio.xml"), "<Versions><Versio>4.1</Versio><Data>01/01/2024</Data><FlagError></FlagError></Versions>")
            ' The download folder is set through the settings indexer, while StartAC receives the
            ' installed folder as its argument.
            HermesComptable.My.MySettings.Default("RutaDescarrega") = descarrega
            Dim m As MenuPral = CreaMenu(con)
            ' No is answered in advance to any question, so the update offer made by the second
            ' call does not start an update.
            d.Resposta = DialogResult.No
            Invoca(m, "StartAC", instal)
            ' Equal versions give no message at all. The label shows the installed version, and
            ' the date 01/01/2024 appears there as 01-01-2024.
            Assert.AreEqual(0, d.Missatges.Count)
            StringAssert.StartsWith("Versió: 4.1  01-01-2024", m.LVersio.Text)
            ' Only the downloaded file moves to 4.2, so the second call sees a newer version and
            ' names the download folder in its message.
            IO.File.WriteAllText(IO.Path.Combine(descarrega, "ControlVersio.xml"), "<Versions><Versio>4.2</Versio><Data>01/06/2024</Data><FlagError></FlagError></Versions>")
            Invoca(m, "StartAC", instal)
            StringAssert.StartsWith("Hi ha una actualització pendent a: " & descarrega, d.Missatges.Single())
        End Sub

        <Test>
        Public Sub GestioUsuaris_RefusesDifferentPasswordsAndANormalSessionUser()
            Dim g As New GestioUsuaris()
            g.passarCon(con)
            Application.DoEvents()
            Invoca(g, "NouUsuari_Click", g, EventArgs.Empty)
            g.txtCodiUsr.Text = "9011"
            g.TxtNom.Text = "Nou 9011"
            g.TxtPwd.Text = "p9011"
            ' The confirmation differs from the password, and this check fires before the admin
            ' check.
            g.TxtVPwd.Text = "altra"
            Invoca(g, "TBTGuardar_Click", g, EventArgs.Empty)
            CollectionAssert.Contains(d.Missatges, "Les contrasenyes no coincideixen.")
            ' The session user is demoted in the database only, and the next save still refuses,
            ' so the level is read at save time.
            con.ExecutaInsert("Update usuaris Set Nivell_Usuari='1-Normal' Where Codi_Usuari=9010")
            g.TxtVPwd.Text = "p9011"
            Invoca(g, "TBTGuardar_Click", g, EventArgs.Empty)
            CollectionAssert.Contains(d.Missatges, "L'usuari de l'actualt sessió no és un usuari administrador.")
            ' Neither refused save may insert user 9011.
            Assert.AreEqual(0L, Escalar(con, "Select count(*) From usuaris Where Codi_Usuari=9011"))
        End Sub

        <Test>
        Public Sub GestioUsuaris_UpdateWithNoTextSelectedInTheCombosKeepsLevelAndLanguage()
            con.ExecutaInsert("Insert Into usuaris Values (9011, 'Altre', 'x', '2-Administrador', 'A', 'Castella')")
            Dim g As New GestioUsuaris()
            g.passarCon(con)
            Application.DoEvents()
            ' The form is filled as if user 9011 had been picked, so the save that follows is an
            ' update.
            g.OmplirDadesUsr("Select Codi_Usuari, Nom_Usuari, Pwd, Nivell_Usuari, Alies, Idioma From usuaris Where Codi_Usuari=9011")
            ' With no text selected in either combo, the save must keep the stored level and
            ' language. ifnull turns a NULL level into the text NULL, so a cleared level fails the
            ' comparison visibly.
            g.LlNivell.SelectionLength = 0
            g.LlIdioma.SelectionLength = 0
            Invoca(g, "TBTGuardar_Click", g, EventArgs.Empty)
            CollectionAssert.Contains(d.Missatges, "Usuari actualitzat correctament.")
            Assert.AreEqual("2-Administrador/Castella", Escalar(con, "Select concat(ifnull(Nivell_Usuari, 'NULL'), '/', Idioma) From usuaris Where Codi_Usuari=9011"))
        End Sub

        <Test>
        Public Sub GestioUsuaris_UpdateRefusesDifferentPasswords()
            con.ExecutaInsert("Insert Into usuaris Values (9011, 'Altre', 'x', '1-Normal', 'A', 'Catala')")
            Dim g As New GestioUsuaris()
            g.passarCon(con)
            Application.DoEvents()
            g.OmplirDadesUsr("Select Codi_Usuari, Nom_Usuari, Pwd, Nivell_Usuari, Alies, Idioma From usuaris Where Codi_Usuari=9011")
            ' Only the password box changes and the confirmation box keeps its loaded value, so
            ' the two differ and the stored x must survive.
            g.TxtPwd.Text = "nova"
            Invoca(g, "TBTGuardar_Click", g, EventArgs.Empty)
            CollectionAssert.Contains(d.Missatges, "Les contrasenyes no coincideixen.")
            Assert.AreEqual("x", Escalar(con, "Select Pwd From usuaris Where Codi_Usuari=9011"))
        End Sub

        <Test>
        Public Sub GestioUsuaris_RefusesACodeThatIsNotANumber()
            Dim g As New GestioUsuaris()
            g.passarCon(con)
            Application.DoEvents()
            Invoca(g, "NouUsuari_Click", g, EventArgs.Empty)
            ' Users are counted before the save, so the last assertion checks that nothing was
            ' added, whatever rows already exist.
            Dim usuaris As Object = Escalar(con, "Select count(*) From usuaris")
            g.TxtNom.Focus()
            g.TxtNom.Text = "Nou"
            g.TxtPwd.Text = "p"
            g.TxtVPwd.Text = "p"
            ' A lone minus sign is not a numeric code. It is refused with the same message as an
            ' empty field.
            g.txtCodiUsr.Text = "-"
            Invoca(g, "TBTGuardar_Click", g, EventArgs.Empty)
            CollectionAssert.Contains(d.Missatges, "Els camps de nom, codi, i contrasenya no es poden deixar sense omplir.")
            Assert.AreEqual(usuaris, Escalar(con, "Select count(*) From usuaris"))
        End Sub

        <Test>
        Public Sub GestioUsuaris_SavingAgainAfterASaveAsksForTheFields()
            Dim g As New GestioUsuaris()
            g.passarCon(con)
            Application.DoEvents()
            ' A save on a freshly opened form reports an update and clears the fields, so the
            ' second save finds them empty.
            Invoca(g, "TBTGuardar_Click", g, EventArgs.Empty)
            CollectionAssert.Contains(d.Missatges, "Usuari actualitzat correctament.")
            Invoca(g, "TBTGuardar_Click", g, EventArgs.Empty)
            CollectionAssert.Contains(d.Missatges, "Els camps de nom, codi, i contrasenya no es poden deixar sense omplir.")
        End Sub

        <Test>
        Public Sub GestioUsuaris_DeleteOnTheFormASaveClearedDeletesNoUser()
            con.ExecutaInsert("Insert Into usuaris Values (9011, 'Altre', 'x', '1-Normal', 'A', 'Catala')")
            DonaLaClauALaValidacio()
            Dim g As New GestioUsuaris()
            g.passarCon(con)
            Application.DoEvents()
            g.OmplirDadesUsr("Select Codi_Usuari, Nom_Usuari, Pwd, Nivell_Usuari, Alies, Idioma From usuaris Where Codi_Usuari=9011")
            ' The update clears the code box, as the next assertion proves.
            Invoca(g, "TBTGuardar_Click", g, EventArgs.Empty)
            Assert.AreEqual("", g.txtCodiUsr.Text)
            ' The delete now has no code. User 9011 must survive even though the admin password
            ' answer is ready.
            Invoca(g, "TBTBorrar_Click", g, EventArgs.Empty)
            Assert.AreEqual(1L, Escalar(con, "Select count(*) From usuaris Where Codi_Usuari=9011"))
        End Sub
    End Class

End Namespace
