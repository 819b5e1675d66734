Imports System.Reflection
Imports NUnit.Framework
Imports ClassesBd
Imports GlobalVars
Imports Balanc

Namespace ProvesBalanc

    ''' <summary>
    ''' The jobs of 003 Balanc through its own forms, on the rows of company 9003 (year 'B2026', and
    ''' 'B2025' before it): a chart of accounts with every level, an opening entry and three
    ''' operations, and balance definitions made by the tests.
    ''' </summary>
    <TestFixture, Apartment(Threading.ApartmentState.STA)>
    Public Class BalancTests
        ''' <summary>
        ''' Company code used by every row the fixture inserts and deletes; the SQL strings below
        ''' repeat 9003 as a literal, so a new code has to be changed in them as well.
        ''' </summary>
        Private Const Emp As Integer = 9003
        ''' <summary>
        ''' One connection per test. Preparar opens it, the helpers and every form reuse it (through
        ''' passarCon or the constructor), and Netejar closes it.
        ''' </summary>
        Private con As UtilitatsBD
        ''' <summary>
        ''' Its timer answers the message boxes and modal forms that open while a test pumps
        ''' messages; it is created after the data exists and disposed before the forms close.
        ''' </summary>
        Private dialegs As Dialegs

        <SetUp>
        Public Sub Preparar()
            con = New UtilitatsBD()
            ' Deletes first, so rows left by a run that stopped before Netejar cannot duplicate
            ' the rows inserted below.
            Esborrar()
            con.ExecutaInsert("Insert Into empreses (Codi_Empresa, Nom_Empresa, CIF) Values (9003, 'Empresa prova 9003', 'B9003')")
            con.ExecutaInsert("Insert Into configuracio (Multimoneda, IdEmpresa, CentreCost, IniExercici, FiExercici, PeuLlistats) Values (0, 9003, 0, '2026-01-01', '2026-12-31', 'Peu')")
            con.ExecutaInsert("Insert Into concepte (Clau, Concepte, Diari, IdEmpresa, NomExercici) Values ('1', 'Varis', 1, 9003, 'B2026')")
            ' B2025 is closed and serves only as the previous year in comparisons; B2026 is the
            ' open year the forms work on.
            con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9003, '2025-01-01', '2025-12-31', 'Tancat', 'Complert', 'B2025'), (9003, '2026-01-01', '2026-12-31', 'Obert', 'Complert', 'B2026')")
            For Each exercici As String In {"B2025", "B2026"}
                ' Each year gets its own currency 1 at rate 1, the currency code that every entry
                ' uses.
                con.ExecutaInsert("Insert Into moneda Values (1, 'EUR', 'Euro', 1, '2026-01-01', '', 9003, '" & exercici & "')")
                For Each compte As String In {"1", "10", "100", "10000001", "4", "43", "430", "43000001", "5", "57", "572", "57200001", "7", "70", "700", "70000001"}
                    ' Parent account: a one-digit group hangs from 0, an eight-digit subaccount
                    ' from its first three digits, and any other from itself without its last
                    ' digit; for example 43000001 → 430 → 43 → 4 → 0.
                    Dim superior As String = If(compte.Length = 1, "0", If(compte.Length = 8, compte.Substring(0, 3), compte.Substring(0, compte.Length - 1)))
                    con.ExecutaInsert("Insert Into placompte (Compte, Designacio, CompteSuperior, IdEmpresa, NomExercici) Values (" & compte & ", 'Compte " & compte & "', " & superior & ", 9003, '" & exercici & "')")
                Next
            Next
            ' Operation 0 is the opening entry: 500 to cash 57200001 against capital 10000001.
            ' Each operation debits its first entry and credits its second by the same amount.
            Apunt("B2026", 0, 1, "01/01/2026", "57200001", 500, Nothing, "Obertura")
            Apunt("B2026", 0, 2, "01/01/2026", "10000001", Nothing, 500, "Obertura")
            ' B2026 has a sale of 100 on 5 January, collected 60 in February and 40 in April; the
            ' tests' period, January to March, leaves the April collection out.
            Apunt("B2026", 1, 1, "05/01/2026", "43000001", 100, Nothing)
            Apunt("B2026", 1, 2, "05/01/2026", "70000001", Nothing, 100)
            Apunt("B2026", 2, 1, "10/02/2026", "57200001", 60, Nothing)
            Apunt("B2026", 2, 2, "10/02/2026", "43000001", Nothing, 60)
            Apunt("B2026", 3, 1, "15/04/2026", "57200001", 40, Nothing)
            Apunt("B2026", 3, 2, "15/04/2026", "43000001", Nothing, 40)
            ' B2025 has sales of 30 in February and 50 in June; only the 30 falls within January
            ' to March of the previous year.
            Apunt("B2025", 1, 1, "20/02/2025", "43000001", 30, Nothing)
            Apunt("B2025", 1, 2, "20/02/2025", "70000001", Nothing, 30)
            Apunt("B2025", 2, 1, "20/06/2025", "43000001", 50, Nothing)
            Apunt("B2025", 2, 2, "20/06/2025", "70000001", Nothing, 50)
            ' The forms read company, year and working date from these globals rather than from
            ' arguments, so they must be set before any form is built.
            GV.GVIdEmpresa = Emp
            GV.GVNomExercici = "B2026"
            GV.GVDates = New Date(2026, 6, 1)
            GV.GVModulsContr = "0000"
            dialegs = New Dialegs()
        End Sub

        <TearDown>
        Public Sub Netejar()
            ' Disposed first, so no tick acts on forms while they are being closed.
            dialegs.Dispose()
            ' The list is copied before the loop because closing a form removes it from
            ' Application.OpenForms. Only forms from the Balanc assembly are closed.
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                If f.GetType().Assembly Is GetType(ExecucioBalanc).Assembly Then f.Close()
            Next
            Esborrar()
            con.TancaCon()
        End Sub

        Private Sub Esborrar()
            ' Definitions, cost centres and budgets are removed too, because tests add them.
            ' balanc805b2 is also filtered by year, and the tests only add B2026 rows.
            For Each taula As String In {"major", "placompte", "moneda", "concepte", "exercicis", "configuracio", "balanc", "centrecostos", "pressupost"}
                con.ExecutaInsert("Delete From " & taula & " Where IdEmpresa=9003")
            Next
            con.ExecutaInsert("Delete From balanc805b2 Where NomExercici='B2026' And IdEmpresa=9003")
            con.ExecutaInsert("Delete From empreses Where Codi_Empresa=9003")
        End Sub

        ''' <summary>
        ''' Inserts one ledger entry. A debit or credit of Nothing is written as SQL Null, not 0,
        ''' and the date goes in as day/month/year text. Currency '1' at rate 1, key '1' and the
        ''' concept 'Op n' are fixed; the centre stays empty unless a cost-centre test passes one.
        ''' </summary>
        Private Sub Apunt(ByVal exercici As String, ByVal operacio As Integer, ByVal apunt As Integer, ByVal data As String, ByVal compte As String,
                          ByVal debit As Object, ByVal credit As Object, Optional ByVal usuari As String = "Prova", Optional ByVal centre As String = "")
            con.ExecutaInsert("Insert Into major (Operacio, Apunt, Dates, Moneda, Canvi, Compte, Clau, Debit, Credit, EstatOperacio, Usuari, NomExercici, IdEmpresa, Concepte, CentreCost)" &
                              " Values (" & operacio & ", " & apunt & ", '" & data & "', '1', 1, '" & compte & "', '1', " & If(debit Is Nothing, "Null", debit) & ", " &
                              If(credit Is Nothing, "Null", credit) & ", 'Diari', '" & usuari & "', '" & exercici & "', 9003, 'Op " & operacio & "', '" & centre & "')")
        End Sub

        ''' <summary>A saved definition: accounts 1 to 7, options as the form stores them.</summary>
        Private Function Definicio(ByVal nom As String, ByVal tipus4 As Integer, Optional ByVal tipus2 As Integer = 1, Optional ByVal cadena As String = "Null", Optional ByVal tipus3 As Integer = 2) As Integer
            ' cadena is pasted into the SQL as it is: the default is the bare keyword Null, so a
            ' chained id must arrive already quoted. The range is accounts 1 to 7. Tipus4 picks
            ' the job, as the radio-button checks show: 0 cost centres, 2 accumulated balances, 3
            ' budget, 4 comparative, 10 ECPN, 13 805b2.
            con.ExecutaInsert("Insert Into balanc (Balanc, Titol, Cadena, CompteSup, CompteInf, IdEmpresa, Tipus2, Tipus3, Tipus4, Tipus5, SaltPagina) Values ('" & nom & "', 'Títol " & nom & "', " & cadena & ", 7, 1, 9003, " & tipus2 & ", " & tipus3 & ", " & tipus4 & ", 1, 0)")
            ' The id is looked up by name, so each name must be unique within a test.
            Return CInt(Valor("Select id From balanc Where IdEmpresa=9003 And Balanc='" & nom & "'"))
        End Function

        ''' <summary>
        ''' Returns the first column of the first row, or Nothing when the query returns no rows.
        ''' </summary>
        Private Function Valor(ByVal sql As String) As Object
            Using cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, con.myCon)
                Return cmd.ExecuteScalar()
            End Using
        End Function

        ''' <summary>ExecucioBalanc as the menu opens it, with the definition id picked in its list.</summary>
        Private Function Execucio(ByVal id As Integer) As ExecucioBalanc
            Dim f As New ExecucioBalanc()
            f.passarCon(con)
            ' Shown before anything is set, so the form's load code fills its list first; Espera
            ' lets that code run.
            f.Show()
            Espera()
            ' Selecting the id loads that definition into the form; the second Espera lets the
            ' selection handlers finish.
            f.CBBalanc.SelectedValue = id
            Espera()
            ' The period is set after the definition has loaded: 1 January to 31 March 2026. It
            ' leaves out the April operation and, in comparisons, the June 2025 sale.
            f.DataMin.Value = New Date(2026, 1, 1)
            f.DataMax.Value = New Date(2026, 3, 31)
            Return f
        End Function

        Private Function Visors() As List(Of VisorBalanc)
            ' Waits so the viewers opened by the last click are listed; the list keeps the order
            ' of Application.OpenForms.
            Espera()
            Return Application.OpenForms.OfType(Of VisorBalanc)().ToList()
        End Function

        ''' <summary>The user typed the value and left the box: the binding writes it to the row.</summary>
        Private Sub Escriu(ByVal control As Control, ByVal text As String)
            ' Setting Text alone does not change the bound row until validation, and WriteValue
            ' pushes the value now. The control must have a binding on Text.
            control.Text = text
            control.DataBindings("Text").WriteValue()
        End Sub

        Private Function Fila(ByVal taula As DataTable, ByVal compte As String) As DataRow
            ' Single throws unless exactly one row has that account, so the check also catches an
            ' account listed twice.
            Return taula.Select("Compte='" & compte & "'").Single()
        End Function

        Private Function Import(ByVal fila As DataRow, ByVal columna As String) As Double
            ' A DBNull amount counts as 0, so a side with no movement compares equal to zero.
            Return If(IsDBNull(fila(columna)), 0, CDbl(fila(columna)))
        End Function

