Imports NUnit.Framework
Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports DataSetGeneral

''' <summary>
''' DatasetGral omplert des de la base de dades de prova com ho fan els mòduls
''' (MySqlDataAdapter.Fill(ds, "Taula")), amb files pròpies de l'empresa 9018 esborrades en acabar.
''' </summary>
<TestFixture>
Public Class DatasetGralTests
    ''' <summary>
    ''' A new connection is opened in each SetUp and closed in each TearDown, so no connection is
    ''' shared between tests.
    ''' </summary>
    Private con As UtilitatsBD

    <SetUp>
    Public Sub Preparar()
        con = New UtilitatsBD()
        ' Company 9018's rows are also cleared before each test, so rows left by an interrupted
        ' earlier run cannot change the counts asserted below.
        Esborrar()
    End Sub

    <TearDown>
    Public Sub Netejar()
        Esborrar()
        con.TancaCon()
    End Sub

    ''' <summary>
    ''' Only rows with IdEmpresa=9018 are deleted, and that is the company every test here inserts
    ''' under; a test on a new table needs that table added to this list.
    ''' </summary>
    Private Sub Esborrar()
        For Each taula As String In {"exercicis", "concepte", "amortitzacions"}
            con.ExecutaInsert("Delete From " & taula & " Where IdEmpresa=9018")
        Next
    End Sub

    ''' <summary>
    ''' Returns the row count that Fill reports. The table name must match a DatasetGral table, or
    ''' Fill adds a new untyped table and the typed one stays empty.
    ''' </summary>
    Private Function Omplir(ByVal ds As DatasetGral, ByVal sql As String, ByVal taula As String) As Integer
        Return New MySqlDataAdapter(sql, con.myCon).Fill(ds, taula)
    End Function

    <Test>
    Public Sub Exercicis_OmplirITrobarPerClau()
        con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9018, '2025-01-01', '2025-12-31', 'Obert', 'Complert', '9018')")
        Dim ds As New DatasetGral
        Assert.AreEqual(1, Omplir(ds, "Select * From exercicis Where IdEmpresa=9018", "Exercicis"))
        ' The insert does not supply IdExercici, so the test reads the value back from the filled
        ' row before it looks the row up by key.
        Dim id As Long = ds.Exercicis.Rows(0)("IdExercici")
        Dim exercici As DatasetGral.ExercicisRow = ds.Exercicis.FindByIdExercici(id)
        Assert.AreEqual(#1/1/2025#, exercici.DataInici)
        Assert.AreEqual(#12/31/2025#, exercici.DataFinal)
        Assert.AreEqual("9018", exercici.NomExercici)
        ' The dataset holds only company 9018's single row, so key id + 1 is not in the table and
        ' FindByIdExercici returns Nothing.
        Assert.IsNull(ds.Exercicis.FindByIdExercici(id + 1))
        ' 014 MantenimentExercicis afegeix l'exercici nou per posició, sense IdExercici.
        ds.Exercicis.Rows.Add(Nothing, 9018, "2026/01/01", "2026/12/31", "Obert", "Complert", "9018b")
        ' The assert expects the "2026/01/01" string passed to Rows.Add to come back equal to the
        ' Date 1 January 2026.
        Assert.AreEqual(#1/1/2026#, ds.Exercicis.Select("NomExercici='9018b'")(0)("DataInici"))
    End Sub

    <Test>
    Public Sub Conceptes_EsCopienAUnDatasetBuit()
        ' 014 DuplicacioDades copia l'ItemArray dels conceptes omplerts a un DatasetGral que no s'omple.
        con.ExecutaInsert("Insert Into concepte (Clau, Concepte, Tipus, Venciment, IdEmpresa, NomExercici) Values ('T18', 'Prova 9018', 2, 1, 9018, '9018')")
        Dim actuals As New DatasetGral, duplicats As New DatasetGral
        Omplir(actuals, "Select * From concepte Where IdEmpresa=9018", "Conceptes")
        ' Rows.Add returns the added row, so the NomExercici change applies only to the copy in
        ' duplicats; the copy keeps Clau "T18", which FindByClau then finds.
        duplicats.Conceptes.Rows.Add(actuals.Conceptes.Rows(0).ItemArray)("NomExercici") = "9019"
        Dim concepte As DatasetGral.ConceptesRow = duplicats.Conceptes.FindByClau("T18")
        Assert.AreEqual(2, concepte.Tipus)
        Assert.AreEqual("Prova 9018", concepte.Concepte)
        Assert.AreEqual("9019", concepte("NomExercici"))
    End Sub

    <Test>
    Public Sub Amortitzacions_TotesLesLiniesIPrimeraPerNumero()
        For apunt As Integer = 1 To 2
            con.ExecutaInsert("Insert Into amortitzacions (NumAmortitzacio, Apunt, EstatOperacio, IdEmpresa) Values (918, " & apunt & ", 'Esborrany', 9018)")
        Next
        Dim ds As New DatasetGral
        Omplir(ds, "Select * From amortitzacions Where IdEmpresa=9018 order by numamortitzacio, apunt", "Amortitzacions")
        Assert.AreEqual(2, ds.Amortitzacions.Count)
        ' Both rows share NumAmortitzacio 918, and the lookup is expected to return the row with
        ' Apunt 1, which the query's order by places first.
        Assert.AreEqual(1, ds.Amortitzacions.FindByNumAmortitzacio(918)("Apunt"))
        Assert.IsNull(ds.Amortitzacions.FindByNumAmortitzacio(919))
    End Sub
End Class
