Imports NUnit.Framework
Imports ClassesBd

Namespace Verificacio

    ''' <summary>
    ''' The version updater and the database updater, run as programs of their own on a prepared
    ''' download folder and install folder (their folder settings in their .exe.config), and the NRT check.
    ''' </summary>
    <TestFixture>
    Public Class ActualitzadorsTests
        ''' <summary>
        ''' Root of all scratch folders for this fixture, under the temp folder. SetUp deletes and
        ''' rebuilds it, and TearDown removes it, so every test starts from the same empty download
        ''' and install folders.
        ''' </summary>
        Private arrel As String = IO.Path.Combine(IO.Path.GetTempPath(), "hg9016upd")
        Private descarrega As String = IO.Path.Combine(arrel, "descarrega")
        ''' <summary>
        ''' The install folder name contains a space, so every test exercises the '#' substitution
        ''' that Inicia and the direct ModificarBd start apply to the path argument.
        ''' </summary>
        Private instal As String = IO.Path.Combine(arrel, "instal lacio")
        ''' <summary>
        ''' Keyed by program file name. The value is whatever Configura returned for that program.
        ''' Netejar writes each value into Bin/&lt;key&gt;.config and then clears the map, so
        ''' settings changed by one test are not left in place for the next.
        ''' </summary>
        Private configs As New Dictionary(Of String, String)

        <SetUp>
        Public Sub Preparar()
            ' Deleting first means files copied in by an earlier, failed run cannot affect this
            ' one.
            If IO.Directory.Exists(arrel) Then IO.Directory.Delete(arrel, True)
            ' CreateDirectory also creates the intermediate download folder, so one call makes
            ' both the download folder and its Informes subfolder.
            IO.Directory.CreateDirectory(IO.Path.Combine(descarrega, "Informes"))
            IO.Directory.CreateDirectory(instal)
            ' One file at the top level and one inside a subfolder, so the copy test can check
            ' that subfolders are carried over as well.
            IO.File.WriteAllText(IO.Path.Combine(descarrega, "nou.dll"), "nou")
            IO.File.WriteAllText(IO.Path.Combine(descarrega, "Informes", "llistat.rpt"), "rpt")
            ' The installation starts at version 4.2. The download side gets its own control file
            ' per test, written with a lower-case extension, while this one uses an upper-case
            ' extension.
            ControlVersio(instal, "4.2", "ControlVersio.XML")
        End Sub

        <TearDown>
        Public Sub Netejar()
            ' This runs even when a test failed. Each stored .config text is written back before
            ' the folders are deleted.
            For Each c In configs
                IO.File.WriteAllText(IO.Path.Combine(Bin, c.Key & ".config"), c.Value)
            Next
            configs.Clear()
            If IO.Directory.Exists(arrel) Then IO.Directory.Delete(arrel, True)
        End Sub

        ''' <summary>
        ''' Writes a minimal control document holding the version, a fixed Data value and an empty
        ''' FlagError. The tests later look in the installed copy for the version text and for "en
        ''' curs".
        ''' </summary>
        Private Sub ControlVersio(ByVal carpeta As String, ByVal versio As String, ByVal nom As String)
            IO.File.WriteAllText(IO.Path.Combine(carpeta, nom), "<?xml version=""1.0"" encoding=""utf-8""?><Versions><Versio>" & versio & "</Versio><Data>2026/12/01</Data><FlagError></FlagError></Versions>")
        End Sub

        ''' <summary>
        ''' As the calls show, seccions holds triples of settings section, setting name and value.
        ''' The program is started with the install path as its argument, with '#' in place of each
        ''' space.
        ''' </summary>
        Private Function Inicia(ByVal exe As String, ByVal ParamArray seccions As String()) As Process
            configs(exe) = Configura(exe, seccions)
            Return Executa(exe, instal.Replace(" ", "#"))
        End Function

        <Test>
        Public Sub ActualitzadorVersio_RefusesAVersionThatNeedsATechnician()
            ' The download offers a version below the installed 4.2. The updater must show its
            ' informative window, end with exit code 1 and copy nothing.
            ControlVersio(descarrega, "3.9", "ControlVersio.xml")
            Dim p = Inicia("ActualitzadorVersio.exe", "ActualitzadorVersio.My.MySettings", "RutaDescarrega", descarrega)
            Try
                ' The window is answered before the exit is awaited. The updater is only expected
                ' to end after its window has been dealt with.
                Assert.IsTrue(ResponFinestra("informatiu", 30))
                Assert.IsTrue(p.WaitForExit(20000))
                Assert.AreEqual(1, p.ExitCode)
                Assert.IsFalse(IO.File.Exists(IO.Path.Combine(instal, "nou.dll")))
            Finally
                ' Killing a process that is still running stops it from holding files in the
                ' folders that the next SetUp deletes.
                If Not p.HasExited Then p.Kill()
            End Try
        End Sub

        <Test>
        Public Sub ActualitzadorVersio_CopiesTheNewVersionAndFlagsTheUpdateInTheInstallFolder()
            ' Version 10 is above 4 although its first character is 1.
            ControlVersio(descarrega, "10.2", "ControlVersio.xml")
            Dim p = Inicia("ActualitzadorVersio.exe", "ActualitzadorVersio.My.MySettings", "RutaDescarrega", descarrega)
            Try
                ' The install folder has no ModificarBd.exe: the updater says so and ends.
                Assert.IsTrue(ResponFinestra("ActualitzadorVersio", 30))
                Assert.IsTrue(p.WaitForExit(20000))
                Assert.AreEqual("nou", IO.File.ReadAllText(IO.Path.Combine(instal, "nou.dll")))
                Assert.AreEqual("rpt", IO.File.ReadAllText(IO.Path.Combine(instal, "Informes", "llistat.rpt")))
                ' The updater creates the Balancos folder in the install folder even though it
                ' stops before the database step.
                Assert.IsTrue(IO.Directory.Exists(IO.Path.Combine(instal, "Balancos")))
                ' The installed control file is flagged "en curs" but still says 4.2. The version
                ' only changes once ModificarBd has run, as the next test shows.
                StringAssert.Contains("en curs", IO.File.ReadAllText(IO.Path.Combine(instal, "ControlVersio.XML")))
                StringAssert.Contains("<Versio>4.2</Versio>", IO.File.ReadAllText(IO.Path.Combine(instal, "ControlVersio.XML")))
            Finally
                If Not p.HasExited Then p.Kill()
            End Try
        End Sub

        ''' <summary>
        ''' Runs prova against a scratch database, which ModificarBd.exe of the install folder is set to, with
        ''' the NRT of the installation in place and the files of the output folder that instalats takes
        ''' copied into the install folder; then puts the NRT back and drops the scratch database.
        ''' </summary>
        Private Sub AmbBaseDeProva(ByVal instalats As Func(Of String, Boolean), ByVal prova As Action(Of UtilitatsBD))
            ' The download offers 10.2, which is above the installed 4.2, so the updater goes on
            ' past the version check.
            ControlVersio(descarrega, "10.2", "ControlVersio.xml")
            Dim con As New UtilitatsBD()
            ' The current NRT is read before the Try so that the Finally can write it back. DBNull
            ' is written back as SQL NULL; any other value is written back as a quoted string.
            Dim nrt As Object = Escalar(con, "Select NRT From configuracio Where IdEmpresa=0")
            Try
                ' Dropping first keeps a scratch database left by an aborted run from making
                ' Create Database fail.
                con.ExecutaInsert("Drop Database If Exists " & VerificarBDTests.Prova)
                con.ExecutaInsert("Create Database " & VerificarBDTests.Prova)
                con.ExecutaInsert("Update configuracio Set NRT='90169016' Where IdEmpresa=0")
                ' Points ModificarBd at the download folder and its database setting at the
                ' scratch database. Netejar later writes back the text that Configura returned.
                configs("ModificarBd.exe") = Configura("ModificarBd.exe", "ModificarBd.My.MySettings", "RutaDescarrega", descarrega, "ClassesBd.My.MySettings", "BaseDades", VerificarBDTests.Prova)
                ' The filter gets each full path in Bin. Because File.Copy is called without
                ' overwrite, it throws if a file of that name is already in the install folder.
                For Each fitxer In IO.Directory.GetFiles(Bin).Where(instalats)
                    IO.File.Copy(fitxer, IO.Path.Combine(instal, IO.Path.GetFileName(fitxer)))
                Next
                prova(con)
            Finally
                con.ExecutaInsert("Update configuracio Set NRT=" & If(IsDBNull(nrt), "NULL", "'" & nrt.ToString & "'") & " Where IdEmpresa=0")
                con.ExecutaInsert("Drop Database If Exists " & VerificarBDTests.Prova)
                con.TancaCon()
            End Try
        End Sub

        <Test>
        Public Sub ActualitzadorVersio_StartsModificarBdThatVerifiesTheDatabaseCopiesTheControlFileAndClearsTheDownloadFolder()
            ' The installed program: the updater starts the ModificarBd.exe of the install folder.
            AmbBaseDeProva(Function(f) f.EndsWith(".dll") OrElse f.Contains(".exe") OrElse f.EndsWith("OpcionsMenuValid.XML"),
                Sub(con)
                    ' The database is a scratch one where only configuracio exists; the NRT of the installation is there.
                    con.ExecutaInsert("Create Table " & VerificarBDTests.Prova & ".configuracio Like configuracio")
                    ' A single configuracio row for company 0, which ModificarBd reads. Its
                    ' Balancos column is checked after the run.
                    con.ExecutaInsert("Insert Into " & VerificarBDTests.Prova & ".configuracio (Multimoneda, IdEmpresa) Values (0, 0)")
                    Dim p = Inicia("ActualitzadorVersio.exe", "ActualitzadorVersio.My.MySettings", "RutaDescarrega", descarrega)
                    Try
                        ' Matches only part of the window title. The longer limit leaves time for
                        ' ModificarBd to verify the scratch database before the window appears.
                        Assert.IsTrue(ResponFinestra("Actualitzaci", 90))
                        Assert.IsTrue(p.WaitForExit(20000))
                    Finally
                        If Not p.HasExited Then p.Kill()
                    End Try
                    ' On success the installed control file takes the downloaded version and loses
                    ' the "en curs" flag, the new files are in place, and the download folder is
                    ' gone.
                    StringAssert.Contains("<Versio>10.2</Versio>", IO.File.ReadAllText(IO.Path.Combine(instal, "ControlVersio.XML")))
                    StringAssert.DoesNotContain("en curs", IO.File.ReadAllText(IO.Path.Combine(instal, "ControlVersio.XML")))
                    Assert.AreEqual("nou", IO.File.ReadAllText(IO.Path.Combine(instal, "nou.dll")))
                    Assert.IsFalse(IO.Directory.Exists(descarrega))
                    ' All 31 tables named in VerificarBDTests.Taules must now exist in the scratch
                    ' schema.
                    Assert.AreEqual(31, CInt(Escalar(con, "Select count(*) From information_schema.tables Where table_schema='" & VerificarBDTests.Prova & "' And table_name In (" & VerificarBDTests.Taules & ")")))
                    ' The menu comes from OpcionsMenuValid.XML of the program folder.
                    Assert.AreEqual(40, CInt(Escalar(con, "Select count(*) From " & VerificarBDTests.Prova & ".opcionsmenu")))
                    ' The stored path is the install folder joined to Balancos with a forward
                    ' slash.
                    Assert.AreEqual(instal & "/Balancos", Escalar(con, "Select Balancos From " & VerificarBDTests.Prova & ".configuracio Where IdEmpresa=0"))
                End Sub)
        End Sub

        <Test>
        Public Sub ModificarBd_StopsWithoutReportingSuccessWhenTheVerificationFails()
            ' The install folder lacks ProgConf.dll, which the verification loads to fill the balance tables.
            AmbBaseDeProva(Function(f) (f.EndsWith(".dll") AndAlso Not f.EndsWith("ProgConf.dll")) OrElse f.Contains(".exe"),
                Sub(con)
                    ' A message box of an earlier test in this process can have left a window of the same title.
                    Dim abans = Finestres("ModificarBd")
                    ' ModificarBd is started directly under mono, with the install path ('#' for
                    ' spaces) as its only argument. The updater is not involved here.
                    Dim p = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(instal, "ModificarBd.exe") & """ " & instal.Replace(" ", "#")) With {.UseShellExecute = False})
                    Try
                        ' Passing the windows that were open before the start means only a new
                        ' ModificarBd window counts as the answer.
                        Assert.IsTrue(ResponFinestra("ModificarBd", 90, abans))
                        Assert.IsTrue(p.WaitForExit(20000))
                    Finally
                        If Not p.HasExited Then p.Kill()
                    End Try
                    ' After a failed verification everything is left as before: version 4.2, the
                    ' "en curs" flag, and the download folder.
                    StringAssert.Contains("<Versio>4.2</Versio>", IO.File.ReadAllText(IO.Path.Combine(instal, "ControlVersio.XML")))
                    StringAssert.Contains("en curs", IO.File.ReadAllText(IO.Path.Combine(instal, "ControlVersio.XML")))
                    Assert.IsTrue(IO.Directory.Exists(descarrega))
                End Sub)
        End Sub

        <Test>
        Public Sub EntrarNRT_GetsTheRefusalOfTheRegister()
            ' Starts a local NRT service at the address in ModificarBd's ServeiWebNRT setting. The
            ' Finally stops it whatever the outcome.
            Dim servidor = NRTServer.ServidorNRT.Inicia(ModificarBd.My.MySettings.Default.ServeiWebNRT)
            Using r As New Respostes()
                Try
                    Dim f As New ModificarBd.EntrarNRT()
                    f.txtNRT.Text = "90169016"
                    ' validarNIF returns False for this NRT. The refusal text must appear among
                    ' the messages that Respostes recorded.
                    Assert.IsFalse(f.validarNIF())
                    CollectionAssert.Contains(r.Missatges, "Aquest NRT no apreix al nostre registre de clients d'Hermes G2.")
                    f.Dispose()
                Finally
                    servidor.Stop()
                End Try
            End Using
        End Sub
    End Class

End Namespace
