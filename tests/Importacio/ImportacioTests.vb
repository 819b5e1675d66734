Imports NUnit.Framework
Imports ClassesBd
Imports Importacio

Namespace ProvesImportacio

    ''' <summary>Company export and restore, and the external imports, on company 9111.</summary>
    <TestFixture>
    Public Class ImportacioTests
        Private con As UtilitatsBD
        Private dialegs As Dialegs
        ''' <summary>
        ''' Temp folder for this test alone, made unique by a GUID. The imports read their input
        ''' files here and write their incidents files here, and TearDown deletes it with all its
        ''' contents.
        ''' </summary>
        Private carpeta As String

        <SetUp>
        Public Sub Preparar()
            ' The N format gives 32 hex digits without hyphens, so the folder name has no
            ' separators.
            carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "hg9111_" & Guid.NewGuid.ToString("N"))
            IO.Directory.CreateDirectory(carpeta)
            ' Prova.Prepara receives the folder and returns the connection that the whole test
            ' uses.
            con = Prova.Prepara(carpeta)
            dialegs = New Dialegs()
        End Sub

        <TearDown>
        Public Sub Netejar()
            dialegs.Dispose()
            ' ToList copies the forms before any is disposed. Only forms from the Importacio
            ' assembly are disposed, and other open forms are left alone.
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                If f.GetType().Assembly.GetName().Name = "Importacio" Then f.Dispose()
            Next
            ' Data is removed while the connection is open. Then it is closed, and the folder is
            ' deleted recursively last.
            Prova.Esborra(con)
            con.TancaCon()
            IO.Directory.Delete(carpeta, True)
        End Sub

        ''' <summary>
        ''' Seeds company 9111 with one balanced operation (1234.56 debit on 43000001 and the same
        ''' credit on sales), its due date, a period, a concept, a journal, and one row in each of
        ''' two balance tables.
        ''' </summary>
        Private Sub Dades()
            ' The third argument is the parent account, as the CompteSuperior check of the
            ' SuEnlace test shows. Account 4 has parent 0 and is a top-level group.
            Prova.Compte(con, 4, 0, "Creditors i deutors")
            Prova.Compte(con, 43000001, 4, "Client u")
            Prova.Compte(con, 70000000, 0, "Vendes")
            ' Dates are dd/MM/yyyy strings, and the side that has no amount is given as Null.
            Prova.Apunt(con, 1, 1, "15/03/2026", "43000001", "1234.56", "Null")
            Prova.Apunt(con, 1, 2, "15/03/2026", "70000000", "Null", "1234.56")
            con.ExecutaInsert("Insert Into venciment (compte, Data, Operacio, Apunt, Concepte, Debit, Import, IdEmpresa, FormaPagament, NomExercici) Values " &
                              "(43000001, '15/04/2026', 1, '1', 'Factura 1', 1234.56, 1234.56, 9111, 20, '2026')")
            con.ExecutaInsert("Insert Into periodes (IdEmpresa, NomExercici, DataInici, DataFinal) Values (9111, '2026', '2026-01-01', '2026-03-31')")
            con.ExecutaInsert("Insert Into concepte (Clau, Concepte, IdEmpresa, NomExercici, IGIValor) Values ('IV', 'Venda amb IGI', 9111, '2026', 4.5)")
            con.ExecutaInsert("Insert Into diari (Diari, Designacio, Nom, IdEmpresa) Values (1, 'General', 'General', 9111)")
            ' The same row goes into both balance tables, with a title that names its table, so
            ' each comes back distinguishable.
            For Each taula In {"balancactiupassiu", "balancap9"}
                con.ExecutaInsert("Insert Into " & taula & " (Grup1, Intitulat, ComptesPositius, NomExercici, IdEmpresa) Values ('A', 'Actiu " & taula & "', '2,3', '2026', 9111)")
            Next
        End Sub

        ''' <summary>
        ''' The company is exported, its data changed, and restored from the export through the form:
        ''' the ledger, chart, due dates, periods, years, concepts, journals and balance layouts come
        ''' back as they were.
        ''' </summary>
        <Test>
        Public Sub ExportarIRecuperar_TornaLesMateixesDades()
            Dades()
            ' Each query filters on 9111, and where needed orders its rows, so Prova.Files gives
            ' identical text before the export and after the restore.
            Dim consultes As String() = {
                "Select Operacio, Apunt, Dates, Compte, Debit, Credit, EstatOperacio, NomExercici, Concepte From major Where IdEmpresa=9111 Order By Operacio, Apunt",
                "Select Compte, Designacio, CompteSuperior, NomExercici From placompte Where IdEmpresa=9111 Order By Compte",
                "Select compte, Data, Debit, Import From venciment Where IdEmpresa=9111",
                "Select DataInici, DataFinal From periodes Where IdEmpresa=9111",
                "Select DataInici, DataFinal, EstatExercici, NomExercici From exercicis Where IdEmpresa=9111",
                "Select id, NomMoneda, Valor From moneda Where IdEmpresa=9111",
                "Select Clau, Concepte, Imports, IGIValor From concepte Where IdEmpresa=9111",
                "Select Diari, Designacio, Nom From diari Where IdEmpresa=9111",
                "Select Grup1, Intitulat, ComptesPositius, NomExercici From balancactiupassiu Where IdEmpresa=9111",
                "Select Grup1, Intitulat, ComptesPositius, NomExercici From balancap9 Where IdEmpresa=9111"}
            ' Snapshot of every query, taken before the export.
            Dim abans As String() = consultes.Select(Function(s) Prova.Files(con, s)).ToArray()

            Dim fitxer As String = IO.Path.Combine(carpeta, "Empresa9111.XML")
            ' exportarOk must succeed. The file then holds exactly the two ledger lines and the
            ' one due date seeded by Dades.
            Assert.IsTrue(New ExportarEmpresa(con).exportarOk(fitxer, Prova.Emp))
            Dim xml As New DataSet
            xml.ReadXml(fitxer)
            Assert.AreEqual(2, xml.Tables("LlibreMajor").Rows.Count)
            Assert.AreEqual(1, xml.Tables("Venciment").Rows.Count)

            ' After the export the year end moves, the second ledger line goes, chart and balance
            ' titles change and the periods are deleted. The restore must undo each of these.
            con.ExecutaInsert("Update configuracio Set FiExercici='2025-12-31' Where IdEmpresa=9111")
            con.ExecutaInsert("Delete From major Where IdEmpresa=9111 And Apunt=2")
            con.ExecutaInsert("Update placompte Set Designacio='Canviat' Where IdEmpresa=9111")
            con.ExecutaInsert("Delete From periodes Where IdEmpresa=9111")
            con.ExecutaInsert("Update balancap9 Set Intitulat='Canviat' Where IdEmpresa=9111")

            Dim f As New ImportacioHermes()
            f.passarCon(con)
            f.Show()
            Prova.Espera()
            Assert.IsTrue(f.Visible)
            ' Any dialog that appears answers the open-file dialog with the exported file.
            dialegs.Accio = Sub(d As Form) Prova.TriaFitxer(f.ObrirFitxerDialog, fitxer)
            ' recuperaEmpresa gets an empty string, and the file comes from the dialog answered
            ' just above.
            Prova.Invoca(f, "recuperaEmpresa", "")
            Prova.Espera()
            ' The restore stops at the year picker, and choosing the first entry completes it.
            Assert.IsTrue(f.CBExercicis.Visible)
            f.CBExercicis.SelectedIndex = 0
            Prova.Espera()

            For i As Integer = 0 To consultes.Length - 1
                Assert.AreEqual(abans(i), Prova.Files(con, consultes(i)), consultes(i))
            Next
            ' The year end returns to 31/12/2026 from the 2025-12-31 written after the export.
            Assert.AreEqual(New Date(2026, 12, 31), Prova.Escalar(con, "Select FiExercici From configuracio Where IdEmpresa=9111"))
        End Sub

        ''' <summary>Exports company 9111 and restores it from that file through the form, up to the year picker.</summary>
        Private Function Recupera() As ImportacioHermes
            Dim fitxer As String = IO.Path.Combine(carpeta, "Empresa9111.XML")
            ' Each call writes a fresh export to the same path, overwriting any earlier one.
            Assert.IsTrue(New ExportarEmpresa(con).exportarOk(fitxer, Prova.Emp))
            Dim f As New ImportacioHermes()
            f.passarCon(con)
            f.Show()
            Prova.Espera()
            dialegs.Accio = Sub(d As Form) Prova.TriaFitxer(f.ObrirFitxerDialog, fitxer)
            Prova.Invoca(f, "recuperaEmpresa", "")
            Prova.Espera()
            ' The form is returned with the picker shown and no year chosen, so the caller decides
            ' which pick completes the restore.
            Assert.IsTrue(f.CBExercicis.Visible)
            Return f
        End Function

        ''' <summary>With two fiscal years in the file the restore waits for the user's pick, also while the list is open, and sets the picked year.</summary>
        <Test>
        Public Sub Recuperar_EscriuLExerciciTriat()
            Dades()
            ' A closed 2025 year is added before the export, so the file carries two years and the
            ' picker offers a real choice.
            con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9111, '2025-01-01', '2025-12-31', 'Tancat', 'Complert', '2025')")
            Dim f As ImportacioHermes = Recupera()
            ' Opening the drop-down must not count as a pick. Espera lets the form react before
            ' SelectedIndex is checked.
            f.CBExercicis.DroppedDown = True
            Prova.Espera()
            Assert.AreEqual(-1, f.CBExercicis.SelectedIndex, "Opening the list picks no year")
            f.CBExercicis.DroppedDown = False
            ' FindStringExact finds the 2025 entry by its text, whatever the order of the list.
            f.CBExercicis.SelectedIndex = f.CBExercicis.FindStringExact("2025")
            Prova.Espera()

            ' The picked year's bounds, 2025-01-01 and 2025-12-31, end up in configuracio, and its
            ' name becomes the current year.
            Assert.AreEqual(New Date(2025, 1, 1), Prova.Escalar(con, "Select IniExercici From configuracio Where IdEmpresa=9111"))
            Assert.AreEqual(New Date(2025, 12, 31), Prova.Escalar(con, "Select FiExercici From configuracio Where IdEmpresa=9111"))
            Assert.AreEqual("2025", GlobalVars.GV.GVNomExercici)
        End Sub

        ''' <summary>Loading the official balance layouts again, after the company's rows are gone, leaves each table empty.</summary>
        <Test>
        Public Sub CarregarBalancosOficials_SegonaCarrega()
            Dim f As New ImportacioHermes()
            f.passarCon(con)
            ' Tables balancap7 to balancap10 are checked in turn, each seeded with one row so that
            ' the first load has data.
            For Each n As String In {"7", "8", "9", "10"}
                con.ExecutaInsert("Insert Into balancap" & n & " (Grup1, Intitulat, ComptesPositius, NomExercici, IdEmpresa) Values ('A', 'Actiu', '2', '2026', 9111)")
                ' The first load must report success while the row exists.
                Assert.IsTrue(CBool(Prova.Invoca(f, "omplirDsBalancAP" & n)))
                con.ExecutaInsert("Delete From balancap" & n & " Where IdEmpresa=9111")
                ' The second load runs after the rows are deleted, and its result is ignored. The
                ' DataSet must then be empty, so no row may survive from the first load.
                Prova.Invoca(f, "omplirDsBalancAP" & n)
                Assert.AreEqual(0, CType(Prova.Camp(f, "DsBalancAP" & n), DataSet).Tables("BalancAP" & n).Rows.Count, "balancap" & n)
            Next
        End Sub

        ''' <summary>A SuEnlace.DAT record: 254 spaces with each (position, text) written over them.</summary>
        Private Shared Function Registre(ParamArray camps As Object()) As String
            ' Positions are 1-based as in the record layout, so 1 is subtracted for the array
            ' index. For example, (16, "43000001") fills characters 16 to 23, which are indexes 15
            ' to 22.
            Dim r As Char() = Space(254).ToCharArray()
            ' Arguments come in position and text pairs. An odd count fails on camps(i + 1), text
            ' running past character 254 makes CopyTo throw, and a later pair overwrites an
            ' earlier one where they overlap.
            For i As Integer = 0 To camps.Length - 1 Step 2
                CStr(camps(i + 1)).ToCharArray().CopyTo(r, CInt(camps(i)) - 1)
            Next
            Return New String(r)
        End Function

        Private Sub Importa()
            ' The external-import form is built and never shown. The Espera calls let queued work
            ' finish before and after the import, so assertions see a finished import.
            Dim f As New ImportacioExterior()
            f.passarCon(con)
            Prova.Espera()
            Prova.Invoca(f, "BTImportar_Click", f, EventArgs.Empty)
            Prova.Espera()
        End Sub

        ''' <summary>A ledger line of operation 1 of a G2Hermes XML; an empty concept leaves out its element.</summary>
        Private Function LiniaMajor(ByVal compte As String, ByVal concepte As String, ByVal camps As String) As String
            ' Operation 1, the date, company 9111 and currency 1 are fixed. camps is appended
            ' unchanged, so it carries the amounts and any extra element such as IGIValor.
            Return "<LlibreMajor><Operacio>1</Operacio><Dates>10/03/2026</Dates><Compte>" & compte & "</Compte>" &
                If(concepte = "", "", "<Concepte>" & concepte & "</Concepte>") & "<IdEmpresa>9111</IdEmpresa><Moneda>1</Moneda>" & camps & "</LlibreMajor>"
        End Function

        Private Sub PlaBase()
            ' Groups 4, 43, 7, 70 and 47 are top-level. The three detail accounts below hang from
            ' 43, 70 and 47, and 47700000 receives the sales tax lines.
            For Each c In {4, 43, 7, 70, 47}
                Prova.Compte(con, c, 0, "Grup " & c)
            Next
            Prova.Compte(con, 43000001, 43, "Client u")
            Prova.Compte(con, 70000000, 70, "Vendes")
            Prova.Compte(con, 47700000, 47, "IGI repercutit")
        End Sub

        ''' <summary>
        ''' An A3 SuEnlace.DAT with a new client account, a sales invoice (total, base and 21% tax)
        ''' and its due date converts and imports: the account, a balanced operation with the tax and
        ''' its rate on the sales tax account, and the due date.
        ''' </summary>
        <Test>
        Public Sub ImportacioExterior_SuEnlaceDat()
            PlaBase()
            ' Type C creates client 43000002. Type 1 is the client line with 121 on the debit (D
            ' at 100). Type 9 is the sales line with 100 credit, base 100 at 117, rate 21.00 at
            ' 131, tax 21 at 136 and Impreso 01 at 188. Type V is the due date 15/04/2026 for 121.
            IO.File.WriteAllLines(IO.Path.Combine(carpeta, "suenlace.DAT"), {
                Registre(1, "5", 2, "09111", 7, "20260310", 15, "C", 16, "43000002", 28, "Client dos", 73, "A123456B", 87, "Carrer Major 1", 117, "Andorra la Vella"),
                Registre(1, "5", 2, "09111", 7, "20260310", 15, "1", 16, "43000002", 28, "Client dos", 58, "1", 59, "F0001", 69, "I", 70, "Factura F0001",
                         100, "D", 101, "+0000000121.00", 253, "E", 254, "N"),
                Registre(1, "5", 2, "09111", 7, "20260310", 15, "9", 16, "70000000", 28, "Vendes", 58, "1", 59, "F0001", 69, "U", 70, "Factura F0001",
                         100, "H", 101, "+0000000100.00", 117, "+0000000100.00", 131, "21.00", 136, "+0000000021.00", 188, "01", 253, "E", 254, "N"),
                Registre(1, "5", 2, "09111", 7, "20260415", 15, "V", 16, "43000002", 28, "Client dos", 58, "C", 59, "F0001", 70, "Venciment F0001",
                         100, "+0000000121.00", 114, "20260310", 253, "E", 254, "N")})
            Importa()

            ' The new account is saved with its name and parent group 43.
            Assert.AreEqual("Client dos|43", Prova.Files(con, "Select Designacio, CompteSuperior From placompte Where IdEmpresa=9111 And Compte=43000002"))
            ' The sales record gives two ledger lines: base 100 on sales, and tax 21 on 47700000
            ' carrying the rate 21. Debit 121 equals credit 100 + 21, so the operation is posted
            ' as Diari.
            Assert.AreEqual("43000002|121||Diari|10/03/2026|" & vbLf & "70000000||100|Diari|10/03/2026|" & vbLf & "47700000||21|Diari|10/03/2026|21",
                            Prova.Files(con, "Select Compte, Debit, Credit, EstatOperacio, Dates, IGIValor From major Where IdEmpresa=9111 Order By Apunt"))
            Assert.AreEqual("43000002|15/04/2026|121", Prova.Files(con, "Select compte, Data, Import From venciment Where IdEmpresa=9111"))
            ' The processed file is moved to Anteriors. EndsWith is case-sensitive, so the moved
            ' file must end in Suenlace.DAT with a capital S, unlike the suenlace.DAT written
            ' here.
            Assert.IsTrue(IO.Directory.GetFiles(IO.Path.Combine(carpeta, "Anteriors")).Any(Function(n) n.EndsWith("Suenlace.DAT")))
        End Sub

        ''' <summary>
        ''' A SuEnlace.DAT of due dates alone, the first one paid in the same file: the paid one
        ''' is not saved and the next one is.
        ''' </summary>
        <Test>
        Public Sub ImportacioExterior_VencimentPagatAlMateixFitxer()
            PlaBase()
            ' The three records differ only in type (V for a due date, B for its payment), date,
            ' document and amount.
            Dim venciment = Function(tipus As String, data As String, doc As String, import As String) Registre(1, "5", 2, "09111", 7, data, 15, tipus, 16, "43000001", 28, "Client u",
                                                                                                          58, "C", 59, doc, 70, "Venciment " & doc, 100, import, 114, "20260310", 253, "E", 254, "N")
            IO.File.WriteAllLines(IO.Path.Combine(carpeta, "suenlace.DAT"), {
                venciment("V", "20260415", "F0001", "+0000000121.00"),
                venciment("B", "20260415", "F0001", "+0000000121.00"),
                venciment("V", "20260515", "F0002", "+0000000050.25")})
            Importa()

            ' F0001's V is cancelled by its B in the same file, so only F0002 remains. Its 50.25
            ' appears as 50,25 in the text Prova.Files returns.
            Assert.AreEqual("43000001|15/05/2026|50,25", Prova.Files(con, "Select compte, Data, Import From venciment Where IdEmpresa=9111"))
        End Sub

        ''' <summary>A SuEnlace.DAT invoice paid in two instalments saves each instalment once.</summary>
        <Test>
        Public Sub ImportacioExterior_FacturaEnDosVenciments()
            PlaBase()
            ' Two V records of one invoice, 60 and 61, which add up to its 121.
            Dim venciment = Function(data As String, import As String) Registre(1, "5", 2, "09111", 7, data, 15, "V", 16, "43000001", 28, "Client u",
                                                                               58, "C", 59, "F0001", 70, "Venciment F0001", 100, import, 114, "20260310", 253, "E", 254, "N")
            IO.File.WriteAllLines(IO.Path.Combine(carpeta, "suenlace.DAT"), {
                Registre(1, "5", 2, "09111", 7, "20260310", 15, "1", 16, "43000001", 28, "Client u", 58, "1", 59, "F0001", 69, "I", 70, "Factura F0001",
                         100, "D", 101, "+0000000121.00", 253, "E", 254, "N"),
                Registre(1, "5", 2, "09111", 7, "20260310", 15, "9", 16, "70000000", 28, "Vendes", 58, "1", 59, "F0001", 69, "U", 70, "Factura F0001",
                         100, "H", 101, "+0000000121.00", 253, "E", 254, "N"),
                venciment("20260415", "+0000000060.00"), venciment("20260515", "+0000000061.00")})
            Importa()

            ' Ordered by id, each instalment appears once with its own date, and a repeated save
            ' would show more rows.
            Assert.AreEqual("15/04/2026|60" & vbLf & "15/05/2026|61", Prova.Files(con, "Select Data, Import From venciment Where IdEmpresa=9111 Order By id"))
        End Sub

        ''' <summary>A SuEnlace.DAT invoice whose tax line has a blank rate and a blank base imports all its lines, the tax without either.</summary>
        <Test>
        Public Sub ImportacioExterior_SuEnlaceDatSenseTipusNiBase()
            PlaBase()
            ' The tax record has no base at 117 and no rate at 131, only the tax 21 at 136.
            IO.File.WriteAllLines(IO.Path.Combine(carpeta, "suenlace.DAT"), {
                Registre(1, "5", 2, "09111", 7, "20260310", 15, "1", 16, "43000001", 28, "Client u", 58, "1", 59, "F0002", 69, "I", 70, "Factura F0002",
                         100, "D", 101, "+0000000121.00", 253, "E", 254, "N"),
                Registre(1, "5", 2, "09111", 7, "20260310", 15, "9", 16, "70000000", 28, "Vendes", 58, "1", 59, "F0002", 69, "U", 70, "Factura F0002",
                         100, "H", 101, "+0000000100.00", 136, "+0000000021.00", 188, "01", 253, "E", 254, "N")})
            Importa()

            ' The tax line still goes to 47700000, with the rate and base columns empty. Debit 121
            ' equals credit 100 + 21.
            Assert.AreEqual("43000001|121|||" & vbLf & "70000000||100||" & vbLf & "47700000||21||",
                            Prova.Files(con, "Select Compte, Debit, Credit, IGIValor, BaseImponible From major Where IdEmpresa=9111 Order By Apunt"))
        End Sub

        ''' <summary>
        ''' A G2HermesExcel.xlsx with one invoice (client debit with a due date, sales credit) is read
        ''' through the Excel stand-in and imported: a balanced operation, its due date, and the
        ''' spreadsheet moved to AnteriorsExcel.
        ''' </summary>
        <Test>
        Public Sub ImportacioExterior_Excel()
            PlaBase()
            ' The workbook is built in memory with NPOI and saved as G2HermesExcel.xlsx in the
            ' test folder, where the import looks for it.
            Dim llibre As New NPOI.XSSF.UserModel.XSSFWorkbook
            Dim full = llibre.CreateSheet("HermesG2")
            Dim data = llibre.CreateCellStyle()
            ' Date cells get a dd/mm/yyyy format so that they are stored and read as dates.
            data.DataFormat = llibre.CreateDataFormat().GetFormat("dd/mm/yyyy")
            ' Row 0 is a header with Compte in column C, and data starts at row 1.
            full.CreateRow(0).CreateCell(2).SetCellValue("Compte")
            Dim fila = full.CreateRow(1)
            ' Zero-based columns as used here: A operation 7, B date, C account, E concept, F
            ' debit, G credit, K due date.
            fila.CreateCell(0).SetCellValue(7)
            fila.CreateCell(1).SetCellValue(New Date(2026, 3, 20))
            fila.GetCell(1).CellStyle = data
            fila.CreateCell(2).SetCellValue("43000001")
            fila.CreateCell(4).SetCellValue("Factura 7")
            fila.CreateCell(5).SetCellValue(121.5)
            fila.CreateCell(10).SetCellValue(New Date(2026, 4, 20))
            fila.GetCell(10).CellStyle = data
            ' The second line has no operation or date, only an account, a concept and a 121.5
            ' credit.
            fila = full.CreateRow(2)
            fila.CreateCell(2).SetCellValue("70000000")
            fila.CreateCell(4).SetCellValue("Factura 7")
            fila.CreateCell(6).SetCellValue(121.5)
            Using sortida As New IO.FileStream(IO.Path.Combine(carpeta, "G2HermesExcel.xlsx"), IO.FileMode.Create)
                llibre.Write(sortida)
            End Using
            Importa()

            ' Both lines are posted as Diari with 121.5 on each side. The account names Client u
            ' and Vendes come from the chart.
            Assert.AreEqual("43000001|121,5||Diari|Client u" & vbLf & "70000000||121,5|Diari|Vendes",
                            Prova.Files(con, "Select Compte, Debit, Credit, EstatOperacio, DescCompte From major Where IdEmpresa=9111 Order By Apunt"))
            ' The due date 20/04/2026 is taken from column K of the debit row.
            Assert.AreEqual("43000001|20/04/2026|121,5", Prova.Files(con, "Select compte, Data, Import From venciment Where IdEmpresa=9111"))
            ' After the import the spreadsheet is moved into AnteriorsExcel under the same name.
            Assert.IsTrue(IO.File.Exists(IO.Path.Combine(carpeta, "AnteriorsExcel", "G2HermesExcel.xlsx")))
        End Sub

        ''' <summary>
        ''' A SuEnlace.DAT operation in two currencies takes each line's exchange rate from the
        ''' company's currencies and gets its exchange-difference entries, each on the side opposite
        ''' to its line.
        ''' </summary>
        <Test>
        Public Sub ImportacioExterior_SuEnlaceDatEnDivisa()
            PlaBase()
            Prova.Compte(con, 57000000, 5, "Caixa")
            ' Currency 2, USD, has rate 1.5 for company 9111 in year 2026.
            con.ExecutaInsert("Insert Into moneda (id, Simbol, NomMoneda, Valor, IdEmpresa, NomExercici) Values (2, 'USD', 'Dolar', 1.5, 9111, '2026')")
            ' Position 197 carries the currency, 1 on the cash line and 2 on the client line, and
            ' both amounts are 100.
            IO.File.WriteAllLines(IO.Path.Combine(carpeta, "suenlace.DAT"), {
                Registre(1, "5", 2, "09111", 7, "20260312", 15, "0", 16, "57000000", 28, "Caixa", 59, "C0001", 69, "I", 70, "Cobrament en dolars",
                         100, "D", 101, "+0000000100.00", 197, "1", 200, "D", 253, "E", 254, "N"),
                Registre(1, "5", 2, "09111", 7, "20260312", 15, "0", 16, "43000001", 28, "Client u", 59, "C0001", 69, "U", 70, "Cobrament en dolars",
                         100, "H", 101, "+0000000100.00", 197, "2", 200, "D", 253, "E", 254, "N")})
            Importa()

            ' The cash line in currency 1 gets rate 1, and the client line in currency 2 gets 1.5
            ' from moneda. The exchange lines keyed TM and CM are left out here.
            Assert.AreEqual("57000000|1|1|100|" & vbLf & "43000001|2|1,5||100",
                            Prova.Files(con, "Select Compte, Moneda, Canvi, Debit, Credit From major Where IdEmpresa=9111 And Clau Not In ('TM', 'CM') Order By Apunt"))
            ' Two exchange-difference lines on 66800001: TM with 100 credit and CM with 100 debit.
            ' Order By Clau Desc lists TM first.
            Assert.AreEqual("66800001|TM||100" & vbLf & "66800001|CM|100|",
                            Prova.Files(con, "Select Compte, Clau, Debit, Credit From major Where IdEmpresa=9111 And Clau In ('TM', 'CM') Order By Clau Desc"))
        End Sub

        ''' <summary>An unbalanced last operation of a SuEnlace.DAT is posted as a draft, the balanced one before it to the journal.</summary>
        <Test>
        Public Sub ImportacioExterior_DarreraOperacioDescuadradaEsEsborrany()
            PlaBase()
            ' Each call makes one record. A0001 is 10 debit against 10 credit, and A0002 is 10
            ' debit against 5 credit.
            Dim apunt = Function(doc As String, compte As String, costat As String, import As String) Registre(1, "5", 2, "09111", 7, "20260312", 15, "0", 16, compte, 28, "Compte",
                                                                                                            59, doc, 69, "I", 70, "Apunt " & doc, 100, costat, 101, import, 253, "E", 254, "N")
            IO.File.WriteAllLines(IO.Path.Combine(carpeta, "suenlace.DAT"), {
                apunt("A0001", "43000001", "D", "+0000000010.00"), apunt("A0001", "70000000", "H", "+0000000010.00"),
                apunt("A0002", "43000001", "D", "+0000000010.00"), apunt("A0002", "70000000", "H", "+0000000005.00")})
            Importa()

            ' The balanced A0001 is posted as Diari. A0002, unbalanced by 5, is Esborrany on both
            ' of its lines.
            Assert.AreEqual("Apunt A0001|Diari" & vbLf & "Apunt A0001|Diari" & vbLf & "Apunt A0002|Esborrany" & vbLf & "Apunt A0002|Esborrany",
                            Prova.Files(con, "Select Concepte, EstatOperacio From major Where IdEmpresa=9111 Order By Operacio, Apunt"))
        End Sub

        ''' <summary>
        ''' An entry dated outside the company's years is not posted: it goes to the incidents file,
        ''' which the incidents form shows with the reason.
        ''' </summary>
        <Test>
        Public Sub ImportacioExterior_ApuntForaDExerciciVaAIncidencies()
            PlaBase()
            ' Both lines are dated 12/03/2025, outside the company's years.
            IO.File.WriteAllLines(IO.Path.Combine(carpeta, "suenlace.DAT"), {
                Registre(1, "5", 2, "09111", 7, "20250312", 15, "0", 16, "43000001", 28, "Client u", 59, "A0001", 69, "I", 70, "Apunt de 2025",
                         100, "D", 101, "+0000000010.00", 253, "E", 254, "N"),
                Registre(1, "5", 2, "09111", 7, "20250312", 15, "0", 16, "70000000", 28, "Vendes", 59, "A0001", 69, "U", 70, "Apunt de 2025",
                         100, "H", 101, "+0000000010.00", 253, "E", 254, "N")})
            Dim mostrades As New List(Of String)
            ' When the incidents form appears, each row's account and reason are collected, and
            ' the form is closed with its own button.
            dialegs.Accio = Sub(d As Form)
                                If TypeOf d Is IncidenciesImportacio Then
                                    For Each fila As DataRow In CType(Prova.Camp(d, "DsInci"), DsGeneral).LlibreMajor.Rows
                                        mostrades.Add(fila("Compte").ToString & " " & fila("DescripcioIncidencia").ToString)
                                    Next
                                    CType(d, IncidenciesImportacio).BTTancar.PerformClick()
                                End If
                            End Sub
            Importa()

            ' Nothing is posted. Both lines are shown with their reason and written to
            ' IncidenciesG2Hermes9111.XML in the folder, a name that carries the company id.
            Assert.AreEqual(0L, Prova.Escalar(con, "Select Count(*) From major Where IdEmpresa=9111"))
            Assert.AreEqual(2, mostrades.Count)
            StringAssert.StartsWith("43000001 ", mostrades(0))
            Dim inci As New DataSet
            inci.ReadXml(IO.Path.Combine(carpeta, "IncidenciesG2Hermes9111.XML"))
            Assert.AreEqual(2, inci.Tables("LlibreMajor").Rows.Count)
        End Sub

        ''' <summary>
        ''' A G2Hermes XML whose ledger lines the database refuses (a tax rate of NaN) posts none of them:
        ''' they go to the incidents file, which the incidents form shows.
        ''' </summary>
        <Test>
        Public Sub ImportacioExterior_ApuntsRebutjatsVanAIncidencies()
            PlaBase()
            ' Three lines of one invoice. Only the tax line is invalid, with a NaN IGIValor that
            ' the database refuses.
            IO.File.WriteAllText(IO.Path.Combine(carpeta, "G2Hermes9111.XML"), "<NewDataSet>" & LiniaMajor("43000001", "Factura F0003", "<Debit>121</Debit>") &
                LiniaMajor("70000000", "Factura F0003", "<Credit>100</Credit>") & LiniaMajor("47700000", "Factura F0003", "<Credit>21</Credit><IGIValor>NaN</IGIValor>") & "</NewDataSet>")
            Dim mostrades As Integer
            dialegs.Accio = Sub(d As Form)
                                If TypeOf d Is IncidenciesImportacio Then
                                    mostrades = CType(Prova.Camp(d, "DsInci"), DsGeneral).LlibreMajor.Rows.Count
                                    CType(d, IncidenciesImportacio).BTTancar.PerformClick()
                                End If
                            End Sub
            Importa()

            ' None of the three lines is posted, not only the refused one, and all three are shown
            ' and written as incidents.
            Assert.AreEqual(0L, Prova.Escalar(con, "Select Count(*) From major Where IdEmpresa=9111"))
            Assert.AreEqual(3, mostrades)
            Dim inci As New DataSet
            inci.ReadXml(IO.Path.Combine(carpeta, "IncidenciesG2Hermes9111.XML"))
            Assert.AreEqual(3, inci.Tables("LlibreMajor").Rows.Count)
        End Sub

        ''' <summary>A G2Hermes XML whose ledger lines carry no concept posts them, without a concept.</summary>
        <Test>
        Public Sub ImportacioExterior_ApuntsSenseConcepte()
            PlaBase()
            ' An empty concept makes LiniaMajor leave out the Concepte element, and the lines are
            ' still posted with an empty concept.
            IO.File.WriteAllText(IO.Path.Combine(carpeta, "G2Hermes9111.XML"), "<NewDataSet>" & LiniaMajor("43000001", "", "<Debit>121</Debit>") &
                LiniaMajor("70000000", "", "<Credit>121</Credit>") & "</NewDataSet>")
            Importa()

            Assert.AreEqual("43000001|121||" & vbLf & "70000000||121|",
                            Prova.Files(con, "Select Compte, Debit, Credit, Concepte From major Where IdEmpresa=9111 Order By Apunt"))
        End Sub

        ''' <summary>An account of a G2Hermes XML whose update the database refuses is not saved, and the import says why.</summary>
        <Test>
        Public Sub ImportacioExterior_CompteRefusatEsMostra()
            PlaBase()
            ' The trigger raises SQLSTATE 45000 with a fixed text on any update of a 9111 account,
            ' so renaming the existing 43000001 fails.
            con.ExecutaInsert("Create Trigger prova9111 Before Update On placompte For Each Row Begin If New.IdEmpresa=9111 Then Signal Sqlstate '45000' Set Message_Text='Escriptura refusada'; End If; End")
            ' Finally drops the trigger even if the import throws, so it never outlives the test.
            Try
                IO.File.WriteAllText(IO.Path.Combine(carpeta, "G2Hermes9111.XML"),
                                     "<NewDataSet><PlaCompte><Compte>43000001</Compte><Designacio>Client nou nom</Designacio><IdEmpresa>9111</IdEmpresa></PlaCompte></NewDataSet>")
                Importa()
            Finally
                con.ExecutaInsert("Drop Trigger prova9111")
            End Try

            ' The database's refusal text must reach one of the messages. The joined messages
            ' serve as the failure text.
            Assert.IsTrue(dialegs.Missatges.Any(Function(m) m.Contains("Escriptura refusada")), String.Join(vbLf, dialegs.Missatges))
        End Sub

        ''' <summary>A new account of a G2Hermes XML that the database refuses goes to the incidents file.</summary>
        <Test>
        Public Sub ImportacioExterior_CompteNouRefusatVaAIncidencies()
            PlaBase()
            ' This trigger fires on insert, and 43000002 is a new account, so creating it fails.
            con.ExecutaInsert("Create Trigger prova9111 Before Insert On placompte For Each Row Begin If New.IdEmpresa=9111 Then Signal Sqlstate '45000' Set Message_Text='Escriptura refusada'; End If; End")
            ' The incidents form is closed as soon as it shows.
            dialegs.Accio = Sub(d As Form)
                                If TypeOf d Is IncidenciesImportacio Then CType(d, IncidenciesImportacio).BTTancar.PerformClick()
                            End Sub
            Try
                IO.File.WriteAllText(IO.Path.Combine(carpeta, "G2Hermes9111.XML"),
                                     "<NewDataSet><PlaCompte><Compte>43000002</Compte><Designacio>Client dos</Designacio><IdEmpresa>9111</IdEmpresa></PlaCompte></NewDataSet>")
                Importa()
            Finally
                con.ExecutaInsert("Drop Trigger prova9111")
            End Try

            Dim inci As New DataSet
            inci.ReadXml(IO.Path.Combine(carpeta, "IncidenciesG2Hermes9111.XML"))
            Assert.AreEqual("43000002", inci.Tables("PlaCompte").Rows(0)("Compte").ToString)
        End Sub

        ''' <summary>
        ''' A G2Hermes XML invoice whose due date the database refuses (an amount of NaN) posts the invoice
        ''' and sends the due date to the incidents file.
        ''' </summary>
        <Test>
        Public Sub ImportacioExterior_VencimentRebutjatVaAIncidencies()
            PlaBase()
            ' The ledger lines are valid, and only the due date has a NaN Import.
            IO.File.WriteAllText(IO.Path.Combine(carpeta, "G2Hermes9111.XML"), "<NewDataSet>" & LiniaMajor("43000001", "Factura F0004", "<Debit>121</Debit>") &
                LiniaMajor("70000000", "Factura F0004", "<Credit>121</Credit>") & "<Venciment><Compte>43000001</Compte><Data>15/04/2026</Data><Operacio>1</Operacio>" &
                "<Concepte>Factura F0004</Concepte><Debit>121</Debit><Xec>0</Xec><Clau>V</Clau><Import>NaN</Import><IdEmpresa>9111</IdEmpresa><FormaPagament>20</FormaPagament></Venciment></NewDataSet>")
            dialegs.Accio = Sub(d As Form) If TypeOf d Is IncidenciesImportacio Then CType(d, IncidenciesImportacio).BTTancar.PerformClick()
            Importa()

            ' Both ledger lines are posted despite the refused due date.
            Assert.AreEqual(2L, Prova.Escalar(con, "Select Count(*) From major Where IdEmpresa=9111"))
            Dim inci As New DataSet
            inci.ReadXml(IO.Path.Combine(carpeta, "IncidenciesG2Hermes9111.XML"))
            Assert.AreEqual("43000001|15/04/2026", String.Join("|", inci.Tables("Venciment").Rows(0)("Compte"), inci.Tables("Venciment").Rows(0)("Data")))
        End Sub

        ''' <summary>A G2Hermes XML of due dates alone whose due date the database refuses (an amount of NaN) sends it to the incidents file.</summary>
        <Test>
        Public Sub ImportacioExterior_VencimentSolRebutjatVaAIncidencies()
            PlaBase()
            ' Operacio 0 and TipoRegistro V make this a due date with no ledger lines.
            IO.File.WriteAllText(IO.Path.Combine(carpeta, "G2Hermes9111.XML"), "<NewDataSet><Venciment><Compte>43000001</Compte><Data>15/04/2026</Data><Operacio>0</Operacio>" &
                "<Concepte>Factura F0005</Concepte><Debit>121</Debit><Xec>0</Xec><Clau>V</Clau><Import>NaN</Import><IdEmpresa>9111</IdEmpresa>" &
                "<FormaPagament>20</FormaPagament><TipoRegistro>V</TipoRegistro></Venciment></NewDataSet>")
            dialegs.Accio = Sub(d As Form) If TypeOf d Is IncidenciesImportacio Then CType(d, IncidenciesImportacio).BTTancar.PerformClick()
            Importa()

            Dim inci As New DataSet
            inci.ReadXml(IO.Path.Combine(carpeta, "IncidenciesG2Hermes9111.XML"))
            Assert.AreEqual("43000001|15/04/2026", String.Join("|", inci.Tables("Venciment").Rows(0)("Compte"), inci.Tables("Venciment").Rows(0)("Data")))
        End Sub

        ''' <summary>A G2Hermes XML invoice whose due date has no payment method saves the due date, as a transfer.</summary>
        <Test>
        Public Sub ImportacioExterior_VencimentSenseFormaPagament()
            PlaBase()
            ' The due date has no FormaPagament element.
            IO.File.WriteAllText(IO.Path.Combine(carpeta, "G2Hermes9111.XML"), "<NewDataSet>" & LiniaMajor("43000001", "Factura F0006", "<Debit>121</Debit>") &
                LiniaMajor("70000000", "Factura F0006", "<Credit>121</Credit>") & "<Venciment><Compte>43000001</Compte><Data>15/04/2026</Data><Operacio>1</Operacio>" &
                "<Concepte>Factura F0006</Concepte><Debit>121</Debit><Xec>0</Xec><Clau>V</Clau><Import>121</Import><IdEmpresa>9111</IdEmpresa></Venciment></NewDataSet>")
            Importa()

            ' The saved due date has FormaPagament 20.
            Assert.AreEqual("43000001|15/04/2026|121|20", Prova.Files(con, "Select compte, Data, Import, FormaPagament From venciment Where IdEmpresa=9111"))
        End Sub

        ''' <summary>
        ''' The tax line of a purchase invoice goes to the purchase tax account, or to the import tax
        ''' account when its Impreso is 06.
        ''' </summary>
        <Test>
        Public Sub ImportacioExterior_IGIDeCompresIImportacions()
            ' Purchase chart: top-level groups, a supplier, purchases, and the two tax accounts
            ' 47200000 and 47200006.
            For Each c In {4, 40, 47, 6, 60}
                Prova.Compte(con, c, 0, "Grup " & c)
            Next
            Prova.Compte(con, 40000001, 40, "Proveidor u")
            Prova.Compte(con, 60000000, 60, "Compres")
            Prova.Compte(con, 47200000, 47, "IGI suportat")
            Prova.Compte(con, 47200006, 47, "IGI importacions")
            ' The import tax account used for Impreso 06 is set in configuracio.
            con.ExecutaInsert("Update configuracio Set CompteICompresImportacio=47200006 Where IdEmpresa=9111")
            ' Each invoice has a supplier line with 121 credit (type 2) and a purchase line with
            ' 100 debit, base 100, rate 21, tax 21, and the given Impreso at position 188.
            Dim factura = Function(doc As String, impres As String) New String() {
                Registre(1, "5", 2, "09111", 7, "20260320", 15, "2", 16, "40000001", 28, "Proveidor u", 58, "2", 59, doc, 69, "I", 70, "Factura " & doc,
                         100, "H", 101, "+0000000121.00", 253, "E", 254, "N"),
                Registre(1, "5", 2, "09111", 7, "20260320", 15, "9", 16, "60000000", 28, "Compres", 58, "2", 59, doc, 69, "U", 70, "Factura " & doc,
                         100, "D", 101, "+0000000100.00", 117, "+0000000100.00", 131, "21.00", 136, "+0000000021.00", 188, impres, 253, "E", 254, "N")}
            ' P0001 with Impreso 01 and P0002 with Impreso 06 go into one file.
            IO.File.WriteAllLines(IO.Path.Combine(carpeta, "suenlace.DAT"), factura("P0001", "01").Concat(factura("P0002", "06")))
            Importa()

            ' Impreso 01 sends the tax to 47200000, and 06 sends it to the configured 47200006.
            ' Only accounts starting with 472 are listed, ordered by operation.
            Assert.AreEqual("Factura P0001|47200000" & vbLf & "Factura P0002|47200006",
                            Prova.Files(con, "Select Concepte, Compte From major Where IdEmpresa=9111 And Compte Like '472%' Order By Operacio"))
        End Sub

        ''' <summary>The menu's export asks for the file and writes the company's logo beside the XML, also when the
        ''' file's extension mixes the case.</summary>
        <TestCase("Copia9111.XML")>
        <TestCase("Copia9111.Xml")>
        Public Sub ExportarEmpresa_DesaElLogoAlCostat(nom As String)
            ' An 8 by 8 JPEG is made in memory, and its width of 8 later identifies the saved
            ' logo.
            Dim logo As New IO.MemoryStream
            Using imatge As New Bitmap(8, 8)
                imatge.Save(logo, Imaging.ImageFormat.Jpeg)
            End Using
            ' The image bytes are stored in RutaImatge through a parameter on the fixture's
            ' connection.
            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand("Update configuracio Set RutaImatge=@logo Where IdEmpresa=9111", con.myCon)
            cmd.Parameters.AddWithValue("@logo", logo.ToArray())
            cmd.ExecuteNonQuery()
            Dim f As New ExportarEmpresa(con)
            f.Show()
            Prova.Espera()
            Dim fitxer As String = IO.Path.Combine(carpeta, nom)
            ' The save dialog is answered with the test case's file name, ending in .XML or .Xml.
            dialegs.Accio = Sub(d As Form) Prova.TriaFitxer(f.SdGuardar, fitxer)
            f.BTAcceptar.PerformClick()
            Dim xml As New DataSet
            xml.ReadXml(fitxer)
            ' The export holds one fiscal year row.
            Assert.AreEqual(1, xml.Tables("Exercicis").Rows.Count)
            ' The logo is saved as Copia9111.jpg beside the XML in both cases, so the extension is
            ' replaced whatever its case.
            Assert.AreEqual(8, Image.FromFile(IO.Path.Combine(carpeta, "Copia9111.jpg")).Width)
        End Sub
    End Class

End Namespace
