Imports NUnit.Framework
Imports ClassesBd
Imports GlobalVars
Imports HermesComptable

Namespace Principal

    ''' <summary>GestioPermisos: options enabled and disabled per user and company.</summary>
    <TestFixture>
    Public Class PermisosTests
        ''' <summary>
        ''' Opened in Preparar and closed in Netejar, so each test starts from rows that Prepara has
        ''' just deleted and inserted again.
        ''' </summary>
        Private con As UtilitatsBD
        ''' <summary>
        ''' Created before the login so the message boxes of the login and of GestioPermisos are
        ''' answered, and their texts collected in Missatges.
        ''' </summary>
        Private d As Dialegs

        ''' <summary>
        ''' Prepara runs Esborra first, so rows left by an interrupted run cannot clash with its
        ''' inserts; the login then stores administrator 9010's ValidarUsuari in
        ''' MenuPral.ValidarUsuari before any form is built.
        ''' </summary>
        <SetUp>
        Public Sub Preparar()
            con = New UtilitatsBD()
            Prepara(con)
            d = New Dialegs()
            MenuPral.ValidarUsuari = Entra(con, "9010", "clau901010")
        End Sub

        <TearDown>
        Public Sub Netejar()
            ' The timer stops first, so no tick walks the forms that are being disposed below.
            d.Dispose()
            ' Disposing a form takes it out of Application.OpenForms, so the forms are copied to
            ' an array first and the loop never enumerates a shrinking collection.
            Dim obertes(Application.OpenForms.Count - 1) As Form
            CType(Application.OpenForms, ICollection).CopyTo(obertes, 0)
            For Each f As Form In obertes
                f.Dispose()
            Next
            con.TancaCon()
            ' Esborra deletes the menu rows before the empresausuari rows, because it finds the
            ' menu rows through them.
            Esborra(con)
            con.TancaCon()
        End Sub

        ''' <summary>
        ''' Counts the rows of link 9010 (user 9010 in company 9010) whose option is in the
        ''' comma-separated list, which goes into the In clause as it stands; after the disable
        ''' below, Permisos("1,101,102,103") is 0.
        ''' </summary>
        Private Function Permisos(ByVal idOpcions As String) As Long
            Return CLng(Escalar(con, "Select count(*) From menuempresausuari Where IdUsrEmp=9010 And IdOpc In (" & idOpcions & ")"))
        End Function

        <Test>
        Public Sub GestioPermisos_StartsOnTheFirstCompanyEnablesASubOptionAndDisablesATopOptionWithItsChildren()
            Dim g As New GestioPermisos()
            g.passarCon(con)
            ' Lets the messages queued by the fill run before the combo box and the grids are
            ' read.
            Application.DoEvents()
            ' The first company is selected after the fill, so picking the user needs no company pick.
            Assert.AreEqual(0, g.CBSeleEmpresa.SelectedIndex)
            ' Users sit in the first child band under the grid's top rows, so those bands are
            ' flattened before searching for code 9010.
            Dim usuari = g.UGUsr.Rows.SelectMany(Function(n) n.ChildBands(0).Rows).First(Function(r) CInt(r.Cells("Codi_Usuari").Value) = 9010)
            g.UGUsr.ActiveRow = usuari
            ' User 9010 is linked to company 9010, so choosing that user shows no message box.
            CollectionAssert.IsEmpty(d.Missatges)
            g.CBSeleEmpresa.SelectedValue = 9010
            Dim fitxers = g.UGMenu.Rows.First(Function(r) CInt(r.Cells("IdOpc").Value) = 1)

            g.UGMenu.ActiveRow = fitxers.ChildBands(0).Rows.First(Function(r) CInt(r.Cells("IdOpc").Value) = 102)
            ' The click handlers take the option and its parent from these fields, so they are set
            ' to match the row made active above.
            Assigna(g, "CodiOpc", 102)
            Assigna(g, "CodiOpcPare", 1)
            Invoca(g, "Habilitar_Click", g, EventArgs.Empty)
            ' Prepara enabled 101 and 103 for this link but not 102, so a count of 1 is the row
            ' the click inserted.
            Assert.AreEqual(1L, Permisos("102"))

            g.UGMenu.ActiveRow = fitxers
            Assigna(g, "CodiOpc", 1)
            Assigna(g, "CodiOpcPare", 0)
            ' Option 1 goes as a top option (parent 0), which takes its children 101 to 103 with
            ' it, while top option 2 from Prepara stays.
            Invoca(g, "Deshabilitar_Click", g, EventArgs.Empty)
            Assert.AreEqual(0L, Permisos("1,101,102,103"))
            Assert.AreEqual(1L, Permisos("2"))
        End Sub

        <Test>
        Public Sub GestioPermisos_SavesTheAccountGroupsOfTheUserInTheCompany()
            Dim g As New GestioPermisos()
            g.passarCon(con)
            Application.DoEvents()
            g.CBSeleEmpresa.SelectedValue = 9010
            g.UGUsr.ActiveRow = g.UGUsr.Rows.SelectMany(Function(n) n.ChildBands(0).Rows).First(Function(r) CInt(r.Cells("Codi_Usuari").Value) = 9010)
            ' The trailing space is trimmed before storing: the database then holds "57,43".
            g.tbPrivilegiComptes.Text = "57,43 "
            Invoca(g, "btnGuardarPrivCompt_Click", g, EventArgs.Empty)
            Assert.AreEqual("57,43", Escalar(con, "Select PrivilegiComptes From menuempresausuari Where IdUsrEmp=9010 And IdOpc=999"))
            ' Switching to company 9011 and back makes the text box reload from the database
            ' rather than keep what was typed.
            g.CBSeleEmpresa.SelectedValue = 9011
            g.CBSeleEmpresa.SelectedValue = 9010
            Assert.AreEqual("57,43", g.tbPrivilegiComptes.Text)
            g.tbPrivilegiComptes.Text = "6"
            Invoca(g, "btnGuardarPrivCompt_Click", g, EventArgs.Empty)
            ' The second save updates the existing option 999 row instead of adding another, so
            ' the count stays 1.
            Assert.AreEqual(1L, Permisos("999"))
            Assert.AreEqual("6", Escalar(con, "Select PrivilegiComptes From menuempresausuari Where IdUsrEmp=9010 And IdOpc=999"))
        End Sub

        <Test>
        Public Sub GestioPermisos_AUserNotInTheCompanyLeavesThePreviousUsersOptionsAlone()
            Dim g As New GestioPermisos()
            g.passarCon(con)
            Application.DoEvents()
            g.CBSeleEmpresa.SelectedValue = 9010
            Dim usuaris = g.UGUsr.Rows.SelectMany(Function(n) n.ChildBands(0).Rows).ToList
            g.UGUsr.ActiveRow = usuaris.First(Function(r) CInt(r.Cells("Codi_Usuari").Value) = 9010)
            ' User 1 has no link to company 9010.
            g.UGUsr.ActiveRow = usuaris.First(Function(r) CInt(r.Cells("Codi_Usuari").Value) = 1)
            CollectionAssert.Contains(d.Missatges, "L'usuari seleccionat no esta donat d'alta a la empresa seleccionada.")
            Dim fitxers = g.UGMenu.Rows.First(Function(r) CInt(r.Cells("IdOpc").Value) = 1)
            g.UGMenu.ActiveRow = fitxers.ChildBands(0).Rows.First(Function(r) CInt(r.Cells("IdOpc").Value) = 102)
            Assigna(g, "CodiOpc", 102)
            Assigna(g, "CodiOpcPare", 1)
            Invoca(g, "Habilitar_Click", g, EventArgs.Empty)
            ' After the rejection the form no longer acts on link 9010, so the click inserts
            ' nothing and option 102 stays at 0.
            Assert.AreEqual(0L, Permisos("102"))
        End Sub
    End Class

End Namespace
