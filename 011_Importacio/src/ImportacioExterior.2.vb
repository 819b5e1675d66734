' Loads accounting data exported by an external application into typed datasets and runs the whole
' import from the Importar button. The fill helpers each clear their target table, build a MySQL
' adapter and command builder kept in form fields, and report whether any row came back. The click
' handler first checks the configured folder and the purchase and sales tax accounts, and runs
' RECUP.BAT when that file exists. It then handles the company's incidence XML and after it the
' main G2Hermes XML, each through load, incidence count and save steps. Afterwards it warns about
' other G2Hermes files left in the folder, archives used files into an Anteriors subfolder and
' trims that archive.
Imports GlobalVars.GV
Partial Public Class ImportacioExterior
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the query yields at least one row. A MySQL error gives False, while
    ''' any other exception reaches the caller. The adapter and builder stay in DTPlaC and CBPlaC,
    ''' so their generated commands outlive this call.
    ''' </summary>
    Public Function omplirPlaCompte(ByVal SqlTxt As String) As Boolean
        Dim TrobatPlaCompte As Boolean = False
        DsImportPlaCompte.PlaCompte.Clear()
        Try
            ' Constraint checking is switched off for the whole DsImportPlaCompte dataset before
            ' filling, so rows that break its schema rules still load; it is not switched back on
            ' here.
            DsImportPlaCompte.EnforceConstraints = False
            DTPlaC = New MySql.Data.MySqlClient.MySqlDataAdapter(SqlTxt, con.myCon)
            CBPlaC = New MySql.Data.MySqlClient.MySqlCommandBuilder(DTPlaC)
            CBPlaC.SetAllValues = False

            If DTPlaC.Fill(DsImportPlaCompte, "PlaCompte") > 0 Then TrobatPlaCompte = True
        Catch ex As MySql.Data.MySqlClient.MySqlException
            TrobatPlaCompte = False
        End Try
        Return TrobatPlaCompte
    End Function

    ''' <summary>
    ''' Follows the same pattern as omplirPlaCompte for the ledger table, but constraints stay
    ''' enforced and the builder uses OverwriteChanges.
    ''' </summary>
    Public Function OmplirLlibreMajor(ByRef SqlTxt As String) As Boolean
        Dim TrobatLlibreMajor As Boolean = False
        DsImportMajor.LlibreMajor.Clear()
        Try
            DTMajor = New MySql.Data.MySqlClient.MySqlDataAdapter(SqlTxt, con.myCon)
            CBMajor = New MySql.Data.MySqlClient.MySqlCommandBuilder(DTMajor)
            ' With OverwriteChanges the builder's UPDATE and DELETE statements match rows by
            ' primary key only, so saved changes overwrite whatever the database row currently
            ' holds.
            CBMajor.ConflictOption = ConflictOption.OverwriteChanges
            CBMajor.SetAllValues = False

            If DTMajor.Fill(DsImportMajor, "LlibreMajor") > 0 Then TrobatLlibreMajor = True

        Catch ex As MySql.Data.MySqlClient.MySqlException
            TrobatLlibreMajor = False
        End Try
        Return TrobatLlibreMajor
    End Function

    ''' <summary>
    ''' Loads due dates into DSImportVenciment. True means at least one row came back; a MySQL error
    ''' gives False.
    ''' </summary>
    Public Function OmplirVenciments(ByVal SqlTxt As String) As Boolean
        Dim TrobatVenciment As Boolean = False
        DSImportVenciment.Venciment.Clear()
        Try
            DTVenciment = New MySql.Data.MySqlClient.MySqlDataAdapter(SqlTxt, con.myCon)
            CBVenciment = New MySql.Data.MySqlClient.MySqlCommandBuilder(DTVenciment)
            CBVenciment.SetAllValues = False
            If DTVenciment.Fill(DSImportVenciment, "Venciment") > 0 Then TrobatVenciment = True
        Catch ex As MySql.Data.MySqlClient.MySqlException
            TrobatVenciment = False
        End Try
        Return TrobatVenciment
    End Function

    ''' <summary>
    ''' Loads the currency equivalence rows for the current company and application into DsGral.
    ''' Unlike the other fill helpers, any exception, not only a MySQL one, yields False.
    ''' </summary>
    Public Function omplirDsMonExteriors() As Boolean
        Dim OmplirMon As Boolean = False

        DsGral.EquivalMonedes.Clear()

        Try
            dtAplExt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From equivalmonedes Where idEmpresa=" & IdEmpresa & " and CodiApl=" & IdApl, con.myCon)
            If dtAplExt.Fill(DsGral, "EquivalMonedes") > 0 Then OmplirMon = True
        Catch ex As Exception
            OmplirMon = False
        End Try
        Return OmplirMon
    End Function

    Private Sub BTImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTImportar.Click

        ' Builds a prefix for archived file names by joining tick count, company, exercise name
        ' and user with dots. For example, ticks 100, company 3 and user 7 give
        ' 100.3.<exercise>.7.
        campDocument = Now.Ticks & "." & GVIdEmpresa & "." & GVNomExercici & "." & GVIdUsuari
        Dim okInci As Boolean
        okInci = False

        Dim fitxHe() As String
        Dim fitxDat() As String
        Dim o As Integer
        o = 0
        ' The button stays disabled until the whole run ends. Every early exit below closes the
        ' form instead of re-enabling it.
        BTImportar.Enabled = False

        ' A failure while reading the folder leaves RutaApl as it was, and the emptiness check
        ' below then decides whether to continue.
        Try

            LProces.Text = "Verificant ruta exterior"
            LProces.Refresh()
            RutaApl = rutines.getRutaAplExteriors

        Catch ex As Exception

        End Try
        If String.IsNullOrEmpty(RutaApl) Then
            MsgBox("No hi ha ruta d'aplicacions exteriors configurada")
            Me.Close()
        Else
            If String.IsNullOrEmpty(rutines.GetCompteImpostCompres) Then
                MsgBox("No hi ha compte de impost de compres configurat")
                Me.Close()
            Else
                If String.IsNullOrEmpty(rutines.GetCompteImpostVendes) Then
                    MsgBox("No hi ha compte de impost de vendes configurat")
                    Me.Close()
                Else
                    Try
                        ' RECUP.BAT is started only when it exists and MyRecupBat is still
                        ' Nothing. The empty While loop blocks the UI thread until the process
                        ' exits.
                        If My.Computer.FileSystem.FileExists(rutines.getRutaAplExteriors & "\" & "RECUP.BAT") Then
                            If MyRecupBat Is Nothing Then
                                LProces.Text = "Executant aplicació RECUP.BAT"
                                LProces.Refresh()
                                MyRecupBat = Process.Start(rutines.getRutaAplExteriors & "\" & "RECUP.BAT")

                                While Not MyRecupBat.HasExited

                                End While
                            End If
                            ' Dispose releases the process but leaves the field non-Nothing, so a
                            ' later click on the same form does not start the batch again.
                            MyRecupBat.Dispose()
                            Me.Refresh()
                        End If

                    Catch ex As Exception

                    End Try


                    ' Failures of the conversion step are swallowed, so the import goes on with
                    ' whatever files exist.
                    Try
                        transformarG2HermesExcel()
                    Catch ex As Exception

                    End Try


                    OmplirEmpreses("Select * From empreses")
                    PRellotge.Visible = True
                    PRellotge.Refresh()

                    ' The arrays get one slot per company row; only the slot at index o is used
                    ' for the current company.
                    Array.Resize(fitxHe, DsGral.Empreses.Rows.Count)
                    Array.Resize(fitxDat, DsGral.Empreses.Rows.Count)

                    Try

                        ' In the first phase, the current company's incidence file, if present, is
                        ' handled before the main file.
                        If My.Computer.FileSystem.FileExists(rutines.getRutaAplExteriors & "\IncidenciesG2Hermes" & GVIdEmpresa & ".XML") Then

                            ' When the company has no exercises, the file name goes into
                            ' fitxHe(o), which marks it as blocked and skips the loading block
                            ' below.
                            If Not OmplirDSExercicis("Select * From exercicis Where IdEmpresa=" & GVIdEmpresa) Then
                                MsgBox("Per a la empresa " & GVIdEmpresa & " no hi ha fitxer de Exercicis.")
                                fitxHe(o) = "\IncidenciesG2Hermes" & GVIdEmpresa & ".XML"
                            End If
                            OmplirVenciments("Select * From venciment Where idempresa=" & IdEmpresa)
                            ' fitxDat records the file handled for this company, and
                            ' FitxersNoRecuperats later compares folder contents against it.
                            fitxDat(o) = "\IncidenciesG2Hermes" & GVIdEmpresa & ".XML"

                            If String.IsNullOrEmpty(fitxHe(o)) Then

                                Try
                                    DsInci.Clear()
                                Catch ex As Exception
                                End Try
                                FlagInci = True
                                LProces.Text = "Carregant fitxer IncidenciesG2Hermes" & GVIdEmpresa & ".XML"
                                LProces.Refresh()

                                CarregarFitxersDS(rutines.getRutaAplExteriors & "\IncidenciesG2Hermes" & GVIdEmpresa & ".XML", "")

                                LlistarIncidencies(DsInci, okInci, TotalRegInci)

                                LProces.Text = "Guardant dades del fitxer a la base de dades"
                                LProces.Refresh()
                                GuardarDades("\IncidenciesG2Hermes" & GVIdEmpresa & ".XML")

                                Try
                                    ' The incidence file is deleted after saving. If incidences
                                    ' remain, it is rewritten from DsInci just below.
                                    Kill(RutaApl & "\IncidenciesG2Hermes" & GVIdEmpresa & ".XML")
                                Catch ex As Exception
                                End Try

                                Try
                                    ds.Tables.Clear()
                                Catch ex As Exception
                                    MsgBox("Error al netejar taules.")
                                End Try

                            End If

                            o = o + 1

                            ' okInci is not reset after this block, so it can still be True when
                            ' the main file is handled.
                            If okInci Then
                                LProces.Text = "Generant fitxer de incidències"
                                LProces.Refresh()

                                ' Writing the file before showing the dialog lets the second phase
                                ' read these rows back and merge them with its own.
                                Call DsInci.WriteXml(RutaApl & "\IncidenciesG2Hermes" & GVIdEmpresa & ".XML")

                                Dim frmIncidencies As New IncidenciesImportacio(con, DsInci, "\IncidenciesG2Hermes" & GVIdEmpresa & ".XML")
                                frmIncidencies.ShowDialog()
                            End If

                        End If

                    Catch ex As Exception
                        MsgBox("Error al importar incidències")
                    End Try

                    ' Clearing DsInci and the counters keeps the first phase's incidence rows out
                    ' of the second phase's count.
                    Try
                        DsInci.Clear()
                    Catch ex As Exception
                    End Try
                    TotalRegInci = 0
                    FlagInci = False


                    ' The second phase reuses index o and the same arrays for the current
                    ' company's main G2Hermes file.
                    o = 0
                    Try
                        Array.Clear(fitxHe, 0, DsGral.Empreses.Rows.Count - 1)
                        Array.Clear(fitxDat, 0, DsGral.Empreses.Rows.Count - 1)
                    Catch ex As Exception
                    End Try
                    Array.Resize(fitxHe, DsGral.Empreses.Rows.Count)
                    Array.Resize(fitxDat, DsGral.Empreses.Rows.Count)

                    If Not OmplirDSExercicis("Select * From exercicis Where IdEmpresa=" & GVIdEmpresa) Then
                        MsgBox("Per a la empresa " & GVIdEmpresa & " no hi ha fitxer de Exercicis.")
                        fitxHe(o) = "\G2Hermes" & GVIdEmpresa & ".XML"
                    End If
                    OmplirVenciments("Select * From venciment Where idempresa=" & GVIdEmpresa)
                    fitxDat(o) = "\G2Hermes" & GVIdEmpresa & ".XML"

                    If String.IsNullOrEmpty(fitxHe(o)) Then

                        Try
                            DsInci.Clear()
                        Catch ex As Exception
                        End Try

                        ' When both SuEnlace.DAT and the XML exist, the XML is renamed to .XML2
                        ' and rutaBackup holds its new path. For example, for company 3,
                        ' G2Hermes3.XML becomes G2Hermes3.XML2 in the same folder. Both paths are
                        ' then passed to CarregarFitxersDS.
                        Dim fitxerTrobat As String = rutines.getRutaAplExteriors & "\SuEnlace.DAT"
                        Dim fitxerOriginal As String = rutines.getRutaAplExteriors & "\G2Hermes" & GVIdEmpresa & ".XML"
                        Dim rutaBackup As String = ""
                        Dim rutafitxer As String = ""

                        If My.Computer.FileSystem.FileExists(fitxerOriginal) And My.Computer.FileSystem.FileExists(fitxerTrobat) Then
                            rutaBackup = fitxerOriginal & "2"
                            My.Computer.FileSystem.RenameFile(fitxerOriginal, "G2Hermes" & GVIdEmpresa & ".XML2")
                        End If

                        If FitxersDatXML("\G2Hermes" & GVIdEmpresa & ".XML") Then
                            CarregarFitxersDS(fitxerOriginal, rutaBackup)
                            LlistarIncidencies(DsInci, okInci, TotalRegInci)

                            LProces.Text = "Guardant dades del fitxer a la base de dades"
                            LProces.Refresh()
                            GuardarDades("\G2Hermes" & GVIdEmpresa & ".XML")

                        End If
                        ' The .XML2 copy is deleted only when the rename happened; the string
                        ' comparison is True for any non-empty path.
                        If rutaBackup > "" Then My.Computer.FileSystem.DeleteFile(rutaBackup)

                        Try
                            ds.Tables.Clear()

                        Catch ex As Exception

                        End Try

                    End If
                    o = o + 1

                    If okInci Then
                        ' The rows are checked again because okInci may still be True from the
                        ' first phase even though DsInci has been cleared since.
                        If DsInci.PlaCompte.Rows.Count > 0 Or DsInci.LlibreMajor.Rows.Count > 0 Or DsInci.Venciment.Rows.Count > 0 Then
                            LProces.Text = "Generant fitxer de incidències"
                            LProces.Refresh()


                            ' ReadXml into the already filled DsInci adds the rows the first phase
                            ' wrote. WriteXml then stores both sets in the one file the dialog
                            ' receives.
                            If My.Computer.FileSystem.FileExists(RutaApl & "\IncidenciesG2Hermes" & GVIdEmpresa & ".XML") Then
                                Call DsInci.ReadXml(RutaApl & "\IncidenciesG2Hermes" & GVIdEmpresa & ".XML")
                            End If

                            Call DsInci.WriteXml(RutaApl & "\IncidenciesG2Hermes" & GVIdEmpresa & ".XML")

                            Dim frmIncidencies As New IncidenciesImportacio(con, DsInci, "\IncidenciesG2Hermes" & GVIdEmpresa & ".XML")
                            frmIncidencies.ShowDialog()
                        End If

                    End If
                    ' The flag is reset here so it does not carry over into a later click.
                    okInci = False
                    Try
                        ' Warns about G2Hermes XML files in the folder whose names differ from the
                        ' one recorded for this company.
                        FitxersNoRecuperats(fitxDat)
                    Catch ex As Exception
                    End Try

                    Try

                        ' Used input files are archived under Anteriors. Each is first renamed in
                        ' place to the run prefix plus a space plus its name, for example
                        ' 100.3.<exercise>.7 Suenlace.DAT, and then moved, so files from different
                        ' runs get different names.
                        If Not My.Computer.FileSystem.DirectoryExists(RutaApl & "\Anteriors") Then
                            My.Computer.FileSystem.CreateDirectory(RutaApl & "\Anteriors")
                        End If


                        If My.Computer.FileSystem.FileExists(RutaApl & "\suenlace.DAT") Then
                            Dim campDocument2 As String = campDocument & " Suenlace.DAT"
                            My.Computer.FileSystem.RenameFile(RutaApl & "\suenlace.DAT", campDocument2)
                            My.Computer.FileSystem.MoveFile(RutaApl & "\" & campDocument2, RutaApl & "\Anteriors\" & campDocument2)

                        End If
                        If My.Computer.FileSystem.FileExists(RutaApl & "\G2Hermes" & GVIdEmpresa & ".BAK") Then
                            Dim campDocument2 As String = campDocument & " G2Hermes" & GVIdEmpresa & ".BAK"
                            My.Computer.FileSystem.RenameFile(RutaApl & "\G2Hermes" & GVIdEmpresa & ".BAK", campDocument2)
                            My.Computer.FileSystem.MoveFile(RutaApl & "\" & campDocument2, RutaApl & "\Anteriors\" & campDocument2)

                        End If
                        If My.Computer.FileSystem.FileExists(RutaApl & "\IncidenciesG2Hermes" & GVIdEmpresa & ".BAK") Then
                            Dim campDocument2 As String = campDocument & " IncidenciesG2Hermes" & GVIdEmpresa & ".BAK"
                            My.Computer.FileSystem.RenameFile(RutaApl & "\IncidenciesG2Hermes" & GVIdEmpresa & ".BAK", campDocument2)
                            My.Computer.FileSystem.MoveFile(RutaApl & "\" & campDocument2, RutaApl & "\Anteriors\" & campDocument2)

                        End If

                        ' The archive is trimmed after this run's files are added. Any error while
                        ' archiving is swallowed and the form still closes.
                        eliminaDatsAntics(RutaApl)

                    Catch ex As Exception
                    End Try

                    BTImportar.Enabled = True

                    Me.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets okInci to True when any of the three incidence tables has rows but never sets it back
    ''' to False, so callers must reset it themselves. TotalRegInci is overwritten with the ledger
    ''' count and then increased by the due-date and account counts, for example 2 + 1 + 0 = 3.
    ''' </summary>
    Private Sub LlistarIncidencies(ByRef DsInci As DsGeneral, ByRef okInci As Boolean, ByRef TotalRegInci As Integer)
        If DsInci.PlaCompte IsNot Nothing Then
            If DsInci.PlaCompte.Rows.Count > 0 Then
                okInci = True
            End If

        End If
        If DsInci.LlibreMajor IsNot Nothing Then
            If DsInci.LlibreMajor.Rows.Count > 0 Then
                okInci = True
            End If
        End If
        If DsInci.Venciment IsNot Nothing Then
            If DsInci.Venciment.Rows.Count > 0 Then
                okInci = True
            End If
        End If

        If okInci Then

            ' Each count sits in its own Try, so a failing table does not stop the others from
            ' being added.
            Try
                TotalRegInci = DsInci.LlibreMajor.Rows.Count
            Catch ex As Exception
            End Try

            Try
                TotalRegInci = TotalRegInci + DsInci.Venciment.Rows.Count
            Catch ex As Exception
            End Try

            Try
                TotalRegInci = TotalRegInci + DsInci.PlaCompte.Rows.Count
            Catch ex As Exception
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Keeps at most 40 files in Anteriors. With 45 files, Quantitat is 45 - 41 = 4, so indices 4
    ''' down to 0 are deleted: five files, leaving 40. Which files go depends on the order GetFiles
    ''' returns. Because the method is Shared, it can be called without a form instance.
    ''' </summary>
    Public Shared Sub eliminaDatsAntics(ByVal RutaApl As String)
        Dim Maxim As Integer = 40
        Dim Quantitat As Integer
        Try
            If Not My.Computer.FileSystem.DirectoryExists(RutaApl & "\Anteriors") Then
                My.Computer.FileSystem.CreateDirectory(RutaApl & "\Anteriors")
            Else
                If My.Computer.FileSystem.GetFiles(RutaApl & "\Anteriors").Count > Maxim Then
                    Quantitat = My.Computer.FileSystem.GetFiles(RutaApl & "\Anteriors").Count - (Maxim + 1)
                    ' The file list is fetched again at each step. Going from the highest index
                    ' down keeps the lower indices pointing at the same entries after each
                    ' deletion.
                    For i As Integer = Quantitat To 0 Step -1
                        My.Computer.FileSystem.DeleteFile(My.Computer.FileSystem.GetFiles(RutaApl & "\Anteriors").Item(i))
                    Next
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears ds and DsInci, then compares every file whose name starts with g2hermes, in any case,
    ''' against each non-empty entry of the array.
    ''' </summary>
    Private Sub FitxersNoRecuperats(ByRef fitxHe() As String)

        Dim cont2 As Integer = 0
        Dim cont As Integer = 0
        Dim cont3 As Integer = 0
        Dim msg As String = ""

        Try
            ds.Clear()
            DsInci.Clear()
        Catch ex As Exception
        End Try

        For Each archivos As String In My.Computer.FileSystem.GetFiles(rutines.getRutaAplExteriors)
            If archivos.Substring(archivos.LastIndexOf("\") + 1).ToLower.StartsWith("g2hermes", StringComparison.Ordinal) Then
                For cont2 = 0 To fitxHe.Length - 1
                    If Not String.IsNullOrEmpty(fitxHe(cont2)) Then
                        ' The name comparison is case-sensitive. A match blanks the entry, so
                        ' later files are no longer compared against it. A mismatch adds the path
                        ' to the message when it ends in xml, so a .XML2 file is never listed.
                        If archivos.Substring(archivos.LastIndexOf("\") + 1) = fitxHe(cont2).Substring(fitxHe(cont2).LastIndexOf("\") + 1) Then
                            fitxHe(cont2) = ""

                            Exit For
                        Else

                            Try
                                If archivos.Substring(archivos.Length - 3).ToLower = "xml" Then
                                    LProces.Text = "Fitxers no recuperats"
                                    LProces.Refresh()
                                    msg = msg & vbCrLf & archivos
                                End If
                            Catch ex As Exception
                            End Try

                        End If


                    End If
                Next
                cont3 = cont3 + 1
            End If
        Next
        ' The warning appears only when at least one path was collected.
        If msg <> "" Then MsgBox("Fitxers d'altres empreses no recuperats:" & msg, MsgBoxStyle.Exclamation)

    End Sub



#Region "Declaracio Variables Comptabilitat"

    'PESTANYA COMPTABILITAT

    'VARIABLES UTILITZADES EN TOTS ELS PROCESOS

#End Region

End Class
