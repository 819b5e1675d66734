Imports NUnit.Framework
Imports System.Windows.Forms
Imports ClassesBd
Imports GlobalVars

''' <summary>
''' The account lookup and the password re-validation against the test database, with their own
''' company, year and user (9021), removed at the end. The dialogs are driven from their Shown event.
''' </summary>
<TestFixture>
Public Class AjudesIValidacioTests
    ''' <summary>
    ''' Opened in Preparar and closed in Netejar, so each test gets its own connection; the dialogs
    ''' under test are built on it.
    ''' </summary>
    Private con As UtilitatsBD

    <SetUp>
    Public Sub Preparar()
        con = New UtilitatsBD()
        ' Deletes first, so rows left by an interrupted earlier run can't clash with the fixed ids
        ' inserted below.
        Esborrar()
        ' No column list is given, so values follow the table's column order; 'clau9021' is the
        ' password the validation test types to get OK.
        con.ExecutaInsert("Insert Into usuaris Values (9021, 'Prova', 'clau9021', '2-Administrador', 'P', 'Catala')")
        ' Two accounts begin with 43 and one with 57, so a '43%' filter leaves two rows while the
        ' 57 account stands alone.
        For Each compte As String In {"43000001", "43000002", "57000001"}
            ' The account number goes in unquoted, as a number, and the designation as text, e.g.
            ' 'Compte 43000001'.
            con.ExecutaInsert("Insert Into placompte (Compte, Designacio, CompteSuperior, IdEmpresa, NomExercici) Values (" & compte & ", 'Compte " & compte & "', 0, 9021, '9021')")
        Next
        ' The global company, user and year are pointed at the rows just inserted, so the code
        ' under test reads this data.
        GV.GVIdEmpresa = 9021
        GV.GVIdUsuari = 9021
        GV.GVNomExercici = "9021"
        ' Resets the chosen account before each test so getCompte starts at 0, which the cancel
        ' case asserts.
        AjudesPetites.Valors.natejarVars()
    End Sub

    <TearDown>
    Public Sub Netejar()
        Esborrar()
        con.TancaCon()
    End Sub

    Private Sub Esborrar()
        ' Account rows are removed by company only, which covers all three inserted accounts.
        con.ExecutaInsert("Delete From placompte Where IdEmpresa=9021")
        con.ExecutaInsert("Delete From usuaris Where Codi_Usuari=9021")
    End Sub

    <Test>
    Public Sub AjudaCompte_TornaElCompteTriat()
        ' The query keeps only the two 43 accounts; 43000002 is passed in and is the value
        ' expected back after Accept.
        Dim f As New AjudesPetites.AjudaCompte(con, "Select * From placompte Where IdEmpresa=9021 And NomExercici='9021' And cast(Compte as char) like '43%'", "43000002")
        ' Shown fires once the modal loop runs, so clicking Accept there ends ShowDialog with the
        ' form's own result and no user.
        AddHandler f.Shown, Sub() f.AcceptButton.PerformClick()
        Assert.AreEqual(DialogResult.OK, f.ShowDialog())
        Assert.AreEqual(43000002L, AjudesPetites.Valors.getCompte())
        ' The chosen account outlives the form until natejarVars clears it.
        AjudesPetites.Valors.natejarVars()
        Assert.AreEqual(0L, AjudesPetites.Valors.getCompte())
    End Sub

    <Test>
    Public Sub AjudaCompte_UnSolCompteEsTriaSolIElCancelNoTriaRes()
        Dim f As New AjudesPetites.AjudaCompte(con)
        f.OmplirDsPlCompte("", "57000001")
        ' No Shown handler is added: the dialog must end with OK on its own, with the single
        ' matching account chosen.
        Assert.AreEqual(DialogResult.OK, f.ShowDialog())
        Assert.AreEqual(57000001L, AjudesPetites.Valors.getCompte())

        AjudesPetites.Valors.natejarVars()
        Dim g As New AjudesPetites.AjudaCompte(con)
        g.OmplirDsPlCompte("43", "")
        ' Here the dialog stays open with two 43 accounts, so Cancel is pressed from Shown.
        AddHandler g.Shown, Sub() CType(g.CancelButton, Button).PerformClick()
        g.ShowDialog()
        ' Cancel leaves the 0 set by natejarVars, not the earlier 57000001.
        Assert.AreEqual(0L, AjudesPetites.Valors.getCompte())
    End Sub

    <Test>
    Public Sub UsrValidacio_NomesLaContrasenyaDelUsuariDonaOK()
        Dim v As New ValidacioUsrTasques.UsrValidacio(con, "", "Tancament")
        ' Takes the form's first direct TextBox child as the password box; adding a TextBox ahead
        ' of it would break this lookup.
        Dim pwd As TextBox = v.Controls.OfType(Of TextBox)().First()
        ' Captured by the lambda, so the state between the two clicks can be asserted after
        ' ShowDialog returns.
        Dim obertDespresDeLErronia As Boolean
        AddHandler v.Shown, Sub()
                                pwd.Text = "incorrecta"
                                v.AcceptButton.PerformClick()
                                ' DialogResult still None after Accept means the wrong password
                                ' kept the form open; any other value would have closed it.
                                obertDespresDeLErronia = (v.DialogResult = DialogResult.None)
                                pwd.Text = "clau9021"
                                v.AcceptButton.PerformClick()
                            End Sub
        ' Both attempts run inside Shown, so ShowDialog returns only after the second, correct
        ' password.
        Assert.AreEqual(DialogResult.OK, v.ShowDialog())
        Assert.IsTrue(obertDespresDeLErronia)
    End Sub

    <Test>
    Public Sub UsrValidacio_CancelTornaNo()
        Dim v As New ValidacioUsrTasques.UsrValidacio(con)
        AddHandler v.Shown, Sub() CType(v.CancelButton, Button).PerformClick()
        ' Cancel gives No rather than Cancel, so callers must test for DialogResult.No.
        Assert.AreEqual(DialogResult.No, v.ShowDialog())
    End Sub
End Class
