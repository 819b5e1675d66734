Imports NUnit.Framework
Imports ClassesBd
Imports GlobalVars
Imports VerificarBD

Namespace Verificacio

    ''' <summary>The database verifier (on a scratch database), the ledger check and the renumbering.</summary>
    <TestFixture>
    Public Class VerificarBDTests
        Public Const Prova As String = "hg_verif016"
        Public Const Taules As String = "'amortitzacions','balanc','bancs','centrecostos','concepte','configuracio','diari','empresausuari','empreses','exercicis','fitxersoperacions','major','marcaamortitzacions','marcaopepredefi','menuempresausuari','moneda','opcionsmenu','opepredefi','placompte','pressupost','usuaris','venciment','periodes','balancap9','balancap10','impost','balanc805a1','balanc805a2','balanc805a4','balanc805b1','balanc805b2'"
        Private con As UtilitatsBD
        ''' <summary>
        ''' Created in each SetUp after Esborra, so message boxes raised by the test itself are
        ''' recorded and answered with the default reply; TearDown disposes it first so its timer
        ''' stops before the forms are disposed.
        ''' </summary>
        Private r As Respostes

        <SetUp>
        Public Sub Preparar()
            con = New UtilitatsBD()
            ' Clears rows and the scratch database left by a run that was stopped, so the counts
            ' on major start from no rows of company 9016.
            Esborra()
            ' The company id and year name match the IdEmpresa and NomExercici values that Apunt,
            ' Esborra and the direct inserts write.
            GV.GVIdEmpresa = 9016
            GV.GVNomExercici = "9016"
            r = New Respostes()
        End Sub

        <TearDown>
        Public Sub Netejar()
            r.Dispose()
            ' The loop works on a copy made with ToList, because disposing a form removes it from
            ' Application.OpenForms while the loop runs.
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                ' Only the four form types these tests open are disposed; any other open form is
                ' left as it is.
                If TypeOf f Is VerficadorBD OrElse TypeOf f Is VerificarMajor OrElse TypeOf f Is RenumeraApunts OrElse TypeOf f Is RenumeraOperacions Then f.Dispose()
            Next
            con.TancaCon()
            Esborra()
            con.TancaCon()
        End Sub

        Private Sub Esborra()
            ' The delete statements name no database, so they act on whatever database the
            ' connection is using at that point.
            con.ExecutaInsert("Drop Database If Exists " & Prova)
            For Each taula As String In {"major", "venciment", "exercicis"}
                con.ExecutaInsert("Delete From " & taula & " Where IdEmpresa=9016")
            Next
        End Sub

        Private Sub Verifica()
            ' The shared connection is switched to the scratch database before the verifier
            ' receives it through passarCon.
            con.myCon.ChangeDatabase(Prova)
            Dim v As New VerficadorBD()
            v.passarCon(con)
            v.verificarTBD()
        End Sub

        ''' <summary>
        ''' Writes one ledger row of company 9016 in year 9016. Import is debit plus credit, and
        ''' base and igi become an unquoted NULL when omitted. The invariant culture keeps a point
        ''' in decimals, so 8.5 is written as 8.5 and not 8,5. For example, Apunt(4, 1, ..., 8.5, 0,
        ''' 200, 4.5) stores Import 8.5, BaseImponible 200 and IGIValor 4.5.
        ''' </summary>
        Private Sub Apunt(ByVal operacio As Integer, ByVal apunt As Integer, ByVal dates As String, ByVal compte As String, ByVal debit As Double, ByVal credit As Double, Optional ByVal base As Object = Nothing, Optional ByVal igi As Object = Nothing)
            con.ExecutaInsert(String.Format(Globalization.CultureInfo.InvariantCulture,
                "Insert Into major (Operacio, Apunt, Dates, Compte, Debit, Credit, Import, EstatOperacio, NomExercici, IdEmpresa, BaseImponible, IGIValor) Values ({0},{1},'{2}','{3}',{4},{5},{6},'Diari','9016',9016,{7},{8})",
                operacio, apunt, dates, compte, debit, credit, debit + credit, If(base, "NULL"), If(igi, "NULL")))
        End Sub

        ''' <summary>
        ''' Shows the form, then pumps the message queue twenty times, so events queued by showing
        ''' it are handled before the test reads its data or clicks.
        ''' </summary>
        Private Sub Mostra(ByVal f As Form)
            f.Show()
            For i As Integer = 1 To 20
                Application.DoEvents()
            Next
        End Sub

        <Test>
        Public Sub VerificarTBD_CreatesEveryMissingTableAsTheSchemaAndAddsBackADroppedColumn()
            ' An empty database makes the verifier create every table from nothing.
            con.ExecutaInsert("Create Database " & Prova)
            Verifica()
            CollectionAssert.IsEmpty(r.Missatges)
            ' The tables it creates hold the columns of db/schema.sql, no fewer and no more.
            Dim columnes = "Select count(*) From information_schema.columns c Where c.table_schema='{0}' And c.table_name In (" & Taules & ") And Not Exists (Select 1 From information_schema.columns p Where p.table_schema='{1}' And p.table_name=c.table_name And p.column_name=c.column_name)"
            ' The query counts the columns of the first schema that the second schema lacks.
            ' Running it both ways, with hermesg2 and Prova swapped, shows that the two column
            ' sets are equal.
            Assert.AreEqual(0, CInt(Escalar(con, String.Format(columnes, "hermesg2", Prova))))
            Assert.AreEqual(0, CInt(Escalar(con, String.Format(columnes, Prova, "hermesg2"))))
            ' A key of two columns, with the auto_increment column first, and a blob column.
            Assert.AreEqual("id,Apunt", Escalar(con, "Select group_concat(column_name order by ordinal_position) From information_schema.key_column_usage Where table_schema='" & Prova & "' And table_name='venciment' And constraint_name='PRIMARY'"))
            Assert.AreEqual("blob", Escalar(con, "Select data_type From information_schema.columns Where table_schema='" & Prova & "' And table_name='configuracio' And column_name='RutaImatge'"))

            ' Removing one column from an existing table checks that a second run adds it back.
            con.ExecutaInsert("Alter Table " & Prova & ".configuracio Drop Column Balancos")
            Verifica()
            Assert.AreEqual(1, CInt(Escalar(con, "Select count(*) From information_schema.columns Where table_schema='" & Prova & "' And table_name='configuracio' And column_name='Balancos'")))
        End Sub

        ''' <summary>A menu the database refuses (an own option, kept as number 999, has the id of a new option) leaves the menu it had, and says so.</summary>
        <Test>
        Public Sub VerificarTBD_KeepsTheMenuWhenTheNewMenuCannotBeInserted()
            con.ExecutaInsert("Create Database " & Prova)
            Verifica()
            ' Option 802 becomes an own option numbered 999, and its text is changed so that the
            ' comparison below would notice if the menu were replaced.
            con.ExecutaInsert("Update " & Prova & ".opcionsmenu Set NumOpcio=999, Catala='Opció pròpia' Where IdOpc=802")
            ' Builds one text of every id and Catalan name in id order, which is compared before
            ' and after the second run.
            Dim menu = "Select group_concat(concat(IdOpc, ' ', Catala) order by IdOpc) From " & Prova & ".opcionsmenu"
            Dim abans = Escalar(con, menu)
            Verifica()
            Assert.AreEqual(abans, Escalar(con, menu))
            ' Exactly one message box must appear: the one that reports the refused menu.
            Assert.AreEqual(1, r.Missatges.Count)
        End Sub

        <Test>
        Public Sub VerificarTBD_CreatesAndAddsAByteColumnAsAnUnsignedTinyint()
            ' These are the same steps as Verifica, but a Byte column Decimals is first added to
            ' the moneda table of the verifier's DsVT dataset. The dataset is read by reflection
            ' because the property is not public.
            Dim verifica = Sub()
                               con.myCon.ChangeDatabase(Prova)
                               Dim v As New VerficadorBD()
                               v.passarCon(con)
                               CType(GetType(VerficadorBD).GetProperty("DsVT", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(v), DataSet).Tables("moneda").Columns.Add("Decimals", GetType(Byte))
                               v.verificarTBD()
                           End Sub
            Dim tipus = "Select column_type From information_schema.columns Where table_schema='" & Prova & "' And table_name='moneda' And column_name='Decimals'"
            con.ExecutaInsert("Create Database " & Prova)
            verifica()
            CollectionAssert.IsEmpty(r.Missatges)
            Assert.That(Escalar(con, tipus), Does.StartWith("tinyint").And.EndWith("unsigned"))
            ' After the column is dropped, the second run must add it to the existing table with
            ' the same unsigned tinyint type it got at creation.
            con.ExecutaInsert("Alter Table " & Prova & ".moneda Drop Column Decimals")
            verifica()
            Assert.That(Escalar(con, tipus), Does.StartWith("tinyint").And.EndWith("unsigned"))
        End Sub

        <Test>
        Public Sub OmplirTaulesBalAP_LoadsTheOfficialBalanceLayoutsOfTheProgramFolder()
            ' These tables are created empty, with the structure of hermesg2, so the loader can
            ' fill them without the rest of the verifier running.
            Dim taules As String() = {"balancap9", "balancap10", "balanc805a1", "balanc805a2", "balanc805a4", "balanc805b1", "balanc805b2"}
            con.ExecutaInsert("Create Database " & Prova)
            For Each taula As String In taules
                con.ExecutaInsert("Create Table " & Prova & "." & taula & " Like hermesg2." & taula)
            Next
            con.myCon.ChangeDatabase(Prova)
            Dim v As New VerficadorBD()
            v.passarCon(con)
            ' OmplirTaulesBalAP is not public, so it is called by reflection through Invoca.
            Invoca(v, "OmplirTaulesBalAP")
            CollectionAssert.IsEmpty(r.Missatges)
            For Each taula As String In taules
                ' Each table needs at least one row with a title, a file name and no company. The
                ' table name is passed as the assertion message.
                Assert.Less(0, CInt(Escalar(con, "Select count(*) From " & taula & " Where Intitulat<>'' And NomFitxer<>'' And IdEmpresa Is Null")), taula)
            Next
            ' Empty lists stay empty text, which the XML generator compares with "".
            Assert.AreEqual("A) Actiu no corrent|2||B2_01_N|B2_01_N1", Escalar(con, "Select concat_ws('|', Intitulat, ComptesPositius, ComptesNegatius, Xml1, Xml2) From balanc805b2 Order By Id Limit 1"))
        End Sub

        <Test>
        Public Sub VerificarMajor_ReportsUnbalancedAndOutOfYearOperationsAndIGIMismatches()
            ' A full 2026 exercise for company 9016 puts the 2025 dates of operation 3 outside the
            ' year.
            con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, Tipus, NomExercici) Values (9016, '2026-01-01', '2026-12-31', 'Complert', '9016')")
            ' Operation 1 balances and lies inside the year, so it must not be reported.
            Apunt(1, 1, "10/03/2026", "57200001", 100, 0) : Apunt(1, 2, "10/03/2026", "70000001", 0, 100)
            ' A debit of 100 against a credit of 90 makes operation 2 unbalanced.
            Apunt(2, 1, "11/03/2026", "57200001", 100, 0) : Apunt(2, 2, "11/03/2026", "70000001", 0, 90)
            Apunt(3, 1, "10/03/2025", "57200001", 100, 0) : Apunt(3, 2, "10/03/2025", "70000001", 0, 100)
            ' IGI of 4,5 % on 200: 9,00 is right, 8,50 is short.
            Apunt(4, 1, "12/03/2026", "47200001", 8.5, 0, 200, 4.5) : Apunt(4, 2, "12/03/2026", "40000001", 0, 8.5)
            ' Operation 5 posts the correct amount, so it must not appear among the IGI
            ' mismatches.
            Apunt(5, 1, "12/03/2026", "47200001", 9, 0, 200, 4.5) : Apunt(5, 2, "12/03/2026", "40000001", 0, 9)
            Dim f As New VerificarMajor(con)
            Mostra(f)
            ' Each reported row becomes the text "operation problem", and the equivalence check
            ' that follows ignores row order.
            Dim problemes = f.DsVerificaMajor.Tables("MajorAgrupat").Rows.Cast(Of DataRow).Select(Function(x) x("operacio").ToString & " " & x("Problema_Detectat").ToString).ToList
            CollectionAssert.AreEquivalent({"2 Operació desquadrada", "3 Operació fora d'exercici"}, problemes)
            CollectionAssert.AreEqual({"4"}, f.DsVerificaMajor.CoherenciaIGI.Rows.Cast(Of DataRow).Select(Function(x) x("operacio").ToString).ToList)
        End Sub

        <Test>
        Public Sub RenumeraOperacions_NumbersTheOperationsByDateWithTheirDueDates()
            ' The operations are inserted out of date order: 5 on 1 February, 2 on 15 January and
            ' 9 on 1 March.
            Apunt(5, 1, "01/02/2026", "57200001", 10, 0) : Apunt(5, 2, "01/02/2026", "70000001", 0, 10)
            Apunt(2, 1, "15/01/2026", "57200001", 10, 0) : Apunt(2, 2, "15/01/2026", "70000001", 0, 10)
            Apunt(9, 1, "01/03/2026", "43000001", 10, 0) : Apunt(9, 2, "01/03/2026", "70000001", 0, 10)
            ' This due date points at operation 9 and must follow it to its new number.
            con.ExecutaInsert("Insert Into venciment (compte, Data, Operacio, Apunt, Debit, IdEmpresa, NomExercici) Values (43000001, '01/04/2026', 9, '1', 10, 9016, '9016')")
            Dim f As New RenumeraOperacions(con)
            Mostra(f)
            ' The accept button's handler is private, so it is invoked by reflection with the form
            ' as the sender.
            Invoca(f, "bAccept_Click", f, EventArgs.Empty)
            ' In insertion order by id, operation 5 becomes 2, operation 2 becomes 1 and operation
            ' 9 becomes 3, which gives "2,2,1,1,3,3".
            Assert.AreEqual("2,2,1,1,3,3", Escalar(con, "Select group_concat(Operacio order by id) From major Where IdEmpresa=9016"))
            ' Operation 9 is the third by date, so its due date must now point at operation 3.
            Assert.AreEqual(3, CInt(Escalar(con, "Select Operacio From venciment Where IdEmpresa=9016")))
        End Sub

        <Test>
        Public Sub RenumeraApunts_ClosesTheGapsInTheEntryNumbers()
            ' The entry numbers 1, 3 and 4 leave a gap at 2.
            Apunt(1, 1, "10/03/2026", "57200001", 10, 0) : Apunt(1, 3, "10/03/2026", "70000001", 0, 5) : Apunt(1, 4, "10/03/2026", "70000002", 0, 5)
            Dim f As New RenumeraApunts(con)
            Mostra(f)
            Invoca(f, "bAccept_Click", f, EventArgs.Empty)
            ' Renumbered in id order, the entries become 1, 2 and 3.
            Assert.AreEqual("1,2,3", Escalar(con, "Select group_concat(Apunt order by id) From major Where IdEmpresa=9016"))
        End Sub
    End Class

End Namespace
