Imports NUnit.Framework
Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports GlobalVars

''' <summary>
''' ClassesBd contra la base de dades de prova (scripts/db.sh): empresa, usuari i exercici propis
''' (codi 9017), esborrats en acabar.
''' </summary>
<TestFixture>
Public Class ClassesBdTests
    ''' <summary>
    ''' 9017 is the code of the company, the user, their link and the year name; the SQL literals
    ''' repeat it.
    ''' </summary>
    Private Const Id As Integer = 9017
    Private con As UtilitatsBD
    Private rutines As RutinesUtilitaris

    <SetUp>
    Public Sub Preparar()
        con = New UtilitatsBD()
        rutines = New RutinesUtilitaris(con)
        ' Deletes first, so rows left by a run that stopped early do not collide with these
        ' inserts.
        Esborrar()
        con.ExecutaInsert("Insert Into empreses (Codi_Empresa, Nom_Empresa) Values (9017, 'Empresa de prova 9017')")
        con.ExecutaInsert("Insert Into usuaris Values (9017, 'Prova', 'clau9017', '2-Administrador', 'P', 'Catala')")
        con.ExecutaInsert("Insert Into empresausuari Values (9017, 9017, 9017)")
        ' The year runs from 1 April 2025 to 31 March 2026, so its end is not 31 December.
        con.ExecutaInsert("Insert Into configuracio (Multimoneda, IdEmpresa, IniExercici, FiExercici) Values (0, 9017, '2025-04-01', '2026-03-31')")
        con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9017, '2025-04-01', '2026-03-31', 'Obert', 'Complert', '9017')")
        ' The routines read the company, user and year from these globals.
        GV.GVIdEmpresa = Id
        GV.GVIdUsuari = Id
        GV.GVNomExercici = "9017"
    End Sub

    <TearDown>
    Public Sub Netejar()
        Esborrar()
        con.TancaCon()
    End Sub

    Private Sub Esborrar()
        ' Ledger rows, menu permissions and the user-company link are deleted before the exercise,
        ' configuration, user and company rows.
        For Each sql As String In {"Delete From major Where IdEmpresa=9017", "Delete From menuempresausuari Where IdUsrEmp=9017",
                                   "Delete From empresausuari Where Codi_Empresa=9017", "Delete From exercicis Where IdEmpresa=9017",
                                   "Delete From configuracio Where IdEmpresa=9017", "Delete From usuaris Where Codi_Usuari=9017",
                                   "Delete From empreses Where Codi_Empresa=9017"}
            con.ExecutaInsert(sql)
        Next
    End Sub

    <Test>
    Public Sub Connexio_InsereixLlegeixIExisteix()
        Assert.AreEqual("Empresa de prova 9017", con.getNomEmpresa())
        Assert.IsTrue(con.Existeix("Select * From usuaris Where Codi_Usuari=9017"))
        Assert.IsFalse(con.Existeix("Select * From usuaris Where Codi_Usuari=-9017"))
        Dim lector As MySqlDataReader = con.executaSelect("Select Nom_Usuari From usuaris Where Codi_Usuari=9017")
        Assert.IsTrue(lector.Read())
        Assert.AreEqual("Prova", lector.GetString(0))
        ' Closed so the connection can run the next command, since MySQL allows only one open
        ' reader per connection.
        lector.Close()
    End Sub

    <Test>
    Public Sub Connexio_ErrorEsLlancaIMarca_IEsReobreDespresDeTancar()
        ' Reset first, so the check below shows that this failing insert set the flag.
        con.hihaErrors = False
        Assert.Throws(Of MySqlException)(Sub() con.ExecutaInsert("Insert Into taulaQueNoExisteix9017 Values (1)"))
        Assert.IsTrue(con.hihaErrors)
        ' Els formularis tanquen la connexió compartida del menú; la següent ordre l'ha de tornar a obrir.
        con.TancaCon()
        Assert.IsTrue(con.Existeix("Select * From empreses Where Codi_Empresa=9017"))
    End Sub

    <Test>
    Public Sub Exercici_DatesDeConfiguracioIEstat()
        ' The start, end and maximum dates all come from the year of 1 April 2025 to 31 March
        ' 2026.
        Assert.AreEqual(#4/1/2025#, rutines.GetDataInici())
        Assert.AreEqual(#3/31/2026#, rutines.getDataFinal())
        Assert.AreEqual(#3/31/2026#, rutines.donamDataMaxExer())
        Assert.IsTrue(rutines.HiHaExercici())
        Assert.IsTrue(rutines.EstatExerciciTrueFalse())
        con.ExecutaInsert("Update exercicis Set EstatExercici='Tancat' Where IdEmpresa=9017")
        Assert.AreEqual("Tancat", con.getEstatExercici())
        Assert.IsFalse(rutines.EstatExerciciTrueFalse())
        ' A year name with no exercicis row makes HiHaExercici false.
        GV.GVNomExercici = "no9017"
        Assert.IsFalse(rutines.HiHaExercici())
    End Sub

    <Test>
    Public Sub Usuari_NivellContrasenyaIPermisos()
        ' The level 2 matches the leading digit of '2-Administrador'.
        Assert.AreEqual(2, rutines.GetNvlUsr())
        Assert.IsTrue(rutines.ValidarUsr("clau9017"))
        ' A quoted string that is not the stored password is refused.
        Assert.IsFalse(rutines.ValidarUsr("' or '1'='1"))
        ' PasOk stays false and the privilege text stays empty until menuempresausuari has rows
        ' for the pair.
        Assert.IsFalse(rutines.PasOk(Id, Id, 21))
        Assert.AreEqual("", rutines.donamPrivilegiComptes())
        con.ExecutaInsert("Insert Into menuempresausuari (IdUsrEmp, IdOpc, PrivilegiComptes) Values (9017, 21, NULL), (9017, 999, '43,57')")
        Assert.IsTrue(rutines.PasOk(Id, Id, 21))
        ' The privilege text comes from the option 999 row, the only one that is not NULL.
        Assert.AreEqual("43,57", rutines.donamPrivilegiComptes())
    End Sub

    <Test>
    Public Sub ActivacioProducte_CapClauNoPassa()
        Dim clau As String = "x"
        ' With this key the call fails and empties clau, which is passed by reference.
        Assert.IsFalse(rutines.activaProducte("0000000000000000000A", clau))
        Assert.AreEqual("", clau)
    End Sub

    <Test>
    Public Sub FiltreSql_CometesINulls()
        ' An empty string and Nothing both end up as the literal NULL.
        Assert.AreEqual("NULL", ClFiltraSql.FltrNulls(ClFiltraSql.fltrSql("")))
        Assert.AreEqual("NULL", ClFiltraSql.FltrNulls(ClFiltraSql.fltrSql(Nothing)))
        ' The quote and backslash go through fltrSql and come back unchanged, while the empty
        ' alias is stored as SQL NULL.
        con.ExecutaInsert("Update usuaris Set Nom_Usuari=" & ClFiltraSql.FltrNulls(ClFiltraSql.fltrSql("l'any \ 9017")) &
                          ", Alies=" & ClFiltraSql.FltrNulls(ClFiltraSql.fltrSql("")) & " Where Codi_Usuari=9017")
        Dim lector As MySqlDataReader = con.executaSelect("Select Nom_Usuari, Alies From usuaris Where Codi_Usuari=9017")
        lector.Read()
        Assert.AreEqual("l'any \ 9017", lector.GetString(0))
        Assert.IsTrue(lector.IsDBNull(1))
        lector.Close()
    End Sub

    <Test>
    Public Sub ComptesMalConciliats_EsDesmarquenNomesElsDescuadrats()
        ' 430 conciliat i quadrat; 572 conciliat amb un apunt de més.
        con.ExecutaInsert("Insert Into major (Operacio, Apunt, Compte, Debit, Credit, EstatOperacio, NomExercici, IdEmpresa, Conciliat) Values " &
                          "(1,1,'430',100,0,'Diari','9017',9017,'x'),(1,2,'430',0,100,'Diari','9017',9017,'x')," &
                          "(2,1,'572',50,0,'Diari','9017',9017,'x')")
        ' 430 has a 100 debit and a 100 credit, so it balances and keeps its mark; 572 has only a
        ' 50 debit and loses it.
        Assert.IsTrue(rutines.desmarcaComptesMalConciliats())
        Assert.IsTrue(con.Existeix("Select * From major Where IdEmpresa=9017 And Compte='430' And Conciliat='x'"))
        Assert.IsFalse(con.Existeix("Select * From major Where IdEmpresa=9017 And Compte='572' And Conciliat Is Not Null"))
    End Sub

    <Test>
    Public Sub ImportEnLletres()
        Dim x As New X2Lletra(con)
        ' Cents follow 'amb'; a whole amount such as 2300134 has no cents part.
        Assert.AreEqual("mil dos-cents vint-i-un euros amb cinquanta cèntims", x.dec2Lletres(1221.5))
        Assert.AreEqual("dos milions tres-cents mil cent trenta-quatre euros", x.dec2Lletres(2300134))
    End Sub

    <Test>
    Public Sub Configuracio_BancsIRutaDeLlistats()
        con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, Link, Logo, Activat) Values " &
                          "(1, 'Actiu', 9017, 'http://banc.example', '/logos/b.png', 1), (2, 'Inactiu', 9017, 'http://no.example', NULL, 0)")
        Try
            ' Ten entries: entry 0 joins the active bank's link and logo with Ñ, and the inactive
            ' bank leaves its entry empty.
            Dim links As String() = rutines.getLinksBancs()
            Assert.AreEqual(10, links.Length)
            Assert.AreEqual("http://banc.example" & "Ñ" & "/logos/b.png", links(0))
            Assert.AreEqual("", links(1))
        Finally
            ' In Finally, so the banks are removed even when an assert fails.
            con.ExecutaInsert("Delete From bancs Where IdEmpresa=9017")
        End Try
        ' Un llistat de la carpeta d'impressions especials passa davant del del programa.
        Dim especials As String = IO.Path.Combine(IO.Path.GetTempPath(), "hg9017")
        IO.Directory.CreateDirectory(especials)
        IO.File.WriteAllText(IO.Path.Combine(especials, "Propi.rpt"), "")
        ' fltrSql escapes the backslashes of the path for the SQL literal.
        con.ExecutaInsert("Update configuracio Set ImpressionsEspecials='" & ClFiltraSql.fltrSql(especials) & "' Where IdEmpresa=9017")
        ' A file found in the special folder wins; a name that is not there falls back to the
        ' program folder.
        Assert.AreEqual(IO.Path.Combine(especials, "Propi.rpt"), rutines.RetornaRuta("Propi.rpt"))
        Assert.AreEqual(IO.Path.Combine(rutines.donamRutaPrograma(), "ImpBalanc.rpt"), rutines.RetornaRuta("ImpBalanc.rpt"))
        ' Removes the folder together with its file.
        IO.Directory.Delete(especials, True)
    End Sub
End Class
