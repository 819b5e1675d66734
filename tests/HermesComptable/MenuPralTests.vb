Imports NUnit.Framework
Imports ClassesBd
Imports GlobalVars
Imports HermesComptable

Namespace Principal

    ''' <summary>
    ''' The start behind the activation check: the login, the main menu drawn from opcionsmenu and
    ''' menuempresausuari, opening forms, company, year and date switches, help and exit.
    ''' </summary>
    <TestFixture>
    Public Class MenuPralTests
        ''' <summary>
        ''' Connection and Dialegs are made fresh in SetUp and released in TearDown, the same way as
        ''' in GestioTests.
        ''' </summary>
        Private con As UtilitatsBD
        Private d As Dialegs

        <SetUp>
        Public Sub Preparar()
            con = New UtilitatsBD()
            Prepara(con)
            d = New Dialegs()
            ' The menu created in each test depends on this stored login of user 9010.
            MenuPral.ValidarUsuari = Entra(con, "9010", "clau901010")
        End Sub

        <TearDown>
        Public Sub Netejar()
            d.Dispose()
            Dim obertes(Application.OpenForms.Count - 1) As Form
            ' The forms are copied out first because disposing one removes it from
            ' Application.OpenForms.
            CType(Application.OpenForms, ICollection).CopyTo(obertes, 0)
            For Each f As Form In obertes
                f.Dispose()
            Next
            ' Closing the connection also closes a reader a form left open; myCon opens it again.
            con.TancaCon()
            Esborra(con)
            con.TancaCon()
        End Sub

        <Test>
        Public Sub Login_RefusesWrongCodeOrPasswordAndAcceptsTheFirstInstallUser()
            Dim v As ValidarUsuari = Entra(con, "9010", "mala")
            ' With a wrong password the accept button stays hidden and no company is listed.
            Assert.IsFalse(v.BtAceptar.Visible)
            Assert.AreEqual(0, v.CBEmpreses.Items.Count)
            CollectionAssert.Contains(d.Missatges, "Contrasenya incorrecta.")
            ' Code 987654 is expected not to exist, so the message names the user code, not the
            ' password.
            Entra(con, "987654", "x")
            CollectionAssert.Contains(d.Missatges, "El codi d'usuari no existeix.")

            ' User 1 with password "admin" logs in, lists companies, becomes the global user, gets
            ' Catalan and leaves the login open (tanca False).
            v = Entra(con, "1", "admin")
            Assert.IsTrue(v.CBEmpreses.Items.Count > 0)
            Assert.AreEqual(1, GV.GVIdUsuari)
            Assert.AreEqual("Catala", v.idioma)
            Assert.IsFalse(v.tanca)
        End Sub

        <Test>
        Public Sub Login_TheMenuOpensTheCompanyPickedInTheList()
            ' By name (the default order) 9011 comes first; the user picks 9010.
            con.ExecutaInsert("Update empreses Set Nom_Empresa='Z prova 9010' Where Codi_Empresa=9010")
            ' The fourth argument picks the company by its new name in the login list, so the menu
            ' must open 9010 even though 9011 is listed first.
            MenuPral.ValidarUsuari = Entra(con, "9010", "clau901010", "Z prova 9010")
            Dim m As MenuPral = CreaMenu(con)
            m.Show()
            StringAssert.Contains("9010", CStr(m.LlEmpresa.SelectedItem))
            Assert.AreEqual(9010, GV.GVIdEmpresa)
            Assert.AreEqual("9010", CStr(MenuPral.ValidarUsuari.codiEmpUsr))
            ' The title joins "HermesG2", the chosen company's name and "Prova 9010", separated by
            ' " - ".
            Assert.AreEqual("HermesG2 - Z prova 9010 - Prova 9010", m.Text)
        End Sub

        <Test>
        Public Sub Activacio_WithoutAKeyTheStartAsksForItAndRefusesAWrongOne()
            Dim m As MenuPral = CreaMenu(con)
            ' Before any key is entered, the activation still has to be checked.
            Assert.IsTrue(CBool(Invoca(m, "calComprovarAutentificacio")))
            d.Accio = Sub(f)
                          If TypeOf f Is frmActivaClau Then
                              Dim a As frmActivaClau = CType(f, frmActivaClau)
                              ' The four boxes are filled with a key the product must refuse.
                              a.txtClau1.Text = "0A1B2" : a.txtClau2.Text = "C3D4E" : a.txtClau3.Text = "5F607" : a.txtClau4.Text = "18293"
                              Invoca(a, "bAcceptar_Click", a, EventArgs.Empty)
                          End If
                      End Sub
            ' With the wrong key, controlUsuarisEmpreses(True) returns False and shows the message
            ' checked next.
            Assert.IsFalse(CBool(Invoca(m, "controlUsuarisEmpreses", True)))
            CollectionAssert.Contains(d.Missatges, "La clau d'activació del producte no és correcta!")
            ' The refusal stores nothing, so the activation still has to be checked.
            Assert.IsTrue(CBool(Invoca(m, "calComprovarAutentificacio")))
        End Sub

        <Test>
        Public Sub Activacio_WithoutAKeyThe805XmlButtonAsksForTheExtendedVersion()
            GV.GVModulsContr = Nothing ' as at a start (the Balanc tests set it themselves)
            ' The permission row lets user 9010 open option 402 in company 9010.
            con.ExecutaInsert("Insert Into menuempresausuari (IdUsrEmp, IdOpc) Values (9010, 402)")
            Dim m As MenuPral = CreaMenu(con)
            Invoca(m, "calComprovarAutentificacio")
            m.Show()
            ' Procedimiento on top-level control "4" draws its submenu; obrirOpcions on entry 402
            ' then opens the balance form.
            Invoca(m, "Procedimiento", m.Controls.Find("4", False)(0), EventArgs.Empty)
            Invoca(m, "obrirOpcions", Submenu(m).First(Function(l) l.Name = "402"), EventArgs.Empty)
            Dim f As Balanc.ExecucioBalanc = Application.OpenForms.OfType(Of Balanc.ExecucioBalanc)().Single()
            f.RB_805b2.Checked = True
            ' The 805b2 XML format is refused without the extended version, and only a message is
            ' shown.
            f.BtGenerarXML.PerformClick()
            CollectionAssert.Contains(d.Missatges, "Per poder generar aquests format cal contractar una versió apliada del HermesG2.")
        End Sub

        <Test>
        Public Sub Menu_DrawsTheOptionsAndEnablesTheSubmenuByPermission()
            Dim m As MenuPral = CreaMenu(con)
            m.Show()
            ' Both test companies are listed, and 9010 is current with its year 9010A.
            Assert.AreEqual(2, m.LlEmpresa.Items.Count)
            Assert.AreEqual(9010, GV.GVIdEmpresa)
            Assert.AreEqual("9010A", GV.GVNomExercici)
            Dim fitxers As Control = m.Controls.Find("1", False)(0)
            Assert.AreEqual("Fitxers", fitxers.Text)
            ' Invoking Procedimiento on the Fitxers button draws its submenu, whose entries are
            ' keyed by name below.
            Invoca(m, "Procedimiento", fitxers, EventArgs.Empty)
            Dim opcions = Submenu(m).ToDictionary(Function(l) l.Name)
            ' 101 and 103 are enabled and 102 is not, following the permission rows kept for user
            ' 9010 in company 9010.
            Assert.IsTrue(opcions("101").Enabled)
            Assert.IsFalse(opcions("102").Enabled)
            Assert.IsTrue(opcions("103").Enabled)
        End Sub

        <Test>
        Public Sub Menu_LabelsFollowTheLanguageOfTheUser()
            con.ExecutaInsert("Update usuaris Set Idioma='Castella' Where Codi_Usuari=9010")
            ' The login is redone, so the menu takes the new language from the stored login.
            MenuPral.ValidarUsuari = Entra(con, "9010", "clau901010")
            Dim m As MenuPral = CreaMenu(con)
            m.Show()
            Assert.AreEqual("Ficheros", m.Controls.Find("1", False)(0).Text)
            Invoca(m, "Procedimiento", m.Controls.Find("1", False)(0), EventArgs.Empty)
            Assert.AreEqual("Plan de cuentas", Submenu(m).First(Function(l) l.Name = "101").Text)
            con.ExecutaInsert("Update usuaris Set Idioma='Frances' Where Codi_Usuari=9010")
            MenuPral.ValidarUsuari = Entra(con, "9010", "clau901010")
            ' DibuMenupral redraws the existing menu from the French login, so top-level 9 shows
            ' "Quitter" without a new menu.
            m.DibuMenupral()
            Assert.AreEqual("Quitter", m.Controls.Find("9", False)(0).Text)
        End Sub

        <Test>
        Public Sub Menu_OpensAFormByItsNomFormAndOnlyOneOfTheExclusiveWindows()
            Dim m As MenuPral = CreaMenu(con)
            m.Show()
            Invoca(m, "Procedimiento", m.Controls.Find("8", False)(0), EventArgs.Empty)
            ' Entry 801 opens the form named by its NomForm, and no message is shown.
            Invoca(m, "obrirOpcions", Submenu(m).First(Function(l) l.Name = "801"), EventArgs.Empty)
            Assert.IsNotNull(Application.OpenForms("GestioUsuaris"))
            CollectionAssert.IsEmpty(d.Missatges)

            ' An open form named ProgConfig blocks the data-entry window but not the closing one,
            ' so only some windows exclude each other.
            Dim config As New Form With {.Name = "ProgConfig"}
            config.Show()
            Assert.IsFalse(m.ComprovarFinestresOpen("EntradaApunts.EntradaDades"))
            CollectionAssert.Contains(d.Missatges, "La finestra ja està operativa, no es pot tornar a obrir.")
            Assert.IsTrue(m.ComprovarFinestresOpen("Tancament.Tancament"))
        End Sub

        <Test>
        Public Sub Menu_CompanySwitchClosesTheOtherFormsAndLoadsItsYearAndPermissions()
            Dim m As MenuPral = CreaMenu(con)
            m.Show()
            Dim altra As New Form With {.Name = "Altra"}
            ' An unrelated open form must be closed by the company switch.
            altra.Show()
            Assert.IsTrue(m.Controls.Find("8", False)(0).Enabled)
            m.LlEmpresa.SelectedIndex = 1
            Assert.AreEqual(9011, GV.GVIdEmpresa)
            ' Without a row for a top-level option (9011 has 1 alone) it is drawn disabled; 9 Sortir stays usable.
            Assert.IsFalse(m.Controls.Find("8", False)(0).Enabled)
            Assert.IsTrue(m.Controls.Find("9", False)(0).Enabled)
            ' The new company's year 9011A becomes current, and its configuracio row now starts on
            ' 2021-01-01.
            Assert.AreEqual("9011A", GV.GVNomExercici)
            Assert.IsTrue(altra.IsDisposed)
            Assert.AreEqual(New Date(2021, 1, 1), CDate(Escalar(con, "Select IniExercici From configuracio Where IdEmpresa=9011")))
            ' The submenu of the new company follows its own permissions.
            Invoca(m, "Procedimiento", m.Controls.Find("1", False)(0), EventArgs.Empty)
            Assert.IsTrue(Submenu(m).First(Function(l) l.Name = "102").Enabled)
            Assert.IsFalse(Submenu(m).First(Function(l) l.Name = "101").Enabled)
        End Sub

        <Test>
        Public Sub Menu_WorkingDateStaysInsideTheYear()
            Dim m As MenuPral = CreaMenu(con)
            m.Show()
            ' 5 May 2030 lies after the end of year 9010A, so the working date is clamped to 31
            ' December 2020.
            m.DtFecha.Value = New Date(2030, 5, 5)
            Assert.AreEqual(New Date(2020, 12, 31), GV.GVDates)
            ' 3 March 2020 lies inside the year and is kept as it is.
            m.DtFecha.Value = New Date(2020, 3, 3)
            Assert.AreEqual(New Date(2020, 3, 3), GV.GVDates)
        End Sub

        ''' <summary>After a closing the menu works in the year the closing opened.</summary>
        <Test>
        Public Sub Menu_AfterTheClosingSelectsTheNewYear()
            ' A second open year 9010B for 2021 gives the closing a year to move into.
            con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9010, '2021-01-01', '2021-12-31', 'Obert', 'Complert', '9010B')")
            Dim m As MenuPral = CreaMenu(con)
            m.Show()
            Dim id As Integer = CInt(Escalar(con, "Select IdExercici From exercicis Where IdEmpresa=9010 And NomExercici='9010B'"))
            ' The handler is given the new year's IdExercici; it selects that year and writes the
            ' year's start into configuracio.
            Invoca(m, "fTancament_canviExerciciDespresTancament", id)
            Assert.AreEqual(CLng(id), m.CBSELExercicis.SelectedValue)
            Assert.AreEqual("9010B", GV.GVNomExercici)
            Assert.AreEqual(New Date(2021, 1, 1), CDate(Escalar(con, "Select IniExercici From configuracio Where IdEmpresa=9010")))
            ' 601's events: after a year is created the current one stays; the current one deleted selects the last.
            Invoca(m, "fMantExercicis_ExerciciCreat")
            Assert.AreEqual(CLng(id), m.CBSELExercicis.SelectedValue)
            Invoca(m, "fMantExercicis_ExerciciActualEsborrat")
            Assert.AreEqual(CLng(id), m.CBSELExercicis.SelectedValue)
        End Sub

        ''' <summary>A login after a closing opens the year stored in configuracio and keeps it.</summary>
        <Test>
        Public Sub Login_OpensTheYearStoredInConfiguracio()
            ' configuracio already points at 2021, so the login must pick 9010B rather than 9010A.
            con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9010, '2021-01-01', '2021-12-31', 'Obert', 'Complert', '9010B')")
            con.ExecutaInsert("Update configuracio Set IniExercici='2021/01/01',FiExercici='2021/12/31' Where IdEmpresa=9010")
            Dim m As MenuPral = CreaMenu(con)
            m.Show()
            Assert.AreEqual(CLng(Escalar(con, "Select IdExercici From exercicis Where IdEmpresa=9010 And NomExercici='9010B'")), m.CBSELExercicis.SelectedValue)
            Assert.AreEqual("9010B", GV.GVNomExercici)
            Assert.AreEqual(New Date(2021, 1, 1), CDate(Escalar(con, "Select IniExercici From configuracio Where IdEmpresa=9010")))
        End Sub

        <Test>
        Public Sub Menu_ExitAsksFirst()
            Dim m As MenuPral = CreaMenu(con)
            m.Show()
            ' With No the menu stays open; with Yes the same button disposes it.
            d.Resposta = DialogResult.No
            Invoca(m, "Procedimiento", m.Controls.Find("9", False)(0), EventArgs.Empty)
            Assert.IsFalse(m.IsDisposed)
            CollectionAssert.Contains(d.Missatges, "Vol sortir del programa?")
            d.Resposta = DialogResult.Yes
            Invoca(m, "Procedimiento", m.Controls.Find("9", False)(0), EventArgs.Empty)
            Assert.IsTrue(m.IsDisposed)
        End Sub

        <Test>
        Public Sub Menu_AStandardInstallationKeepsTheExtendedOptionsDisabled()
            ' Permissions for 201 and 204 are both present, so the standard installation alone
            ' keeps 204 disabled.
            con.ExecutaInsert("Insert Into menuempresausuari (IdUsrEmp, IdOpc) Values (9010, 201), (9010, 204)")
            Dim m As MenuPral = CreaMenu(con)
            m.Show()
            GV.GVTipusInstal = PremiumVsStandard.TipusStandard
            Try
                Invoca(m, "Procedimiento", m.Controls.Find("2", False)(0), EventArgs.Empty)
            Finally
                ' The installation type is reset in Finally so later tests do not run as a
                ' standard installation.
                GV.GVTipusInstal = 0
            End Try
            Assert.IsTrue(Submenu(m).First(Function(l) l.Name = "201").Enabled)
            Assert.IsFalse(Submenu(m).First(Function(l) l.Name = "204").Enabled)
        End Sub

        <Test>
        Public Sub Menu_OpensTheHelpAndTheNotes()
            Dim m As MenuPral = CreaMenu(con)
            m.Show()
            Dim ajuda As Form = Nothing
            ' The help form is kept for the assertion and closed at once, so the modal call
            ' returns.
            d.Accio = Sub(f)
                          If TypeOf f Is AjudaRef.ReferenciaAplicacio Then
                              ajuda = f
                              f.Close()
                          End If
                      End Sub
            Invoca(m, "BTAjudaGeneral_Click", m, EventArgs.Empty)
            Assert.IsNotNull(ajuda)
            Invoca(m, "LNotes_Click", m, EventArgs.Empty)
            ' Clicking the notes opens exactly one notes window.
            Assert.AreEqual(1, Application.OpenForms.OfType(Of Postick.FPostick)().Count())
        End Sub
    End Class

End Namespace
