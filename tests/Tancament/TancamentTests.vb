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
            carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "hg9111_" & Guid.NewGuid.ToString("N"))
            IO.Directory.CreateDirectory(carpeta)
            con = Prova.Prepara(carpeta)
            dialegs = New Dialegs()
        End Sub

        <TearDown>
        Public Sub Netejar()
            dialegs.Dispose()
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                If f.GetType().Assembly.GetName().Name = "Tancament" Then f.Dispose()
            Next
            Prova.Esborra(con)
            con.TancaCon()
            IO.Directory.Delete(carpeta, True)
        End Sub

        ''' <summary>The chart of 2026 and a year of entries: a sale of 1000 and an expense of 300.</summary>
        Private Sub Any2026()
            For Each c In {1, 12, 4, 43, 5, 57, 6, 60, 7, 70}
                Prova.Compte(con, c, 0, "Grup " & c)
            Next
            Prova.Compte(con, 12900000, 12, "Resultat")
            Prova.Compte(con, 43000001, 43, "Client u")
            Prova.Compte(con, 57000000, 57, "Caixa")
            Prova.Compte(con, 60000000, 60, "Compres")
            Prova.Compte(con, 70000000, 70, "Vendes")
            Prova.Apunt(con, 1, 1, "10/02/2026", "43000001", "1000", "Null")
            Prova.Apunt(con, 1, 2, "10/02/2026", "70000000", "Null", "1000")
            Prova.Apunt(con, 2, 1, "11/05/2026", "60000000", "300", "Null")
            Prova.Apunt(con, 2, 2, "11/05/2026", "57000000", "Null", "300")
        End Sub

        ''' <summary>Clicks bIniciar of the closing-mode year dialog once.</summary>
        Private Sub IniciaTancament(ByVal d As Form)
            If TypeOf d Is MantenimentExercicis AndAlso d.Tag Is Nothing Then
                d.Tag = "iniciat"
                Console.WriteLine("ABANS " & CType(d, MantenimentExercicis).TxtNomExercici.Text & " " & CType(d, MantenimentExercicis).DataInici.Value.ToString & " " & CType(d, MantenimentExercicis).TxtCompteResultat.Text)
                Prova.Invoca(d, "bIniciar_Click", d, EventArgs.Empty)
                Console.WriteLine("DESPRES " & d.DialogResult.ToString & " " & String.Join(" / ", dialegs.Missatges) & "|" & CStr(Prova.Camp(d, "Missatge")) & "|" & CStr(Prova.Camp(d, "ExTanca")) & "|" & CStr(Prova.Camp(d, "SiONoDuplicacio")) & "|" & CStr(Prova.Camp(d, "NomNouExercici")) & "|" & Prova.Escalar(con, "select count(*) from exercicis where idempresa=9111").ToString)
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
            Dim seguent As Object = Nothing
            Dim f As New Tancament.Tancament()
            f.TancarAplicacio = False
            AddHandler f.canviExerciciDespresTancament, Sub(id) seguent = id
            f.passarCon(con)
            dialegs.Accio = AddressOf IniciaTancament
            f.Show()
            Prova.Espera(1500)
            Console.WriteLine("MSG " & String.Join(" / ", dialegs.Missatges))

            Dim id2027 As Object = Prova.Escalar(con, "Select IdExercici From exercicis Where IdEmpresa=9111 And NomExercici='2027'")
            Assert.AreEqual(id2027, CLng(seguent))
            Assert.AreEqual("Tancat", Prova.Escalar(con, "Select EstatExercici From exercicis Where IdEmpresa=9111 And NomExercici='2026'"))
            Assert.AreEqual(0L, Prova.Escalar(con, "Select Count(*) From major Where IdEmpresa=9111 And NomExercici='2026' And EstatOperacio<>'Tancat'"))
            Assert.AreEqual(Prova.Escalar(con, "Select Count(*) From placompte Where IdEmpresa=9111 And NomExercici='2026'"),
                            Prova.Escalar(con, "Select Count(*) From placompte Where IdEmpresa=9111 And NomExercici='2027'"))
            Assert.AreEqual("12900000||700|01/01/2027" & vbLf & "43000001|1000||01/01/2027" & vbLf & "57000000||300|01/01/2027",
                            Prova.Files(con, "Select Compte, Debit, Credit, Dates From major Where IdEmpresa=9111 And NomExercici='2027' Order By Compte"))
        End Sub
    End Class

End Namespace