#Region "Jobs"
        <Test>
        Public Sub CreacioBalanc_DefineixRecuperaIEsborraUnBalanc()
            Dim f As New CreacioBalanc(con)
            Espera()
            Escriu(f.txtNom, "PROVA")
            ' The leave handler is called directly, because setting Text never moves focus and so
            ' never fires it.
            Invoca(f, "txtNom_LostFocus", f.txtNom, EventArgs.Empty)
            Escriu(f.TxtTitol, "Balanç de prova")
            Escriu(f.TxtCompteMin, "1")
            Escriu(f.TxtCompteMax, "7")
            ' The comparative button is stored as Tipus4 4.
            f.RBComparatiu.Checked = True
            f.BTGuardar.PerformClick()
            Espera()
            Assert.AreEqual("Balanç de prova", Valor("Select Titol From balanc Where IdEmpresa=9003 And Balanc='PROVA'"))
            Assert.AreEqual(4, CInt(Valor("Select Tipus4 From balanc Where IdEmpresa=9003 And Balanc='PROVA'")))
            Assert.AreEqual(7, CInt(Valor("Select CompteSup From balanc Where IdEmpresa=9003 And Balanc='PROVA'")))

            ' Picked again from the list, the definition comes back into the form and can be deleted.
            f.CbBalanc.Visible = True
            ' The list is shown so a saved name can be picked. Selecting it reloads the title and
            ' options from the row.
            f.CbBalanc.SelectedIndex = f.CbBalanc.FindStringExact("PROVA")
            Espera()
            Assert.AreEqual("Balanç de prova", f.TxtTitol.Text)
            Assert.IsTrue(f.RBComparatiu.Checked)
            f.TbtBorrar.PerformClick()
            Espera()
            Assert.AreEqual(0, CInt(Valor("Select Count(*) From balanc Where IdEmpresa=9003")))
        End Sub

        <Test>
        Public Sub CreacioBalanc_Visualitzar_LlistaLesDefinicionsDeLEmpresa()
            Definicio("PRIMER", 2)
            Definicio("SEGON", 4)
            Dim balanços As DataTable = Nothing
            ' The list viewer opens modally, so PerformClick does not return until it closes. The
            ' Dialegs timer ticks inside the modal loop and passes the viewer to this action,
            ' which copies the Balanc table given to its report and then closes it.
            dialegs.Accio = Sub(v As Form)
                                If TypeOf v Is VisorLlistatBalanc Then
                                    balanços = DadesInforme(CType(v, VisorLlistatBalanc).ImpLlistatBalanc1).Tables("Balanc")
                                    v.Close()
                                End If
                            End Sub
            Dim f As New CreacioBalanc(con)
            Espera()
            f.BtVisualitzar.PerformClick()
            ' The names are sorted, so the result does not depend on the row order of the report.
            Assert.AreEqual({"PRIMER", "SEGON"}, balanços.Rows.Cast(Of DataRow).Select(Function(r) r("Balanc").ToString).OrderBy(Function(n) n).ToArray())
        End Sub

        <Test>
        Public Sub ExecucioBalanc_SaldosAcumulats_VisorAmbComptesITotals()
            Dim f As ExecucioBalanc = Execucio(Definicio("ACUM", 2))
            Assert.AreEqual("Títol ACUM", f.TxtTitol.Text)
            Assert.IsTrue(f.RdCumSal.Checked)
            f.BtVisualitzar.PerformClick()
            Dim taula As DataTable = Visors().Single().DsGral.ImpressioBalanc
            ' 01/01 to 31/03: the April operation is left out.
            Assert.AreEqual(100, Import(Fila(taula, "43000001"), "SD"))
            Assert.AreEqual(60, Import(Fila(taula, "43000001"), "SC"))
            Assert.AreEqual(560, Import(Fila(taula, "57200001"), "SD"))
            Assert.AreEqual(500, Import(Fila(taula, "57200001"), "OD"))
            Assert.AreEqual(100, Import(Fila(taula, "70000001"), "SC"))
            ' Parent accounts carry the totals of their subaccounts.
            Assert.AreEqual(40, Import(Fila(taula, "43"), "SD") - Import(Fila(taula, "43"), "SC"))
            Assert.AreEqual(-100, Import(Fila(taula, "7"), "SD") - Import(Fila(taula, "7"), "SC"))
        End Sub

        <Test>
        Public Sub ExecucioBalanc_Comparatiu_ExerciciAnteriorAlMateixPeriode()
            ' In the comparative, ImpressioBalanc holds B2026 and ImpressioBalanc2 holds the same
            ' months of B2025.
            Dim f As ExecucioBalanc = Execucio(Definicio("COMP", 4))
            f.BtVisualitzar.PerformClick()
            Dim visor As VisorBalanc = Visors().Single()
            Assert.AreEqual(100, Import(Fila(visor.DsGral.ImpressioBalanc, "70000001"), "SC"))
            ' Only the 30 sale of 20 February 2025 falls in January to March 2025.
            Assert.AreEqual(30, Import(Fila(visor.DsGral.ImpressioBalanc2, "70000001"), "SC"))
            Assert.AreEqual(30, Import(Fila(visor.DsGral.ImpressioBalanc2, "43000001"), "SD"))
        End Sub

        <Test>
        Public Sub ExecucioBalanc_PerMoneda_UnVisorPerDivisa()
            ' A second currency, with operation 2 (the 60 collection) moved to it, splits the
            ' year's entries between two currencies.
            con.ExecutaInsert("Insert Into moneda Values (2, 'USD', 'Dolar', 0.9, '2026-01-01', '', 9003, 'B2026')")
            con.ExecutaInsert("Update major Set Moneda='2' Where IdEmpresa=9003 And NomExercici='B2026' And Operacio=2")
            ' Tipus3 1 is per-currency output, shown by RdDiv. One viewer opens for each currency
            ' in use.
            Dim f As ExecucioBalanc = Execucio(Definicio("MONEDA", 2, 1, "Null", 1))
            Assert.IsTrue(f.RdDiv.Checked)
            f.BtVisualitzar.PerformClick()
            Dim oberts As List(Of VisorBalanc) = Visors()
            Assert.AreEqual(2, oberts.Count)
            ' The euro viewer comes first in the open-forms list.
            Dim euros As DataTable = oberts(0).DsGral.ImpressioBalanc
            Dim dolars As DataTable = oberts(1).DsGral.ImpressioBalanc
            ' Euro cash is 560 minus the 60 now in dollars. 70000001 has no dollar entry, so the
            ' dollar table has no row for it.
            Assert.AreEqual(560 - 60, Import(Fila(euros, "57200001"), "SD"))
            Assert.AreEqual(60, Import(Fila(dolars, "57200001"), "SD"))
            Assert.AreEqual(0, dolars.Select("Compte='70000001'").Length)
        End Sub

        <Test>
        Public Sub ExecucioBalanc_Encadenat_ExecutaElsDosBalanços()
            Dim segon As Integer = Definicio("SEGON", 2)
            ' The second definition's id, quoted, goes into Cadena, so running PRIMER also runs
            ' SEGON.
            Dim f As ExecucioBalanc = Execucio(Definicio("PRIMER", 1, 1, "'" & segon & "'"))
            Assert.AreEqual(segon.ToString, f.TxtCadena.Text)
            f.BtVisualitzar.PerformClick()
            Dim oberts As List(Of VisorBalanc) = Visors()
            Assert.AreEqual(2, oberts.Count)
            ' Both definitions cover the same accounts and period, so each viewer shows the 100
            ' debit of 43000001.
            Assert.IsTrue(oberts.All(Function(v) Import(Fila(v.DsGral.ImpressioBalanc, "43000001"), "SD") = 100))
        End Sub

        <Test>
        Public Sub ExecucioBalanc_Esborrar_TreuLaDefinicioDeLaBaseDeDades()
            Dim f As ExecucioBalanc = Execucio(Definicio("ESBORRA", 2))
            Assert.AreEqual("ESBORRA", f.txtNom.Text)
            ' The delete handler is called by reflection with the button as sender.
            Invoca(f, "TbtBorrar_Click", f.TbtBorrar, EventArgs.Empty)
            Assert.AreEqual(0, CInt(Valor("Select Count(*) From balanc Where IdEmpresa=9003")))
            ' The form's own list of definitions is emptied as well.
            Assert.AreEqual(0, f.DsGral.Balanc1.Rows.Count)
        End Sub

        <Test>
        Public Sub ExecucioBalanc_PatrimoniNet_OmpleLaPlantillaECPN()
            ' Start time, used to pick only workbooks written during this test.
            Dim abans As Date = Now
            Dim f As ExecucioBalanc = Execucio(Definicio("ECPN", 10))
            Assert.IsTrue(f.RB10.Checked)
            f.BtVisualitzar.PerformClick()
            ' The stand-in shows the workbook, saving a copy, when the program is idle.
            Application.RaiseIdle(EventArgs.Empty)
            ' Takes the newest ECPN_*.xls in the temp folder written at most one second before the
            ' start; Last throws if there is none.
            Dim copia As String = IO.Directory.GetFiles(IO.Path.GetTempPath(), "ECPN_*.xls").Where(Function(p) IO.File.GetLastWriteTime(p) >= abans.AddSeconds(-1)).OrderBy(Function(p) IO.File.GetLastWriteTime(p)).Last()
            ' Opened through Excel automation with late binding, so Excel must be installed on the
            ' machine that runs the test.
            Dim full As Object = CreateObject("Excel.Application").Workbooks.Open(copia).Worksheets("ECPN")
            ' Current year: capital 500 at the opening, and the 100 of group 7 moved during the year.
            Assert.AreEqual("Saldos a 31/12/2026", full.Cells(25, 2).Value)
            Assert.AreEqual(500.0, full.Cells(16, 3).Value)
            Assert.AreEqual(100.0, full.Cells(18, 10).Value)
            IO.File.Delete(copia)
        End Sub

        <Test>
        Public Sub ExecucioBalanc_ExportacioCentresDeCost_FullExcelPerCentre()
            ' Turns on cost centres in the configuration and adds two centres.
            con.ExecutaInsert("Update configuracio Set CentreCost=1 Where IdEmpresa=9003")
            con.ExecutaInsert("Insert Into centrecostos (Codi, Designacio, idempresa) Values ('01001', 'Botiga', 9003), ('02001', 'Taller', 9003)")
            ' Operation 5 on 20 March: 100 to cash against sales, with 70 of the sale on centre
            ' 01001 and 30 on 02001.
            Apunt("B2026", 5, 1, "20/03/2026", "70000001", Nothing, 70, "Prova", "01001")
            Apunt("B2026", 5, 2, "20/03/2026", "70000001", Nothing, 30, "Prova", "02001")
            Apunt("B2026", 5, 3, "20/03/2026", "57200001", 100, Nothing, "Prova", "01001")
            Dim f As ExecucioBalanc = Execucio(Definicio("CC", 0))
            Assert.IsTrue(f.RBCentreCost.Checked)
            ' Level 2 heads each column with the first two characters of the centre code, 01 from
            ' 01001, above its name.
            f.NumericUpDownCC.Value = 2
            f.BtExportar.PerformClick()
            ' The worksheet is read from the form's private field full after the export.
            Dim full As Object = Camp(f, "full")
            Assert.AreEqual("01" & vbNewLine & "Botiga", full.Cells(1, 3).Value)
            ' Looks for the account in rows 2 to 11 of column 1; First throws if it is not there.
            Dim fila As Integer = Enumerable.Range(2, 10).First(Function(i) CStr(full.Cells(i, 1).Value) = "70000001")
            ' Credits show as negatives: 70 and 30 for the two centres, and −200 in the fifth
            ' column. That is all the credit of 70000001 in the period: the 100 sale plus 70 plus
            ' 30.
            Assert.AreEqual(-70.0, full.Cells(fila, 3).Value)
            Assert.AreEqual(-30.0, full.Cells(fila, 4).Value)
            Assert.AreEqual(-200.0, full.Cells(fila, 5).Value)
        End Sub
        <Test>
        Public Sub ExecucioBalanc_Pressupost_MesosDelPeriode()
            ' A 1000 credit budget for 70000001, spread over month columns 1 to 4 as 100, 200, 300
            ' and 400.
            con.ExecutaInsert("Insert Into pressupost (Compte, DescCompte, NomExercici, IdEmpresa, Moneda, Canvi, Debit, Credit, `1`, `2`, `3`, `4`) Values (70000001, 'Vendes', 'B2026', 9003, 1, 1, 0, 1000, 100, 200, 300, 400)")
            Dim f As ExecucioBalanc = Execucio(Definicio("PRESSUPOST", 3))
            Assert.IsTrue(f.RBPressupost.Checked)
            f.BtVisualitzar.PerformClick()
            Dim visor As VisorBalanc = Visors().Single()
            ' January to March of the budget against the entries of the same months.
            Assert.AreEqual(600, Import(Fila(visor.DsGral.ImpressioBalanc2, "70000001"), "SC"))
            Assert.AreEqual(100, Import(Fila(visor.DsGral.ImpressioBalanc, "70000001"), "SC"))
        End Sub
