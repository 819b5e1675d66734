' Restores one company's accounting data from an XML backup file, with recuperaEmpresa_old on the
' ImportacioHermes form driving the whole process. It first runs the omplir* loaders to see
' whether the company already has data. If it does, it writes an XML export of the current company
' to an EmpSuprimides folder and only then deletes the company's rows table by table. Next it asks
' for a file and reads it into ds, sizes the progress bar, runs the Filtrar routines and merges
' each imported table into its own typed dataset. The balance and configuration tables are
' replaced only when the file brings rows for them. Finally filtraDs runs and, if RecuperacioOk
' holds, the user either picks an exercise or the application's forms close.
Imports System.Windows.Forms
Imports System.IO
Imports System.Data.OleDb
Imports ClassesBd
Imports System.Math
Imports ValidacioUsrTasques
Imports DataSetGeneral
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports GlobalVars
Imports EnllacA3
Imports AjudaRef

Partial Public Class ImportacioHermes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores the company identified by idEmpresa from a user-chosen XML file. When rutaPredet is
    ''' not empty it is the folder the open dialog starts in; otherwise the path comes from
    ''' rutines.getRutaExpImp. Every early exit resets the cursor, and most of them also re-enable
    ''' BTRecuperacioHermes, which is disabled here so it cannot start a second run during the
    ''' restore.
    ''' </summary>
    Sub recuperaEmpresa_old(ByVal rutaPredet As String)
        Dim u As Integer = 0
        BTRecuperacioHermes.Enabled = False

        ' Refresh forces the clock panel to paint now, before the long synchronous work below
        ' keeps the UI thread busy.
        PRellotge.Visible = True
        PRellotge.Refresh()

        ' With EnforceConstraints on, a merged row that broke a unique key or a relation would
        ' raise a ConstraintException. Turning it off on every target dataset lets each table be
        ' merged on its own, in any order.
        DsGral.EnforceConstraints = False
        DsGral1.EnforceConstraints = False
        DsGral2.EnforceConstraints = False
        DsGral3.EnforceConstraints = False
        DsGral4.EnforceConstraints = False
        DsGral5.EnforceConstraints = False
        Dsgral6.EnforceConstraints = False
        Dsgral7.EnforceConstraints = False
        Dsgral8.EnforceConstraints = False
        Dsgral9.EnforceConstraints = False
        Dsgral10.EnforceConstraints = False
        Dsgral11.EnforceConstraints = False
        Dsgral12.EnforceConstraints = False
        Dsgral13.EnforceConstraints = False
        Dsgral14.EnforceConstraints = False
        Dsgral15.EnforceConstraints = False

        DsBalancAP.EnforceConstraints = False
        DsBalancAP7.EnforceConstraints = False
        DsBalancAP8.EnforceConstraints = False
        DsBalancAP9.EnforceConstraints = False
        DsBalancAP10.EnforceConstraints = False

        DsPeriodes.EnforceConstraints = False

        ' ds receives the imported file. Clearing it drops rows left from an earlier run, and any
        ' failure here is ignored.
        Try
            ds.Clear()
        Catch ex As Exception

        End Try
        Me.Cursor = Cursors.WaitCursor

        Try
            ' Mirem si les taules ja contenen dades
            hihaComptes = omplirDsPla()
            hihaConceptes = omplirDsConceptes()
            hihaMajor = omplirdsMajor()
            HiHaMoneda = omplirDsMonedes()
            HiHaBalanc = omplirDsBalanc()
            HiHaExer = omplirDsExercici()
            HiHaBancs = omplirDsBancs()
            hihaCC = omplirDsCentreCost()
            hihaMO = omplirDsMarcaOpePredefi()
            HiHaDiari = omplirDsDiari()
            HiHaOpeD = omplirDsOpePredefi()
            HiHaAmo = omplirDsAmortitzacions()
            HiHaMarcaAmo = omplirDsMarcaAmortitzacions()
            HiHaConfig = omplirDsconfig()
            HiHaVenci = omplirDsVenci()
            HiHaPressupost = omplirDsPressupost()
            HiHaBalancAP = omplirDsBalancAP()
            HiHaBalancAP7 = omplirDsBalancAP7()
            HiHaBalancAP8 = omplirDsBalancAP8()
            HiHaBalancAP9 = omplirDsBalancAP9()
            HiHaBalancAP10 = omplirDsBalancAP10()
            ' hihaperiodes is loaded but left out of the test below, so a company whose only rows
            ' are periods skips both the backup and the deletes.
            hihaperiodes = omplirDsPeriodes()

            ' If any single table holds data, the backup-then-delete path runs. When every flag is
            ' False the company counts as empty and the code goes straight to the file dialog.
            If hihaComptes Or hihaConceptes Or hihaMajor Or HiHaMoneda Or HiHaBalanc Or HiHaExer Or HiHaBancs Or hihaCC _
                Or hihaMO Or HiHaDiari Or HiHaOpeD Or HiHaAmo Or HiHaMarcaAmo Or HiHaConfig Or HiHaVenci Or _
                HiHaPressupost Or HiHaBalancAP Or HiHaBalancAP7 Or HiHaBalancAP8 Or HiHaBalancAP9 Or HiHaBalancAP10 Then
                ' Abans d'esborrar les dades a sobreescriure exportem les dades de l'empresa
                ' que es vol sobreescriure.
                Dim lExp As New ExportarEmpresa(con)

                Try
                    ' The EmpSuprimides folder under the application directory is created on
                    ' demand so the export always has a target folder.
                    If Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\EmpSuprimides") Then
                        My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\EmpSuprimides")
                    End If
                    ' The backup file name joins the company name, GVIdUsuari and
                    ' DateTime.Now.ToString with '/', ':' and '\' removed so the text is valid in
                    ' a path; any spaces from the culture's date format stay in the name. If
                    ' exportarOk returns False, the restore stops here and nothing has been
                    ' deleted yet.
                    If Not lExp.exportarOk(My.Application.Info.DirectoryPath & "\EmpSuprimides\" & con.getNomEmpresa() & GlobalVars.GV.GVIdUsuari _
                                        & System.DateTime.Now.ToString.Replace("/", "").Replace(":", "").Replace("\", "") & ".XML", GlobalVars.GV.GVIdEmpresa) Then
                        Me.Cursor = Cursors.Default
                        BTRecuperacioHermes.Enabled = True
                        PRellotge.Visible = False
                        Exit Sub
                    End If
                Catch ex As Exception
                    ' If the export throws instead, this message is shown and the restore also
                    ' stops before any row is deleted.
                    u = MsgBox("No s'ha pogut guardar el fitxer de copia per a l'empresa que es vol sobreescriure.", MsgBoxStyle.Critical)
                    Me.Cursor = Cursors.Default
                    BTRecuperacioHermes.Enabled = True
                    PRellotge.Visible = False
                    Exit Sub
                End Try

                ' Each delete sits in its own Try, so a failure on one table does not stop the
                ' deletes on the others. Errors are discarded silently, so a table whose delete
                ' fails keeps its rows. Every statement filters on idEmpresa by string
                ' concatenation.
                Try
                    con.ExecutaInsert("Delete From placompte Where IdEmpresa=" & idEmpresa)
                Catch ex As Exception
                End Try
                Try
                    con.ExecutaInsert("Delete From concepte Where Idempresa=" & idEmpresa)
                Catch ex As Exception
                End Try
                Try
                    con.ExecutaInsert("Delete From major Where Idempresa=" & idEmpresa)
                Catch ex As Exception
                End Try
                Try
                    con.ExecutaInsert("Delete From moneda Where Idempresa=" & idEmpresa)
                Catch ex As Exception
                End Try
                Try
                    con.ExecutaInsert("Delete From balanc Where Idempresa=" & idEmpresa)
                Catch ex As Exception
                End Try
                Try
                    con.ExecutaInsert("Delete From exercicis Where Idempresa=" & idEmpresa)
                Catch ex As Exception
                End Try
                Try
                    con.ExecutaInsert("Delete From bancs Where Idempresa=" & idEmpresa)
                Catch ex As Exception
                End Try
                Try
                    con.ExecutaInsert("Delete From centrecostos Where Idempresa=" & idEmpresa)
                Catch ex As Exception
                End Try
                Try
                    con.ExecutaInsert("Delete From marcaopepredefi Where Idempresa=" & idEmpresa)
                Catch ex As Exception
                End Try
                Try
                    con.ExecutaInsert("Delete From diari Where Idempresa=" & idEmpresa)
                Catch ex As Exception
                End Try
                Try
                    con.ExecutaInsert("Delete From opepredefi Where Idempresa=" & idEmpresa)
                Catch ex As Exception
                End Try
                Try
                    con.ExecutaInsert("Delete From amortitzacions Where Idempresa=" & idEmpresa)
                Catch ex As Exception
                End Try
                Try
                    con.ExecutaInsert("Delete From marcaamortitzacions Where Idempresa=" & idEmpresa)
                Catch ex As Exception
                End Try
                ' configuracio is deleted only if ds has a Config table with rows. ds was cleared
                ' above, so the count can be non-zero only if something between that clear and
                ' here put rows back. If ds has no Config table, ds.Tables returns Nothing, the
                ' Rows access throws and the delete is skipped.
                Try
                    If ds.Tables("Config").Rows.Count > 0 Then
                        con.ExecutaInsert("Delete From configuracio Where Idempresa=" & idEmpresa)
                        HiHaConfig = False
                    End If
                Catch ex As Exception
                End Try
                Try
                    con.ExecutaInsert("Delete From venciment Where Idempresa=" & idEmpresa)
                Catch ex As Exception
                End Try
                Try
                    con.ExecutaInsert("Delete From pressupost Where Idempresa=" & idEmpresa)
                Catch ex As Exception
                End Try
                ' balancap7 to balancap10 are not cleared in this block. They are replaced further
                ' down, and only when the imported file has rows for them.
                Try
                    con.ExecutaInsert("Delete From periodes Where Idempresa=" & idEmpresa)
                Catch ex As Exception
                End Try
                ' Same guard as for Config: balancactiupassiu is emptied only when ds already
                ' holds BalancActiuPassiu rows, and a missing table makes the access throw, so the
                ' delete is skipped.
                Try
                    If ds.Tables("BalancActiuPassiu").Rows.Count > 0 Then
                        con.ExecutaInsert("Delete From balancactiupassiu Where Idempresa=" & idEmpresa)
                    End If
                Catch ex As Exception
                End Try

                Try
                    ' Mirem si les taules ja contenen dades
                    hihaComptes = omplirDsPla()
                    ' The loaders run again after the deletes so the flags and typed datasets
                    ' match the emptied tables before the imported rows are merged in. Any
                    ' exception here is ignored.
                    hihaConceptes = omplirDsConceptes()
                    hihaMajor = omplirdsMajor()
                    HiHaMoneda = omplirDsMonedes()
                    HiHaBalanc = omplirDsBalanc()
                    HiHaExer = omplirDsExercici()
                    HiHaBancs = omplirDsBancs()
                    hihaCC = omplirDsCentreCost()
                    hihaMO = omplirDsMarcaOpePredefi()
                    HiHaDiari = omplirDsDiari()
                    HiHaOpeD = omplirDsOpePredefi()
                    HiHaAmo = omplirDsAmortitzacions()
                    HiHaMarcaAmo = omplirDsMarcaAmortitzacions()
                    HiHaConfig = omplirDsconfig()
                    HiHaVenci = omplirDsVenci()
                    HiHaPressupost = omplirDsPressupost()
                    HiHaBalancAP = omplirDsBalancAP()
                    HiHaBalancAP7 = omplirDsBalancAP7()
                    HiHaBalancAP8 = omplirDsBalancAP8()
                    HiHaBalancAP9 = omplirDsBalancAP9()
                    HiHaBalancAP10 = omplirDsBalancAP10()
                    hihaperiodes = omplirDsPeriodes()
                Catch ex As Exception

                End Try

            End If
            Try
                Try
                    ' If setting InitialDirectory fails, the error is swallowed and the dialog
                    ' still opens from its default folder.
                    If Not rutaPredet = "" Then
                        ObrirFitxerDialog.InitialDirectory = rutaPredet

                    Else
                        ObrirFitxerDialog.InitialDirectory = rutines.getRutaExpImp()

                    End If

                Catch ex As Exception

                End Try
                ' Cancelling the dialog only restores the cursor and leaves. The button stays
                ' disabled and any rows deleted above stay deleted.
                If ObrirFitxerDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try

                        Me.Refresh()

                        ' ReadXml fills ds from the chosen file. A file that cannot be read into
                        ' ds lands in the Catch below, which reports a schema mismatch and stops
                        ' before anything is merged.
                        ds.ReadXml(ObrirFitxerDialog.FileName)

                        Me.Refresh()
                        PRellotge.Refresh()

                    Catch ex As Exception
                        MsgBox("La estructura del fitxer escollit no concorda amb l'esquema prefixat.")
                        Me.Cursor = Cursors.Default
                        BTRecuperacioHermes.Enabled = True
                        Exit Sub
                    End Try

                    ' Calculem el màxim de la bareta de progrés
                    Try
                        ' PlaCompte's row count sets the base of the bar, and each other table
                        ' present adds its own count. Tables missing from the file are skipped by
                        ' the Nothing checks. A fixed 1000 goes on top: with 120 PlaCompte, 30
                        ' Conceptes and 500 Diari rows and no other tables, Maximum = 120 + 30 +
                        ' 500 + 1000 = 1650.
                        If Not ds.Tables("Placompte") Is Nothing Then
                            BEBProgres.Maximum = ds.Tables("PlaCompte").Rows.Count
                        End If
                        If Not ds.Tables("Conceptes") Is Nothing Then
                            BEBProgres.Maximum = BEBProgres.Maximum + ds.Tables("Conceptes").Rows.Count
                        End If
                        If Not ds.Tables("LlibreMajor") Is Nothing Then
                            BEBProgres.Maximum = BEBProgres.Maximum + ds.Tables("LlibreMajor").Rows.Count
                        End If
                        If Not ds.Tables("Moneda") Is Nothing Then
                            BEBProgres.Maximum = BEBProgres.Maximum + ds.Tables("Moneda").Rows.Count
                        End If
                        If Not ds.Tables("BalancT") Is Nothing Then
                            BEBProgres.Maximum = BEBProgres.Maximum + ds.Tables("BalancT").Rows.Count
                        End If
                        If Not ds.Tables("Exercicis") Is Nothing Then
                            BEBProgres.Maximum = BEBProgres.Maximum + ds.Tables("Exercicis").Rows.Count
                        End If
                        If Not ds.Tables("Bancs") Is Nothing Then
                            BEBProgres.Maximum = BEBProgres.Maximum + ds.Tables("Bancs").Rows.Count
                        End If
                        If Not ds.Tables("CentreCostos") Is Nothing Then
                            BEBProgres.Maximum = BEBProgres.Maximum + ds.Tables("CentreCostos").Rows.Count
                        End If
                        If Not ds.Tables("OpePredefi") Is Nothing Then
                            BEBProgres.Maximum = BEBProgres.Maximum + ds.Tables("OpePredefi").Rows.Count
                        End If
                        If Not ds.Tables("Diari") Is Nothing Then
                            BEBProgres.Maximum = BEBProgres.Maximum + ds.Tables("Diari").Rows.Count
                        End If
                        If Not ds.Tables("MarcaOpePredefi") Is Nothing Then
                            BEBProgres.Maximum = BEBProgres.Maximum + ds.Tables("MarcaOpePredefi").Rows.Count
                        End If
                        BEBProgres.Maximum = BEBProgres.Maximum + 1000

                    Catch ex As Exception

                    End Try
                    ' fem un filtre de les dades per no tenir problemes vinguin buides o amb espais
                    ' en blanc.
                    FiltrarIdConfig()
                    ' The three Filtrar routines run on ds before any merge, so every typed
                    ' dataset below receives the already filtered rows.
                    filtrarImports()
                    FiltrarDiari()

                    ' La idea de començar un dataset amb tots els valor s sera actualitzar-les i fer un insert posteriorment per afegir els nous
                    LProcesActual.Text = "Unió de taules tractades."


                    Try
                        ' With preserveChanges False, incoming values overwrite rows already in
                        ' PlaCompte that share a primary key. MissingSchemaAction.Ignore drops
                        ' file columns the typed table lacks. If the file has no PlaCompte table,
                        ' ds.Tables returns Nothing, Merge throws and the Catch skips only this
                        ' table; the same holds for each plain merge that follows.
                        DsGral.PlaCompte.Merge(ds.Tables("PlaCompte"), False, MissingSchemaAction.Ignore)
                    Catch ex As Exception

                    End Try
                    Try
                        DsGral1.Conceptes.Merge(ds.Tables("Conceptes"), False, MissingSchemaAction.Ignore)
                    Catch ex As Exception

                    End Try
                    Try
                        DsGral2.LlibreMajor.Merge(ds.Tables("LlibreMajor"), False, MissingSchemaAction.Ignore)
                    Catch ex As Exception

                    End Try
                    Try
                        DsGral3.Moneda.Merge(ds.Tables("Moneda"), False, MissingSchemaAction.Ignore)
                    Catch ex As Exception

                    End Try
                    Try
                        DsGral4.BalancT.Merge(ds.Tables("BalancT"), False, MissingSchemaAction.Ignore)
                    Catch ex As Exception

                    End Try

                    Try
                        DsGral5.Exercicis.Merge(ds.Tables("Exercicis"), False, MissingSchemaAction.Ignore)

                    Catch ex As Exception

                    End Try
                    Try
                        ' Each source table goes into its own dataset instance (CentreCostos into
                        ' Dsgral7, Bancs into Dsgral6, and so on). The pairing matters wherever
                        ' these datasets are read later, not the order of the merges here.
                        Dsgral7.CentreCostos.Merge(ds.Tables("CentreCostos"), False, MissingSchemaAction.Ignore)
                    Catch ex As Exception

                    End Try
                    Try
                        Dsgral6.Bancs.Merge(ds.Tables("Bancs"), False, MissingSchemaAction.Ignore)
                    Catch ex As Exception

                    End Try
                    Try
                        Dsgral10.MarcaOpePredefi.Merge(ds.Tables("MarcaOpePredefi"), False, MissingSchemaAction.Ignore)
                    Catch ex As Exception

                    End Try
                    Try
                        Dsgral9.Diari.Merge(ds.Tables("Diari"), False, MissingSchemaAction.Ignore)
                    Catch ex As Exception

                    End Try
                    Try
                        Dsgral8.OpePredefi.Merge(ds.Tables("OpePredefi"), False, MissingSchemaAction.Ignore)
                    Catch ex As Exception

                    End Try
                    Try
                        Dsgral11.Amortitzacions.Merge(ds.Tables("Amortitzacions"), False, MissingSchemaAction.Ignore)
                    Catch ex As Exception

                    End Try
                    Try
                        Dsgral12.MarcaAmortitzacions.Merge(ds.Tables("MarcaAmortitzacions"), False, MissingSchemaAction.Ignore)
                    Catch ex As Exception

                    End Try

                    Try
                        ' When the file brings Config rows, configuracio is deleted again and
                        ' omplirDsconfig reloads Dsgral13, so the merge adds to a freshly loaded
                        ' copy. If the file has no Config table, the Rows access throws and the
                        ' stored configuration is left as it was.
                        If ds.Tables("Config").Rows.Count > 0 Then
                            Try
                                con.ExecutaInsert("Delete From configuracio Where Idempresa=" & idEmpresa)
                            Catch ex As Exception

                            End Try
                            HiHaConfig = omplirDsconfig()
                            Dsgral13.Config.Merge(ds.Tables("Config"), False, MissingSchemaAction.Ignore)
                        End If
                    Catch ex As Exception

                    End Try
                    Try
                        Dsgral14.Venciment.Merge(ds.Tables("Venciment"), False, MissingSchemaAction.Ignore)
                    Catch ex As Exception

                    End Try

                    Try
                        Dsgral15.Pressupost.Merge(ds.Tables("Pressupost"), False, MissingSchemaAction.Ignore)
                    Catch ex As Exception

                    End Try
                    Try
                        ' BalancActiuPassiu and BalancAP7 to BalancAP10 share one pattern: delete
                        ' the stored rows, reload the typed dataset, then merge. Each step runs
                        ' only when the file has rows for that table, so a file without them keeps
                        ' the company's current balance layouts. For BalancAP7 to BalancAP10, this
                        ' is the only place where the stored rows are cleared.
                        If ds.Tables("BalancActiuPassiu").Rows.Count > 0 Then
                            con.ExecutaInsert("Delete From balancactiupassiu Where Idempresa=" & idEmpresa)
                            HiHaBalancAP = omplirDsBalancAP()
                            DsBalancAP.BalancActiuPassiu.Merge(ds.Tables("BalancActiuPassiu"), False, MissingSchemaAction.Ignore)
                        End If

                    Catch ex As Exception

                    End Try
                    Try
                        If ds.Tables("BalancAP7").Rows.Count > 0 Then
                            con.ExecutaInsert("Delete From balancap7 Where Idempresa=" & idEmpresa)
                            HiHaBalancAP7 = omplirDsBalancAP7()
                            DsBalancAP7.BalancAP7.Merge(ds.Tables("BalancAP7"), False, MissingSchemaAction.Ignore)
                        End If

                    Catch ex As Exception
                    End Try
                    Try
                        If ds.Tables("BalancAP8").Rows.Count > 0 Then
                            con.ExecutaInsert("Delete From balancap8 Where Idempresa=" & idEmpresa)
                            HiHaBalancAP8 = omplirDsBalancAP8()
                            DsBalancAP8.BalancAP8.Merge(ds.Tables("BalancAP8"), False, MissingSchemaAction.Ignore)
                        End If

                    Catch ex As Exception

                    End Try
                    Try
                        If ds.Tables("BalancAP9").Rows.Count > 0 Then
                            con.ExecutaInsert("Delete From balancap9 Where Idempresa=" & idEmpresa)
                            HiHaBalancAP9 = omplirDsBalancAP9()
                            DsBalancAP9.BalancAP9.Merge(ds.Tables("BalancAP9"), False, MissingSchemaAction.Ignore)
                        End If

                    Catch ex As Exception

                    End Try
                    Try
                        If ds.Tables("BalancAP10").Rows.Count > 0 Then
                            con.ExecutaInsert("Delete From balancap10 Where Idempresa=" & idEmpresa)
                            HiHaBalancAP10 = omplirDsBalancAP10()
                            DsBalancAP10.BalancAP10.Merge(ds.Tables("BalancAP10"), False, MissingSchemaAction.Ignore)
                        End If

                    Catch ex As Exception

                    End Try
                    Try
                        ' Periodes is merged unconditionally, like the first group of tables. A
                        ' file without a Periodes table makes Merge throw, and the merge is
                        ' skipped.
                        DsPeriodes.Periodes.Merge(ds.Tables("Periodes"), False, MissingSchemaAction.Ignore)
                    Catch ex As Exception

                    End Try

                Else
                    ' Reached on Cancel. The clock panel stays shown and the button stays
                    ' disabled.
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Catch ex As Exception
                ' Any exception not caught by the inner Try blocks of the dialog, read and merge
                ' stage ends here, and its message is appended to the schema-mismatch text.
                MsgBox("La estructura del fitxer escollit no concorda amb l'esquema prefixat, error: " & ex.Message)
                BTRecuperacioHermes.Enabled = True
                Me.Cursor = Cursors.Default

                Exit Sub
            End Try
            ' filtraDs runs on the merged datasets before RecuperacioOk is read. RecuperacioOk is
            ' not assigned anywhere in this method.
            filtraDs()

            Me.Cursor = Cursors.Default
            If RecuperacioOk Then

                Try
                    ' On success the bar is set to its maximum so it shows the restore as
                    ' complete, whatever the row counts reached.
                    BEBProgres.Value = BEBProgres.Maximum
                Catch ex As Exception

                End Try

                ' En el cas que es sobrescrigui una empresa existent es dona l'opció de seleccionar l'exercici
                ' amb el que es treballara.
                missatgeSortirOKOI = False
                ' omplirDsExercici reloads the exercicis table. A True result means exercises
                ' exist, so the form stays open with LExercici and CBExercicis shown and the
                ' restore button hidden, for the user to pick the exercise to work with. A False
                ' result shows a completion message and closes MenuPral and this form.
                If omplirDsExercici() Then
                    LExercici.Visible = True
                    CBExercicis.Visible = True
                    BTRecuperacioHermes.Visible = False
                    LProcesActual.Text = "Importació finalitzada"
                    LProcesActual.Refresh()
                Else
                    Dim missatge = MsgBox("El procces ha finalitzat correctament, l'aplicació es tancarà.")

                    Application.OpenForms.Item("MenuPral").Close()
                    Me.Close()
                    Exit Sub
                End If
            End If
        Catch IOEx As FileNotFoundException
            ' Only FileNotFoundException is caught at this level. Any other exception raised
            ' outside the inner Try blocks, for example while closing the forms, goes back to the
            ' caller.
            MsgBox(IOEx.Message)
            Me.Cursor = Cursors.Default
            BTRecuperacioHermes.Enabled = True
            Exit Sub
        End Try


        ' Reached when RecuperacioOk is False, or after the exercise selector has been shown. In
        ' the second case the button is enabled but still hidden.
        BTRecuperacioHermes.Enabled = True

    End Sub

End Class
