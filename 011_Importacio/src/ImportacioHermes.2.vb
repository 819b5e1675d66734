' Restores one company's accounting data from an XML export, replacing what the database holds for
' it. recuperaEmpresa drives the whole sequence, and each step runs only if the one before it
' succeeded. The user picks a file, which is read into the shared dataset ds, and the current data
' is exported as a backup. Then the company's rows are deleted after a transaction is opened on
' con.myCon, the typed datasets are refilled from the database, and the file's tables are merged
' into them. The transaction is committed only if the delete, the merge and the save checks all
' pass. After a commit the form either shows the fiscal-year picker or closes along with the main
' menu, and any failure shows a message and closes the form.
Imports MySql.Data.MySqlClient
Imports System.Xml

Partial Public Class ImportacioHermes
    Inherits System.Windows.Forms.Form

#Region "Declaracio Variables"

#End Region

    ''' <summary>
    ''' rutaPredet only sets the folder where the file dialog opens. Every failing branch below
    ''' shows a message, closes the form and leaves with Exit Sub, so the steps behave like a chain
    ''' of guards.
    ''' </summary>
    Sub recuperaEmpresa(ByVal rutaPredet As String)
        ' Collects a failure from the delete, merge or save step so that a single
        ' Commit-or-Rollback decision follows them.
        Dim CancelTransaccio As Boolean = False
        Dim resposta As Object
        ' The button is disabled so that a second restore cannot start mid-run. The clock is
        ' repainted at once because the rest of the work runs without returning to the message
        ' loop.
        BTRecuperacioHermes.Enabled = False
        PRellotge.Visible = True
        PRellotge.Refresh()
        ' readXML returns False both when the dialog is cancelled and when the file fails to
        ' parse, and either case ends in the read-error message below.
        If readXML(rutaPredet) Then
            ' Si va bé recupero copia
            If copiaSeguretat() Then
                ' 1r Borro les dades de l'empresa
                Dim Tr As MySqlTransaction = con.myCon.BeginTransaction
                ' The backup has already been written at this point, so the rows about to be
                ' deleted still exist on disk if anything fails later.
                If deleteDadesEmpresa() Then
                    ' Si he pogut borrar les dades faig l'insert
                    getMaximBarraProgres()
                    ' Refills every typed dataset from the database after the delete, so that the
                    ' merge below lays the file's rows over what the database now returns for the
                    ' company.
                    iniDatasets()
                    FiltrarIdConfig()
                    filtrarImports()
                    FiltrarDiari()
                    ' dadesXML2DsGeneral returns an Object holding True or False, so CBool turns
                    ' it into the test.
                    If CBool(dadesXML2DsGeneral()) Then
                        ' filtraDs runs only after a successful merge, and RecuperacioOk is read
                        ' right after it to decide whether saving worked.
                        filtraDs()
                        If Not RecuperacioOk Then
                            MessageBox.Show("S'ha produït un error al desar les dades del fitxer XML." & vbNewLine _
                                            & "El procés s'ha cancel·lat", "Error",
                                            MessageBoxButtons.OK)
                            CancelTransaccio = True
                        End If
                    Else
                        MessageBox.Show("S'ha produït un error al llegir les dades del fitxer XML." & vbNewLine _
                                        & "El procés s'ha cancel·lat", "Error",
                                        MessageBoxButtons.OK)
                        CancelTransaccio = True

                    End If
                Else
                    'Si no he pogut esborrar les dades faig rollBack
                    MessageBox.Show("S'ha produït un error al esborrar les dades de l'empresa." & vbNewLine _
                                    & "El procés s'ha cancel·lat", "Error",
                                    MessageBoxButtons.OK)
                    CancelTransaccio = True
                End If
                ' Commit happens only when all three checks passed. Rollback is followed by Close
                ' and Exit Sub, so nothing below runs after a failure.
                If Not CancelTransaccio Then
                    Tr.Commit()
                Else
                    Tr.Rollback()
                    Me.Close()
                    Exit Sub
                End If
                Try
                    ' Sets the bar to full once the work is committed, and any error from setting
                    ' it is ignored.
                    Me.BEBProgres.Value = BEBProgres.Maximum
                Catch ex As Exception

                End Try
                missatgeSortirOKOI = False
                ' When fiscal years exist, the year picker is shown and the chosen year's dates
                ' are written to configuracio when the user picks it. When there are none, the
                ' application closes here without writing dates.
                If omplirDsExercici() Then
                    ' The year picker takes the place of the restore button, and Exit Sub leaves
                    ' the form open so the user can choose a year.
                    Me.LExercici.Visible = True
                    Me.CBExercicis.Visible = True
                    Me.BTRecuperacioHermes.Visible = False
                    Me.LProcesActual.Text = "Importació finalitzada"
                    Me.LProcesActual.Refresh()
                    ' The chosen year is written by CBExercicis_SelectedIndexChanged.
                    Me.CBExercicis.SelectedIndex = -1
                    ' Mono keeps the first year's text, and opening the list would pick the year it matches.
                    Me.CBExercicis.Text = ""
                    Me.Cursor = Cursors.Default
                    Exit Sub

                Else
                    ' With no fiscal years to choose from, both the main menu form and this form
                    ' are closed.
                    resposta = MsgBox("El procces ha finalitzat correctament, l'aplicació es tancarà.")
                    Application.OpenForms("MenuPral").Close()
                    Me.Close()
                    Exit Sub
                End If


            Else
                MessageBox.Show("S'ha produït un error al fer una còpia de seguretat de les dades abans de esborrar-les." & vbNewLine _
                                & "El procés s'ha cancel·lat", "Error",
                                MessageBoxButtons.OK)
                Me.Close()
                Exit Sub
            End If

        Else
            MessageBox.Show("S'ha produït un error al llegir el fitxer XML." & vbNewLine _
                            & "El procés s'ha cancel·lat", "Error",
                            MessageBoxButtons.OK)
            Me.Close()
            Exit Sub
        End If


        LExercici.Visible = True
        CBExercicis.Visible = True
        Me.Cursor = Cursors.Default
        ExerciciSel = CBExercicis.SelectedValue
        con.ExecutaInsert("Update configuracio Set IniExercici='" &
                          DsGral5.Exercicis.FindByIdExercici(ExerciciSel).DataInici.ToString("yyyy/MM/dd") &
                          "',FiExercici='" & DsGral5.Exercicis.FindByIdExercici(ExerciciSel).DataFinal.ToString("yyyy/MM/dd") &
                          "' Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa)

        con.setNomExercici(DsGral5.Exercicis.Select("IdExercici=" & ExerciciSel)(0)("NomExercici"))
        resposta = MsgBox("El procés ha finalitzat correctament, l'aplicació es tancarà.")
        Me.Close()

        Application.OpenForms("MenuPral").Close()
    End Sub

    ''' <summary>
    ''' Each fill reports whether its table got rows and handles MySqlException itself. Because a
    ''' single Try wraps them all, any other exception stops the remaining fills and leaves their
    ''' flags at their previous values.
    ''' </summary>
    Private Sub iniDatasets()
        Try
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
            hihaperiodes = omplirDsPeriodes()
            HiHaBalancAP = omplirDsBalancAP()
            HiHaBalancAP7 = omplirDsBalancAP7()
            HiHaBalancAP8 = omplirDsBalancAP8()
            HiHaBalancAP9 = omplirDsBalancAP9()
            HiHaBalancAP10 = omplirDsBalancAP10()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each table is merged in its own Try, so an error skips only that table. ds is read with
    ''' DsGeneral's tables, so a table the file lacks merges no rows. With preserveChanges False
    ''' and MissingSchemaAction.Ignore, incoming values replace rows with the same key.
    ''' </summary>
    Private Function dadesXML2DsGeneral() As Object
        ' Starts as True. A failing table sets it to False, but the tables after it are still
        ' merged, so the result is False when any table present in the file failed.
        dadesXML2DsGeneral = True
        Me.LProcesActual.Text = "Unió de taules tractades."
        ' Si va bé obtinc els datasets dels reports i els vaig desant
        Try
            Me.DsGral.PlaCompte.Merge(ds.Tables("PlaCompte"), False, MissingSchemaAction.Ignore)
        Catch ex As Exception
            ' A failure counts only when the file actually has the table. A merge error caused by
            ' a missing table is not treated as a failure.
            If ds.Tables("PlaCompte") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try
        Try
            Me.DsGral1.Conceptes.Merge(ds.Tables("Conceptes"), False, MissingSchemaAction.Ignore)
        Catch ex As Exception
            If ds.Tables("Conceptes") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try
        Try
            Me.DsGral2.LlibreMajor.Merge(ds.Tables("LlibreMajor"), False, MissingSchemaAction.Ignore)
        Catch ex As Exception
            If ds.Tables("LlibreMajor") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try
        Try
            Me.DsGral3.Moneda.Merge(ds.Tables("Moneda"), False, MissingSchemaAction.Ignore)

        Catch ex As Exception
            If ds.Tables("Moneda") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try
        Try
            Me.DsGral4.BalancT.Merge(ds.Tables("BalancT"), False, MissingSchemaAction.Ignore)
        Catch ex As Exception
            If ds.Tables("BalancT") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try
        Try
            Me.DsGral5.Exercicis.Merge(ds.Tables("Exercicis"), False, MissingSchemaAction.Ignore)
        Catch ex As Exception
            If ds.Tables("Exercicis") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try
        Try
            Me.Dsgral7.CentreCostos.Merge(ds.Tables("CentreCostos"), False, MissingSchemaAction.Ignore)
        Catch ex As Exception
            If ds.Tables("CentreCostos") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try
        Try
            Me.Dsgral6.Bancs.Merge(ds.Tables("Bancs"), False, MissingSchemaAction.Ignore)
        Catch ex As Exception
            If ds.Tables("Bancs") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try
        Try
            Me.Dsgral10.MarcaOpePredefi.Merge(ds.Tables("MarcaOpePredefi"), False, MissingSchemaAction.Ignore)
        Catch ex As Exception
            If ds.Tables("MarcaOpePredefi") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try
        Try
            Me.Dsgral9.Diari.Merge(ds.Tables("Diari"), False, MissingSchemaAction.Ignore)
        Catch ex As Exception
            If ds.Tables("Diari") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try
        Try
            Me.Dsgral8.OpePredefi.Merge(ds.Tables("OpePredefi"), False, MissingSchemaAction.Ignore)
        Catch ex As Exception
            If ds.Tables("OpePredefi") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try
        Try
            Me.Dsgral11.Amortitzacions.Merge(ds.Tables("Amortitzacions"), False, MissingSchemaAction.Ignore)
        Catch ex As Exception
            If ds.Tables("Amortitzacions") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try
        Try
            Me.Dsgral12.MarcaAmortitzacions.Merge(ds.Tables("MarcaAmortitzacions"), False, MissingSchemaAction.Ignore)
        Catch ex As Exception
            If ds.Tables("MarcaAmortitzacions") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try

        Try
            ' Configuration is replaced only when the file has at least one Config row. The delete
            ' and refill run first so the merged row does not clash with a stored one. If the file
            ' has no Config rows, nothing is merged.
            If ds.Tables("Config").Rows.Count > 0 Then
                Try
                    con.ExecutaInsert("Delete From configuracio Where Idempresa=" + idEmpresa.ToString)
                Catch ex As Exception
                End Try

                ' Refilling after the delete empties Dsgral13.Config of the rows that iniDatasets
                ' loaded, so only the file's configuration is merged into it.
                HiHaConfig = omplirDsconfig()
                Me.Dsgral13.Config.Merge(ds.Tables("Config"), False, MissingSchemaAction.Ignore)
            End If
        Catch ex As Exception
            If ds.Tables("Config") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try
        Try
            Me.Dsgral14.Venciment.Merge(ds.Tables("Venciment"), False, MissingSchemaAction.Ignore)
        Catch ex As Exception
            If ds.Tables("Venciment") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try
        Try
            Me.Dsgral15.Pressupost.Merge(ds.Tables("Pressupost"), False, MissingSchemaAction.Ignore)
        Catch ex As Exception
            If ds.Tables("Pressupost") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try
        Try
            Me.DsPeriodes.Periodes.Merge(ds.Tables("Periodes"), False, MissingSchemaAction.Ignore)
        Catch ex As Exception
            If ds.Tables("Periodes") IsNot Nothing Then dadesXML2DsGeneral = False

        End Try
        ' The two arrays are paired by index, e.g. i = 2 merges the file's BalancAP8 into
        ' DsBalancAP8. Errors here are swallowed and never change the return value.
        Dim balancos() As DsGeneral = {DsBalancAP, DsBalancAP7, DsBalancAP8, DsBalancAP9, DsBalancAP10}
        Dim taules() As String = {"BalancActiuPassiu", "BalancAP7", "BalancAP8", "BalancAP9", "BalancAP10"}
        For i As Integer = 0 To 4
            Try
                balancos(i).Tables(taules(i)).Merge(ds.Tables(taules(i)), False, MissingSchemaAction.Ignore)
            Catch ex As Exception
            End Try
        Next

    End Function

    ''' <summary>
    ''' The first table assigns Maximum and the rest add to it, so if the file has no PlaCompte the
    ''' previous Maximum is kept and added to. For example, 120 PlaCompte rows, 30 Conceptes rows
    ''' and no other listed tables give 120 + 30 + 1000 = 1150. Tables not listed here do not count,
    ''' and an error leaves the partial sum.
    ''' </summary>
    Private Sub getMaximBarraProgres()
        Try
            ' A DataTableCollection name lookup falls back to a case-insensitive match when no
            ' exact match exists, so "Placompte" and "PlaCompte" find the same table unless ds
            ' holds two names that differ only by case.
            If Not ds.Tables("Placompte") Is Nothing Then
                BEBProgres.Maximum = ds.Tables("PlaCompte").Rows.Count
            End If
            If Not ds.Tables("Conceptes") Is Nothing Then
                BEBProgres.Maximum += ds.Tables("Conceptes").Rows.Count
            End If
            If Not ds.Tables("LlibreMajor") Is Nothing Then
                BEBProgres.Maximum += ds.Tables("LlibreMajor").Rows.Count
            End If
            If Not ds.Tables("Moneda") Is Nothing Then
                BEBProgres.Maximum += ds.Tables("Moneda").Rows.Count
            End If
            If Not ds.Tables("BalancT") Is Nothing Then
                BEBProgres.Maximum += ds.Tables("BalancT").Rows.Count
            End If
            If Not ds.Tables("Exercicis") Is Nothing Then
                BEBProgres.Maximum += ds.Tables("Exercicis").Rows.Count
            End If
            If Not ds.Tables("Bancs") Is Nothing Then
                BEBProgres.Maximum += ds.Tables("Bancs").Rows.Count
            End If
            If Not ds.Tables("CentreCostos") Is Nothing Then
                BEBProgres.Maximum += ds.Tables("CentreCostos").Rows.Count
            End If
            If Not ds.Tables("OpePredefi") Is Nothing Then
                BEBProgres.Maximum += ds.Tables("OpePredefi").Rows.Count
            End If
            If Not ds.Tables("Diari") Is Nothing Then
                BEBProgres.Maximum += ds.Tables("Diari").Rows.Count
            End If
            If Not ds.Tables("MarcaOpePredefi") Is Nothing Then
                BEBProgres.Maximum += ds.Tables("MarcaOpePredefi").Rows.Count
            End If
            BEBProgres.Maximum += 1000
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each delete sits in its own Try, so one failure does not stop the others, and the function
    ''' returns False if any of them threw. Rows are chosen by the idEmpresa field, and configuracio
    ''' is removed here as well as again in dadesXML2DsGeneral.
    ''' </summary>
    Private Function deleteDadesEmpresa() As Boolean
        deleteDadesEmpresa = True
        Try
            'Borro fins i tot les dades del pla compte
            con.ExecutaInsert("Delete From placompte Where IdEmpresa=" + idEmpresa.ToString)

        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        ' conceptes
        Try
            con.ExecutaInsert("Delete From concepte Where Idempresa=" + idEmpresa.ToString)

        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        ' LlibreMajor
        Try
            con.ExecutaInsert("Delete From major Where Idempresa=" + idEmpresa.ToString)

        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        ' Monedes
        Try
            con.ExecutaInsert("Delete From moneda Where Idempresa=" + idEmpresa.ToString)

        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        ' Balancos
        Try
            con.ExecutaInsert("Delete From balanc Where Idempresa=" + idEmpresa.ToString)

        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        ' Exercicis
        Try
            con.ExecutaInsert("Delete From exercicis Where Idempresa=" + idEmpresa.ToString)

        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        ' Bancs
        Try
            con.ExecutaInsert("Delete From bancs Where Idempresa=" + idEmpresa.ToString)

        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        ' CentreCostos
        Try
            con.ExecutaInsert("Delete From centrecostos Where Idempresa=" + idEmpresa.ToString)

        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        ' MarcaOpePredefi
        Try
            con.ExecutaInsert("Delete From marcaopepredefi Where Idempresa=" + idEmpresa.ToString)

        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        ' Diari
        Try
            con.ExecutaInsert("Delete From diari Where Idempresa=" + idEmpresa.ToString)

        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        ' Operaciones Predefinidas
        Try
            con.ExecutaInsert("Delete From opepredefi Where Idempresa=" + idEmpresa.ToString)

        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        Try
            con.ExecutaInsert("Delete From amortitzacions Where Idempresa=" + idEmpresa.ToString)

        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        Try
            con.ExecutaInsert("Delete From marcaamortitzacions Where Idempresa=" + idEmpresa.ToString)

        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        Try
            con.ExecutaInsert("Delete From configuracio Where Idempresa=" + idEmpresa.ToString)

        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        Try
            con.ExecutaInsert("Delete From venciment Where Idempresa=" + idEmpresa.ToString)

        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        Try
            con.ExecutaInsert("Delete From pressupost Where Idempresa=" + idEmpresa.ToString)

        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        Try
            con.ExecutaInsert("Delete From periodes Where Idempresa=" + idEmpresa.ToString)
        Catch ex As Exception
            deleteDadesEmpresa = False
        End Try
        ' The five balance tables are named in lower case in the SQL, matching the other deletes.
        ' Each name comes from this fixed array.
        For Each taula As String In {"balancactiupassiu", "balancap7", "balancap8", "balancap9", "balancap10"}
            Try
                con.ExecutaInsert("Delete From " & taula & " Where Idempresa=" + idEmpresa.ToString)
            Catch ex As Exception
                deleteDadesEmpresa = False
            End Try
        Next
    End Function

    ''' <summary>
    ''' Exports the company being replaced through ExportarEmpresa on the same connection, into an
    ''' EmpSuprimides folder under the application directory that is created if missing. Returns
    ''' False when exportarOk reports failure or when anything throws.
    ''' </summary>
    Private Function copiaSeguretat() As Boolean
        Dim ExEmpresa As ExportarEmpresa
        Dim ResultExportar As Boolean = True
        ExEmpresa = New ExportarEmpresa(con)
        Try
            If Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\EmpSuprimides") Then
                My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\EmpSuprimides")
            End If
            ' Si el resultat del exportar no és OK
            If Not ExEmpresa.exportarOk(My.Application.Info.DirectoryPath & "\EmpSuprimides\" &
                                        con.getNomEmpresa() & GlobalVars.GV.GVIdUsuari & DateTime.Now.ToString.Replace("/", "").Replace(":", "").Replace("\", "") & ".XML",
                                        GlobalVars.GV.GVIdEmpresa) Then
                Return False
            End If

        Catch ex As Exception
            ResultExportar = False
        End Try
        Return ResultExportar
    End Function

    Private Function readXML(ByVal rutaPredet As String) As Boolean
        readXML = True
        ' Posem l'origen del diàleg a la ruta pedefinida
        Try
            ' An empty rutaPredet falls back to rutines.getRutaExpImp. If setting the folder
            ' throws, the error is ignored and the dialog opens in its default folder.
            If rutaPredet <> "" Then
                ObrirFitxerDialog.InitialDirectory = rutaPredet
            Else
                ObrirFitxerDialog.InitialDirectory = rutines.getRutaExpImp
            End If
        Catch ex As Exception

        End Try
        If ObrirFitxerDialog.ShowDialog = DialogResult.OK Then
            Try
                Me.Refresh()
                ' With DtdProcessing.Prohibit, a file containing a DOCTYPE throws and lands in the
                ' catch with the schema message. Setting XmlResolver to Nothing keeps the reader
                ' from fetching any external resource.
                Dim opcionsLectura As New XmlReaderSettings
                opcionsLectura.DtdProcessing = DtdProcessing.Prohibit
                opcionsLectura.XmlResolver = Nothing
                Using lector As XmlReader = XmlReader.Create(ObrirFitxerDialog.FileName, opcionsLectura)
                    ds.ReadXml(lector)
                End Using
                Me.Refresh()
            Catch ex As Exception
                MsgBox("La estructura del fitxer escollit no concorda amb l'esquema prefixat.")
                readXML = False
            End Try
        Else
            readXML = False
        End If
    End Function

    ''' <summary>
    ''' Turns off constraint checking on each of the 22 datasets that dadesXML2DsGeneral merges
    ''' into, so unique-key and relation checks are not run while rows are loaded.
    ''' </summary>
    Private Sub enforceAllConstraints()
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
    End Sub

    ''' <summary>
    ''' Clears PlaCompte and refills it with the company's rows chosen by GlobalVars.GV.GVIdEmpresa,
    ''' returning True only when at least one row came back. Only MySqlException is handled, with a
    ''' message box, and any other exception reaches the caller.
    ''' </summary>
    Private Function omplirDsPla() As Boolean
        ' Obrir el dataAdapater, fer fill i devolupar el resultat
        Me.DsGral.PlaCompte.Clear()
        Try
            DsGral.EnforceConstraints = False
            DTP = New MySqlDataAdapter("Select * From placompte Where " &
                                     " IdEmpresa=" & GlobalVars.GV.GVIdEmpresa, con.myCon)

            ' The builder generates the adapter's update commands and is kept in a form field
            ' along with DTP. SetAllValues False makes an UPDATE set only changed columns, and
            ' OverwriteChanges makes the WHERE clause match on the primary key alone, so differing
            ' stored values do not block a write.
            CBP = New MySqlCommandBuilder(DTP)
            CBP.SetAllValues = False
            CBP.ConflictOption = ConflictOption.OverwriteChanges
            Return DTP.Fill(DsGral, "PlaCompte") > 0
        Catch ex As MySqlException
            MsgBox("Error Sql: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Follows the same pattern as omplirDsPla, loading the concepte table into Conceptes through
    ''' DTC and CBC. It returns True only when at least one row is found.
    ''' </summary>
    Private Function omplirDsConceptes() As Boolean
        ' Obrir el dataAdapater, fer fill i devolupar el resultat
        Me.DsGral1.Conceptes.Clear()
        Try
            Me.DsGral1.EnforceConstraints = False
            DTC = New MySqlDataAdapter("Select * From concepte Where " &
                                     " IdEmpresa=" & GlobalVars.GV.GVIdEmpresa, con.myCon)

            CBC = New MySqlCommandBuilder(DTC)
            CBC.SetAllValues = False
            CBC.ConflictOption = ConflictOption.OverwriteChanges
            Return DTC.Fill(DsGral1, "Conceptes") > 0
        Catch ex As MySqlException
            MsgBox("Error Sql: " & ex.Message)
            Return False
        End Try
    End Function

End Class