#End Region

#Region "Rules"
        <Test>
        Public Sub Balanc805_CreditsAmbSDNul_SumenEnNegatiuALaLlistaPositiva()
            ' Two template lines list group 7, once as a positive account and once as a negative
            ' one.
            con.ExecutaInsert("Insert Into balanc805b2 (Grup1, Intitulat, ComptesPositius, ComptesNegatius, NomFitxer, NomExercici, IdEmpresa, Xml1, Xml2) Values " &
                              "('A', 'Vendes', '7', '', 'Imp805b2', 'B2026', 9003, 'V1', 'V2'), ('B', 'Vendes en positiu', '', '7', 'Imp805b2', 'B2026', 9003, 'W1', 'W2')")
            Dim f As ExecucioBalanc = Execucio(Definicio("B2", 13))
            Assert.IsTrue(f.RB_805b2.Checked)
            f.BtVisualitzar.PerformClick()
            Dim files As DataTable = Visors().Single().DsGral.BalancActiuPassiu
            ' Group 7 has a 100 credit and no debit. The positive list adds it as −100 and the
            ' negative list as +100; the same months of last year give −30.
            Assert.AreEqual(-100, CDbl(files.Select("Intitulat='Vendes'").Single()("AnyCursPositiu")))
            Assert.AreEqual(100, CDbl(files.Select("Intitulat='Vendes en positiu'").Single()("AnyCursPositiu")))
            Assert.AreEqual(-30, CDbl(files.Select("Intitulat='Vendes'").Single()("AnteriorPositiu")))
        End Sub

        <Test>
        Public Sub GenerarXML_SenseModulContractat_NoEsGenera()
            ' Backslashes are doubled for the MySQL string literal, so the temp path is stored
            ' unchanged.
            con.ExecutaInsert("Update configuracio Set Balancos='" & IO.Path.GetTempPath().Replace("\", "\\") & "' Where IdEmpresa=9003")
            con.ExecutaInsert("Insert Into balanc805b2 (Grup1, Intitulat, ComptesPositius, ComptesNegatius, NomFitxer, NomExercici, IdEmpresa, Xml1, Xml2) Values ('A', 'Vendes', '7', '', 'Imp805b2', 'B2026', 9003, 'V1', 'V2')")
            Dim f As ExecucioBalanc = Execucio(Definicio("XML", 13))
            ' With the module setting Preparar leaves, the button stops at its module check.
            f.BtGenerarXML.PerformClick()
            Espera()
            Assert.That(dialegs.Missatges.Last(), Does.Contain("cal contractar"))
            Assert.AreEqual(0, Visors().Count)
            ' The file name the job would have written.
            Assert.IsFalse(IO.File.Exists(IO.Path.Combine(IO.Path.GetTempPath(), "Empresaprova9003 B2026 Balanc805B2.xml")))
        End Sub

        <Test>
        Public Sub GenerarXML_Balanc805b2_EscriuElFitxerAmbLesEtiquetes()
            Dim fitxer As String = IO.Path.Combine(IO.Path.GetTempPath(), "Empresaprova9003 B2026 Balanc805B2.xml")
            ' Removes any file from an earlier run, so the read below sees only this run's output.
            IO.File.Delete(fitxer)
            con.ExecutaInsert("Update configuracio Set Balancos='" & IO.Path.GetTempPath().Replace("\", "\\") & "' Where IdEmpresa=9003")
            con.ExecutaInsert("Insert Into balanc805b2 (Grup1, Intitulat, ComptesPositius, ComptesNegatius, NomFitxer, NomExercici, IdEmpresa, Xml1, Xml2) Values ('A', 'Vendes', '7', '', 'Imp805b2', 'B2026', 9003, 'V1', 'V2')")
            Dim f As ExecucioBalanc = Execucio(Definicio("XML", 13))
            ' Behind the module check of BtGenerarXML: the job it starts.
            Dim generar As MethodInfo = GetType(ExecucioBalanc).GetMethod("visualitzaLlistat", BindingFlags.NonPublic Or BindingFlags.Instance)
            ' The method's first parameter is an enum, and its value is parsed by name from that
            ' parameter's own type.
            generar.Invoke(f, {[Enum].Parse(generar.GetParameters()(0).ParameterType, "generarXML")})
            Espera()
            Assert.That(dialegs.Missatges.Single(), Does.Contain("correctament"))
            Dim xml As String = IO.File.ReadAllText(fitxer)
            IO.File.Delete(fitxer)
            ' The line's Xml1 value V1 becomes the tag, and it holds group 7's −100.
            Assert.That(xml, Does.Contain("<V1 form=""85B2"" offset=""0"">-100</V1>"))
        End Sub

        <Test>
        Public Sub CompteMinim_AfegirUnaXifraAlCompteCarregat_GuardaElCompteEscrit()
            ' A definition whose lower account is 1, loaded into CreacioBalanc below.
            Definicio("PROVA", 2)
            Dim f As New CreacioBalanc(con)
            Espera()
            f.CbBalanc.Visible = True
            f.CbBalanc.SelectedIndex = f.CbBalanc.FindStringExact("PROVA")
            Espera()
            f.TxtCompteMin.Focus()
            ' The caret goes to the end, so the typed 0 is appended: 1 becomes 10.
            f.TxtCompteMin.SelectionStart = f.TxtCompteMin.TextLength
            ' The characters pass through the control's message handling, so the key handlers run
            ' as they do for real typing.
            Tecleja(f.TxtCompteMin, "0")
            ' Moving focus away runs the account check and fills the description.
            f.TxtTitol.Focus()
            Espera()
            Assert.AreEqual("10", f.TxtCompteMin.Text)
            ' The description is the placompte designation of account 10.
            Assert.AreEqual("Compte 10", f.TxtDescComp1.Text)
        End Sub

        <Test>
        Public Sub CompteMinim_NomesUnaComa_EsUnCompteInexistent()
            Dim f As New CreacioBalanc(con)
            Espera()
            f.TxtCompteMin.Focus()
            ' A lone comma matches no account: the box is emptied and one message is shown.
            Tecleja(f.TxtCompteMin, ",")
            f.TxtTitol.Focus()
            Espera()
            Assert.AreEqual("", f.TxtCompteMin.Text)
            Assert.That(dialegs.Missatges.Single(), Does.Contain("Compte inexistent"))
        End Sub

        <Test>
        Public Sub CompteMaxim_AmbUnEspaiDavant_InclouElsSubcomptes()
            Dim f As ExecucioBalanc = Execucio(Definicio("ESPAI", 2))
            ' Set directly on the form after the definition has loaded, replacing its upper
            ' account 7.
            f.TxtCompteMax.Text = " 4"
            f.BtVisualitzar.PerformClick()
            Dim taula As DataTable = Visors().Single().DsGral.ImpressioBalanc
            ' The upper limit 4 reaches the last account that starts with 4.
            Assert.AreEqual(100, Import(Fila(taula, "43000001"), "SD"))
            Assert.AreEqual(0, taula.Select("Compte='70000001'").Length)
        End Sub

        <Test>
        Public Sub Nivell_NomesComptesDeDosDigitsAmbElTotal()
            Dim f As ExecucioBalanc = Execucio(Definicio("NIVELL", 2))
            ' Level 2 keeps only accounts of at most two digits.
            f.nudNivell.Value = 2
            f.BtVisualitzar.PerformClick()
            Dim taula As DataTable = Visors().Single().DsGral.ImpressioBalanc
            Assert.IsTrue(taula.Rows.Cast(Of DataRow).All(Function(r) r("Compte").ToString.Length <= 2))
            ' 57 carries the 560 of 572: 500 from the opening plus 60.
            Assert.AreEqual(560, Import(Fila(taula, "57"), "SD"))
        End Sub
#End Region

        ''' <summary>Keys typed into a box, as Mono's message loop hands on each character.</summary>
        Private Sub Tecleja(ByVal control As Control, ByVal text As String)
            For Each c As Char In text
                ' A message carrying the character's code as wParam, handed straight to the
                ' protected WndProc by reflection rather than through the message queue.
                Dim m As Message = Message.Create(control.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)
                GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {m})
            Next
        End Sub

        ''' <summary>The DataSet a stand-in report was given.</summary>
        Private Function DadesInforme(ByVal informe As CrystalDecisions.CrystalReports.Engine.ReportDocument) As DataSet
            ' Reads the nonpublic Dades property of ReportDocument.
            Return CType(GetType(CrystalDecisions.CrystalReports.Engine.ReportDocument).GetProperty("Dades", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(informe), DataSet)
        End Function

        Private Function Invoca(ByVal obj As Object, ByVal nom As String, ParamArray args As Object()) As Object
            ' Finds an instance method by name, public or not. If none is found, Invoke is called
            ' on Nothing and fails; overloads with the same name throw AmbiguousMatchException.
            Return obj.GetType().GetMethod(nom, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(obj, args)
        End Function

        Private Function Camp(ByVal obj As Object, ByVal nom As String) As Object
            ' The same lookup for a field, returning its current value.
            Return obj.GetType().GetField(nom, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(obj)
        End Function

        Private Sub Espera(Optional ByVal ms As Integer = 300)
            ' Pumps messages for ms milliseconds in 10 ms steps, so timers, handlers and modal
            ' loops make progress; it makes at least one pass even when ms is 0.
            Dim fi As Date = Now.AddMilliseconds(ms)
            Do
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop While Now < fi
        End Sub
    End Class

    ''' <summary>Answers the message boxes the forms open during a test and keeps their texts.</summary>
    Public Class Dialegs
        Implements IDisposable

        ''' <summary>
        ''' Texts of the message boxes in the order they were answered; tests check Last or Single.
        ''' </summary>
        Public ReadOnly Missatges As New List(Of String)
        ''' <summary>
        ''' Action for any other modal form; while it is Nothing, those forms stay open.
        ''' </summary>
        Public Accio As Action(Of Form)
        ''' <summary>
        ''' A Windows Forms timer: its ticks run on the UI thread, and only while messages are
        ''' pumped, by Espera or by a modal dialog's loop.
        ''' </summary>
        Private WithEvents rellotge As New Timer With {.Interval = 100}

        Public Sub New()
            rellotge.Start()
        End Sub

        Private Sub rellotge_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles rellotge.Tick
            ' Copied first, because answering a box or running Accio can close forms during the
            ' loop.
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                ' Message boxes are recognized by type name, and their text is read from the
                ' private field msgbox_text.
                If f.GetType().Name = "MessageBoxForm" Then
                    Missatges.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                    ' Setting DialogResult on the modal box closes it, as clicking OK would.
                    f.DialogResult = DialogResult.OK
                ElseIf f.Modal AndAlso Accio IsNot Nothing Then
                    Accio(f)
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Stopped before disposal, so no tick runs afterwards.
            rellotge.Stop()
            rellotge.Dispose()
        End Sub
    End Class

End Namespace
