Imports NUnit.Framework
Imports ClassesBd
Imports Tancament
Imports Tests.ProvesImportacio

Namespace ProvesTancament

    ''' <summary>Year closing, fiscal years, reopening and periods of company 9111 (helpers of ProvesImportacio).</summary>
    <TestFixture>
    Public Class TancamentTests
        Private con As UtilitatsBD
        Private dialegs As Dialegs
        Private carpeta As String

        <SetUp>
        Public Sub Preparar()
            ' A GUID-named temp folder for each test, handed to Prova.Prepara and deleted in
            ' Netejar.
            carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "hg9111_" & Guid.NewGuid.ToString("N"))
            IO.Directory.CreateDirectory(carpeta)
            con = Prova.Prepara(carpeta)
            ' Its Accio is set per test to drive each dialog that opens, and its Missatges are
            ' checked afterwards.
            dialegs = New Dialegs()
        End Sub

        <TearDown>
        Public Sub Netejar()
            dialegs.Dispose()
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                ' Only forms from the Tancament assembly are disposed.
                If f.GetType().Assembly.GetName().Name = "Tancament" Then f.Dispose()
            Next
            ' Company data is removed while the connection is still open.
            Prova.Esborra(con)
            con.TancaCon()
            IO.Directory.Delete(carpeta, True)
        End Sub

        ''' <summary>The chart of 2026 and a year of entries: a sale of 1000 and an expense of 300.</summary>
        Private Sub Any2026()
            ' Group accounts have parent 0, and each detail account below points at its group,
            ' e.g. 43000001 under 43.
            For Each c In {1, 12, 4, 43, 5, 57, 6, 60, 7, 70}
                Prova.Compte(con, c, 0, "Grup " & c)
            Next
            Prova.Compte(con, 12900000, 12, "Resultat")
            Prova.Compte(con, 43000001, 43, "Client u")
            Prova.Compte(con, 57000000, 57, "Caixa")
            Prova.Compte(con, 60000000, 60, "Compres")
            Prova.Compte(con, 70000000, 70, "Vendes")
            ' Entry 1 debits the client and credits sales for 1000; entry 2 debits purchases and
            ' credits cash for 300. That is income of 1000 against expense of 300.
            Prova.Apunt(con, 1, 1, "10/02/2026", "43000001", "1000", "Null")
            Prova.Apunt(con, 1, 2, "10/02/2026", "70000000", "Null", "1000")
            Prova.Apunt(con, 2, 1, "11/05/2026", "60000000", "300", "Null")
            Prova.Apunt(con, 2, 2, "11/05/2026", "57000000", "Null", "300")
        End Sub

        ''' <summary>Clicks bIniciar of the closing-mode year dialog once.</summary>
        Private Sub IniciaTancament(ByVal d As Form)
            ' The Tag marks a dialog as already handled, so later calls for the same form click
            ' nothing; other form types are ignored.
            If TypeOf d Is MantenimentExercicis AndAlso d.Tag Is Nothing Then
                d.Tag = "iniciat"
                ' LostFocus on the name box runs before the button, as when a user leaves the box.
                Prova.Invoca(d, "TxtNomExercici_LostFocus", d, EventArgs.Empty)
                Prova.Invoca(d, "bIniciar_Click", d, EventArgs.Empty)
            End If
        End Sub

        ''' <summary>
        ''' Closing 2026 creates 2027 with the chart, writes its opening entries (balance accounts and
        ''' the year's result of 700 on the result account), marks 2026 and its entries closed, and
        ''' tells the menu the id of 2027.
        ''' </summary>
        <Test>
        Public Sub Tancament_EscriuLObertura()
            Any2026()
            ' A single-currency company needs no exchange gain and loss account.
            con.ExecutaInsert("Update configuracio Set CompteGuany=Null Where IdEmpresa=9111")
            ' Held as Object, so the event's argument is captured whatever its type and compared
            ' after CLng.
            Dim seguent As Object = Nothing
            Dim f As New Tancament.Tancament()
            f.TancarAplicacio = False
            ' The handler stores the id raised for the next year.
            AddHandler f.canviExerciciDespresTancament, Sub(id) seguent = id
            f.passarCon(con)
            dialegs.Accio = AddressOf IniciaTancament
            f.Show()
            ' Waits 1500 ms so the closing can run through its dialog and writes before the
            ' database is read.
            Prova.Espera(1500)

            ' The id is read from the table, so the event's value is checked against the real row.
            Dim id2027 As Object = Prova.Escalar(con, "Select IdExercici From exercicis Where IdEmpresa=9111 And NomExercici='2027'")
            Assert.AreEqual(id2027, CLng(seguent))
            Assert.AreEqual("Tancat", Prova.Escalar(con, "Select EstatExercici From exercicis Where IdEmpresa=9111 And NomExercici='2026'"))
            ' Zero 2026 rows outside state 'Tancat' means every entry was closed.
            Assert.AreEqual(0L, Prova.Escalar(con, "Select Count(*) From major Where IdEmpresa=9111 And NomExercici='2026' And EstatOperacio<>'Tancat'"))
            Assert.AreEqual(Prova.Escalar(con, "Select Count(*) From placompte Where IdEmpresa=9111 And NomExercici='2026'"),
                            Prova.Escalar(con, "Select Count(*) From placompte Where IdEmpresa=9111 And NomExercici='2027'"))
            ' Each balance account carries its net balance: 43000001 a debit of 1000, 57000000 a
            ' credit of 300, and 12900000 a credit of the result, 1000 − 300 = 700; accounts
            ' 60000000 and 70000000 get no line. Rows are joined by vbLf, fields by "|", and empty
            ' values show as nothing.
            Assert.AreEqual("12900000||700|01/01/2027" & vbLf & "43000001|1000||01/01/2027" & vbLf & "57000000||300|01/01/2027",
                            Prova.Files(con, "Select Compte, Debit, Credit, Dates From major Where IdEmpresa=9111 And NomExercici='2027' Order By Compte"))
            ' The configured year dates have moved on to 2027.
            Assert.AreEqual("2027-01-01|2027-12-31", Prova.Files(con, "Select Date_Format(IniExercici, '%Y-%m-%d'), Date_Format(FiExercici, '%Y-%m-%d') From configuracio Where IdEmpresa=9111"))
        End Sub

        ''' <summary>Ctrl+S in the closing dialog, whose name box the dialog filled and the user never left, names the new year 2027.</summary>
        <Test>
        Public Sub Tancament_CtrlSSenseSortirDelNom_AnomenaLExerciciNou()
            Any2026()
            con.ExecutaInsert("Update configuracio Set CompteGuany=Null Where IdEmpresa=9111")
            Dim f As New Tancament.Tancament()
            f.TancarAplicacio = False
            f.passarCon(con)
            dialegs.Accio = Sub(d As Form)
                                If TypeOf d Is MantenimentExercicis AndAlso d.Tag Is Nothing Then
                                    d.Tag = "iniciat"
                                    ' Ctrl+S goes straight to KeyDown, with no LostFocus on the
                                    ' name box first, unlike IniciaTancament.
                                    Prova.Invoca(d, "MantenimentExercicis_KeyDown", d, New KeyEventArgs(Keys.Control Or Keys.S))
                                End If
                            End Sub
            f.Show()
            Prova.Espera(1500)
            ' The year is found by its start date, and IfNull turns a missing name into 'Null', so
            ' an unnamed year fails with a readable value.
            Assert.AreEqual("2027", Prova.Files(con, "Select IfNull(NomExercici, 'Null') From exercicis Where IdEmpresa=9111 And DataInici='2027-01-01'"))
            Assert.AreEqual("Tancat", Prova.Escalar(con, "Select EstatExercici From exercicis Where IdEmpresa=9111 And NomExercici='2026'"))
        End Sub

        ''' <summary>
        ''' When the opening entries of 2027 can't be written (the server refuses them, as a failed write
        ''' midway would), 2026 stays open with its entries, as before the closing.
        ''' </summary>
        <Test>
        Public Sub Tancament_OberturaRefusadaNoTancaLExercici()
            Any2026()
            con.ExecutaInsert("Update configuracio Set CompteGuany=Null Where IdEmpresa=9111")
            ' The trigger refuses only company 9111's inserts into 2027; Sqlstate 45000 raises a
            ' user-defined error, so writes to 2026 still pass.
            con.ExecutaInsert("Create Trigger prova9111 Before Insert On major For Each Row Begin If New.IdEmpresa=9111 And New.NomExercici='2027' Then Signal Sqlstate '45000' Set Message_Text='Escriptura refusada'; End If; End")
            Try
                Dim f As New Tancament.Tancament()
                f.TancarAplicacio = False
                f.passarCon(con)
                dialegs.Accio = AddressOf IniciaTancament
                f.Show()
                Prova.Espera(1500)
            Finally
                ' Finally drops the trigger even if the closing throws, so later tests can write
                ' 2027 again.
                con.ExecutaInsert("Drop Trigger prova9111")
            End Try
            CollectionAssert.Contains(dialegs.Missatges, "No s'actualitzaran les dades de les operacions.")
            Assert.AreEqual("Obert", Prova.Escalar(con, "Select EstatExercici From exercicis Where IdEmpresa=9111 And NomExercici='2026'"))
            ' Every 2026 entry is still in state 'Diari'.
            Assert.AreEqual(0L, Prova.Escalar(con, "Select Count(*) From major Where IdEmpresa=9111 And NomExercici='2026' And EstatOperacio<>'Diari'"))
        End Sub

        ''' <summary>In a multicurrency company without the exchange gain and loss account the closing is refused and nothing changes.</summary>
        <Test>
        Public Sub Tancament_SenseCompteDePerduesIGuanysDeCanviNoTanca()
            Any2026()
            ' Multicurrency is switched on while the exchange account stays empty.
            con.ExecutaInsert("Update configuracio Set CompteGuany=Null, Multimoneda=1 Where IdEmpresa=9111")
            Dim f As New Tancament.Tancament()
            f.TancarAplicacio = False
            f.passarCon(con)
            ' The year dialog refuses (a message outside the timer's tick) and stays open: the user then closes it.
            dialegs.Accio = Sub(d As Form)
                                If d.Tag IsNot Nothing Then Return
                                d.Tag = "iniciat"
                                ' BeginInvoke posts the clicks to run after Accio returns; then
                                ' the dialog is closed, as the user would close it.
                                d.BeginInvoke(New MethodInvoker(Sub()
                                                                    Prova.Invoca(d, "TxtNomExercici_LostFocus", d, EventArgs.Empty)
                                                                    Prova.Invoca(d, "bIniciar_Click", d, EventArgs.Empty)
                                                                    d.Close()
                                                                End Sub))
                            End Sub
            f.Show()
            Prova.Espera(1500)
            CollectionAssert.Contains(dialegs.Missatges, "S'ha de configurar el compte de pèrdues i guanys de canvi")
            Assert.AreEqual("Obert", Prova.Escalar(con, "Select EstatExercici From exercicis Where IdEmpresa=9111 And NomExercici='2026'"))
            ' No entry in any year other than 2026 means no opening was written.
            Assert.AreEqual(0L, Prova.Escalar(con, "Select Count(*) From major Where IdEmpresa=9111 And NomExercici<>'2026'"))
        End Sub

        Private Function Exercicis() As MantenimentExercicis
            Dim f As New MantenimentExercicis()
            f.TancarAplicacio = False
            f.passarCon(con)
            f.Show()
            ' Waits the default time after Show, so the form has loaded before the test drives it.
            Prova.Espera()
            Return f
        End Function

        ''' <summary>
        ''' A new year 2027 is created with the chart, concepts, currencies and balance layout of the
        ''' current one; deleting it
        ''' first writes the company backup and then removes the year and its data.
        ''' </summary>
        <Test>
        Public Sub MantenimentExercicis_CreaIEsborraAmbCopia()
            Any2026()
            con.ExecutaInsert("Insert Into concepte (Clau, Concepte, IdEmpresa, NomExercici) Values ('CB', 'Cobrament', 9111, '2026')")
            con.ExecutaInsert("Insert Into balancap9 (Grup1, Intitulat, NomExercici, IdEmpresa) Values ('A', 'Actiu', '2026', 9111)")
            Dim creat, esborrat As Boolean
            ' Rows without a company are counted before, so the end of the test can compare the
            ' count and show none was added.
            Dim buides As Object = Prova.Escalar(con, "Select Count(*) From exercicis Where IdEmpresa Is Null")
            Dim f = Exercicis()
            AddHandler f.ExerciciCreat, Sub() creat = True
            f.TxtNomExercici.Text = "2027"
            ' LostFocus lets the form take 2027 as a new name before the dates are set.
            Prova.Invoca(f, "TxtNomExercici_LostFocus", f, EventArgs.Empty)
            f.DataInici.Value = New Date(2027, 1, 1)
            f.DataFinal.Value = New Date(2027, 12, 31)
            Prova.Invoca(f, "BTGuardaNouExercici_Click", f, EventArgs.Empty)
            Assert.IsTrue(creat)
            Assert.AreEqual("Obert", Prova.Escalar(con, "Select EstatExercici From exercicis Where IdEmpresa=9111 And NomExercici='2027'"))
            Assert.AreEqual(Prova.Escalar(con, "Select Count(*) From placompte Where IdEmpresa=9111 And NomExercici='2026'"),
                            Prova.Escalar(con, "Select Count(*) From placompte Where IdEmpresa=9111 And NomExercici='2027'"))
            ' Exactly one currency row is copied to 2027.
            Assert.AreEqual(1L, Prova.Escalar(con, "Select Count(*) From moneda Where IdEmpresa=9111 And NomExercici='2027'"))
            Assert.AreEqual("Cobrament", Prova.Escalar(con, "Select Concepte From concepte Where IdEmpresa=9111 And NomExercici='2027'"))
            Assert.AreEqual("Actiu", Prova.Escalar(con, "Select Intitulat From balancap9 Where IdEmpresa=9111 And NomExercici='2027'"))
            Assert.AreEqual("2026-01-01|2026-12-31", Prova.Files(con, "Select Date_Format(IniExercici, '%Y-%m-%d'), Date_Format(FiExercici, '%Y-%m-%d') From configuracio Where IdEmpresa=9111"), "the current year's dates stay configured")
            ' One 2027 entry is added beside the four of 2026, so the backup has 4 + 1 = 5 rows to
            ' hold.
            Prova.Apunt(con, 1, 1, "10/02/2027", "43000001", "5", "Null", "2027")

            ' The backup is looked for in EmpSuprimides beside the application.
            Dim copies As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "EmpSuprimides")
            ' Files are counted before the delete, 0 when the folder is missing, so exactly one
            ' new file is expected.
            Dim abans As Integer = If(IO.Directory.Exists(copies), IO.Directory.GetFiles(copies).Length, 0)
            f = Exercicis()
            AddHandler f.ExerciciEsborrat, Sub() esborrat = True
            f.TxtNomExercici.Text = "2027"
            ' LostFocus loads the existing 2027 before the delete.
            Prova.Invoca(f, "TxtNomExercici_LostFocus", f, EventArgs.Empty)
            Prova.Invoca(f, "TbTBorrar_Click", f, EventArgs.Empty)
            Assert.IsTrue(esborrat)
            Assert.AreEqual(0L, Prova.Escalar(con, "Select Count(*) From exercicis Where IdEmpresa=9111 And NomExercici='2027'"))
            Assert.AreEqual(0L, Prova.Escalar(con, "Select Count(*) From major Where IdEmpresa=9111 And NomExercici='2027'"))
            Assert.AreEqual(0L, Prova.Escalar(con, "Select Count(*) From placompte Where IdEmpresa=9111 And NomExercici='2027'"))
            ' The four 2026 entries stay.
            Assert.AreEqual(4L, Prova.Escalar(con, "Select Count(*) From major Where IdEmpresa=9111 And NomExercici='2026'"))
            Assert.AreEqual(buides, Prova.Escalar(con, "Select Count(*) From exercicis Where IdEmpresa Is Null"), "no blank row of the grid is saved")
            Assert.AreEqual("2026-01-01|2026-12-31", Prova.Files(con, "Select Date_Format(IniExercici, '%Y-%m-%d'), Date_Format(FiExercici, '%Y-%m-%d') From configuracio Where IdEmpresa=9111"), "not the deleted year's dates")
            ' The file with the latest write time is taken as the backup just written.
            Dim copia As String = IO.Directory.GetFiles(copies).OrderBy(Function(n) IO.File.GetLastWriteTime(n)).Last()
            Assert.AreEqual(abans + 1, IO.Directory.GetFiles(copies).Length)
            Dim xml As New DataSet
            xml.ReadXml(copia)
            ' Five rows, the four of 2026 plus the one of 2027, so the backup holds the whole
            ' company, not just the deleted year.
            Assert.AreEqual(5, xml.Tables("LlibreMajor").Rows.Count)
            ' Deleted so the folder doesn't grow with each run.
            IO.File.Delete(copia)
        End Sub

        ''' <summary>After New (Ctrl+N), an existing year typed in the name box is loaded.</summary>
        <Test>
        Public Sub MantenimentExercicis_DespresDeNouCarregaUnExerciciExistent()
            Dim f = Exercicis()
            ' Ctrl+N puts the form in new mode before an existing name is typed.
            Prova.Invoca(f, "MantenimentExercicis_KeyDown", f, New KeyEventArgs(Keys.Control Or Keys.N))
            f.TxtNomExercici.Text = "2026"
            Prova.Invoca(f, "TxtNomExercici_LostFocus", f, EventArgs.Empty)
            Assert.AreEqual(New Date(2026, 1, 1), f.DataInici.Value)
            Assert.AreEqual(New Date(2026, 12, 31), f.DataFinal.Value)
        End Sub

        ''' <summary>The rename dialog gives Yes and the new name only after the password check.</summary>
        <Test>
        Public Sub FrmCanviaNomExercici_NomNouDespresDeValidar()
            Dim f As New frmCanviaNomExercici(con, "2026")
            f.txtNouNomExerici.Text = "2026b"
            ' Accept is invoked from Shown, so ShowDialog returns whatever result the form sets.
            AddHandler f.Shown, Sub() Prova.Invoca(f, "bAcceptar_Click", f, EventArgs.Empty)
            Assert.AreEqual(DialogResult.Yes, f.ShowDialog())
            ' The new name is read from the form after it has closed.
            Assert.AreEqual("2026b", f.nouNomExercici)
        End Sub

        ''' <summary>
        ''' Reopening 2026 from 2027 removes the opening entries of 2027, opens 2026 and its entries
        ''' and drops its locked period.
        ''' </summary>
        <Test>
        Public Sub ObrirExercici_ReobreLAnterior()
            Any2026()
            ' All years and entries are closed first, as after a closing.
            con.ExecutaInsert("Update exercicis Set EstatExercici='Tancat' Where IdEmpresa=9111")
            con.ExecutaInsert("Update major Set EstatOperacio='Tancat' Where IdEmpresa=9111")
            con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9111, '2027-01-01', '2027-12-31', 'Obert', 'Complert', '2027')")
            ' A locked period of 2026, which the reopening must drop.
            con.ExecutaInsert("Insert Into periodes (IdEmpresa, NomExercici, DataInici, DataFinal) Values (9111, '2026', '2026-01-01', '2026-06-30')")
            ' Operation 0 dated 01/01/2027 is the opening entry and operation 3 an ordinary one;
            ' only operation 3 must survive.
            Prova.Apunt(con, 0, 1, "01/01/2027", "43000001", "1000", "Null", "2027")
            Prova.Apunt(con, 3, 1, "02/01/2027", "43000001", "7", "Null", "2027")
            ' The current year is set to 2027, so the year before it is 2026.
            GlobalVars.GV.GVNomExercici = "2027"
            Dim f As New ObrirExercici()
            f.passarCon(con)
            f.Show()
            Prova.Espera(1000)
            CollectionAssert.Contains(dialegs.Missatges, "Operacio realitzada correctament")
            Assert.AreEqual("Obert", Prova.Escalar(con, "Select EstatExercici From exercicis Where IdEmpresa=9111 And NomExercici='2026'"))
            Assert.AreEqual(0L, Prova.Escalar(con, "Select Count(*) From major Where IdEmpresa=9111 And NomExercici='2026' And EstatOperacio<>'Diari'"))
            ' Files returns the single remaining operation number, "3".
            Assert.AreEqual("3", Prova.Files(con, "Select Operacio From major Where IdEmpresa=9111 And NomExercici='2027'"))
            Assert.AreEqual(0L, Prova.Escalar(con, "Select Count(*) From periodes Where IdEmpresa=9111"))
        End Sub

        ''' <summary>
        ''' With no year before the current one (2026, while 2027 is closed) nothing is reopened and the
        ''' opening entries of 2026 stay.
        ''' </summary>
        <Test>
        Public Sub ObrirExercici_SenseExerciciAnteriorNoEsborraLObertura()
            Any2026()
            ' 2027 comes after the current year 2026, and no year lies before 2026.
            con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9111, '2027-01-01', '2027-12-31', 'Tancat', 'Complert', '2027')")
            ' Operation 0 of 2026 is the opening entry that must stay.
            Prova.Apunt(con, 0, 1, "01/01/2026", "43000001", "500", "Null")
            Dim f As New ObrirExercici()
            f.passarCon(con)
            f.Show()
            Prova.Espera(1000)
            CollectionAssert.Contains(dialegs.Missatges, "No hi ha cap exercici anterior per obrir")
            CollectionAssert.DoesNotContain(dialegs.Missatges, "Operacio realitzada correctament")
            Assert.AreEqual(1L, Prova.Escalar(con, "Select Count(*) From major Where IdEmpresa=9111 And NomExercici='2026' And Operacio=0"))
            Assert.AreEqual("Tancat", Prova.Escalar(con, "Select EstatExercici From exercicis Where IdEmpresa=9111 And NomExercici='2027'"))
        End Sub

        ''' <summary>The period of the current year is locked, and refused when it ends outside the year.</summary>
        <Test>
        Public Sub Periodes_TancaUnPeriodeDeLExercici()
            Dim f As New Periodes()
            f.passarCon(con)
            Prova.Espera()
            f.DataInici.Value = New Date(2026, 1, 1)
            ' An end date in 2027 lies outside the 2026 year, so saving is refused.
            f.DataFinal.Value = New Date(2027, 3, 31)
            Prova.Invoca(f, "TBBGuardar_Click", f, EventArgs.Empty)
            CollectionAssert.Contains(dialegs.Missatges, "Les dates del període han de ser iguals a l'exercici o estar dins d'aquest interval de temps.")
            f.DataFinal.Value = New Date(2026, 3, 31)
            Prova.Invoca(f, "TBBGuardar_Click", f, EventArgs.Empty)
            ' Dates come back in day/month culture format with the time "0:00:00".
            Assert.AreEqual("01/01/2026 0:00:00|31/03/2026 0:00:00", Prova.Files(con, "Select DataInici, DataFinal From periodes Where IdEmpresa=9111 And NomExercici='2026'"))
        End Sub
    End Class

End Namespace
