' Imports an external accounting export into the form's typed datasets. FitxersDatXML turns a
' suenlace.DAT into XML once per session, or accepts an XML that is already in the
' external-applications folder. CarregarFitxersDS first rewrites decimal dots in one or two XML
' files through modificaSeparadorDecimal. It then reads them into the shared dataset ds and merges
' the PlaCompte, LlibreMajor and Venciment tables into the grid datasets. Shared fields such as
' RutaApl, FlagGenerat, FlagInci, FlagBSol, flagConteTipus and OkMerge carry state between these
' methods and the form's other routines.
Imports GlobalVars.Variables
Imports ClassesBd
Imports System.IO
Imports MySql.Data.MySqlClient
Imports ValidacioUsrTasques.ClassValidacio
Imports System.Data.OleDb

Partial Public Class ImportacioExterior
    Inherits System.Windows.Forms.Form

    '----
    '----

#Region "Funcions i Proc. Pròpies"

    '''Funcio per verificar la venda dels fitxers. Tant 
    '''pel FORMULARI de Comprovar ESTAT pal Mappeig que ha fet l'usuari
    Private Function FitxersDatXML(ByVal NomFitx As String) As Boolean
        ' Built only on a pass where the DAT exists and no conversion has succeeded yet.
        Dim conversorXML As A3SuEnlace2XML.clsA3SuEnlace2XML
        FitxersDatXML = False


        Try
            'obtenir la ruta de l'aplicatiu exterior com ROBOT, 
            'aplicatius, etc allotjats al servidor.
            RutaApl = rutines.getRutaAplExteriors()

            ' There are two sources. If suenlace.DAT sits in the folder it is converted to XML;
            ' otherwise an XML named NomFitx must already be there. NomFitx is appended directly
            ' to RutaApl, so it needs its own leading backslash, as "\suenlace.DAT" has.
            If My.Computer.FileSystem.FileExists(RutaApl & "\suenlace.DAT") Then

                ' FlagGenerat is shared state. Once a conversion succeeds, later calls return True
                ' without converting the DAT again or checking that NomFitx still exists.
                If FlagGenerat = False Then 'només ho fem el primer cop que pasem

                    'Si ja existeix XML, GENERA El XML - Que es el que llegirem 
                    If My.Computer.FileSystem.FileExists(RutaApl & NomFitx) Then
                        'el tanquem i l'esborrem
                        Try
                            ' The wildcard removes every G2Hermes*.XML in the folder, not only
                            ' NomFitx. Errors are swallowed, so a locked file does not stop the
                            ' regeneration.
                            FileSystem.Kill(RutaApl & "\G2Hermes*.XML")
                        Catch ex As Exception
                        End Try
                    End If

                    ' The converter takes its settings from rutines, and the cost-centre code is
                    ' passed as text.
                    conversorXML = New A3SuEnlace2XML.clsA3SuEnlace2XML(rutines.getEstatRecuperarCCG2, rutines.getCodiCentreCost.ToString, rutines.getEstatProposarCCAnterior)
                    'GENERA FITXER XML
                    If Not conversorXML.GenerarXML(RutaApl & "\suenlace.DAT", RutaApl, False, True, False) Then
                        ' FlagGenerat stays False on failure, so the next call tries the
                        ' conversion again.
                        MsgBox("No s'ha pogut importar les dades del Dat a XML.")
                        FitxersDatXML = False
                    Else
                        ' i fem que no el podem generar més
                        FlagGenerat = True
                        FitxersDatXML = True
                    End If
                Else
                    FitxersDatXML = True
                End If

            Else
                'PASSAO 'if sub directoris 
                If My.Computer.FileSystem.FileExists(rutines.getRutaAplExteriors() & NomFitx) Then
                    FitxersDatXML = True
                Else
                    MsgBox("No hi ha cap fitxer per importar de l'empresa actual, amb el nom: " & RutaApl & NomFitx, MsgBoxStyle.Exclamation)
                    FitxersDatXML = False
                End If
            End If


        Catch ex As IO.DirectoryNotFoundException
            ' The specific IO exceptions must stay above the IOException clause because they
            ' derive from it. Exceptions of any other type, for example from the converter, are
            ' not caught here and reach the caller.
            MsgBox("Carpeta no trobada.")
            FitxersDatXML = False
        Catch ex As IO.FileLoadException
            MsgBox("Fitxer DAT no carregat.")
            FitxersDatXML = False
        Catch ex As IO.FileNotFoundException
            MsgBox("Fitxer DAT no trobat.")
            FitxersDatXML = False
        Catch ex As Security.SecurityException
            ' SecurityException, UnauthorizedAccessException and IOException all show the same
            ' message about the DAT being locked or lacking full-control permission.
            MsgBox("No es pot accedir a la ruta: " + RutaApl + "\suenlace.DAT. Cal revisar si alguna aplicatiu o procès exterior l'estigui bloqueijant." & vbCrLf &
            "O la ruta d'accés al fitxer no te permisos de control total." & vbCrLf & "Contacti amb el seu administrador del sistema.")
            FitxersDatXML = False
        Catch ex As IO.PathTooLongException
            MsgBox("La Ruta d'acces el fitxer es massa llarga.")
            FitxersDatXML = False
        Catch ex As UnauthorizedAccessException
            'El procés ha estat ABORTAT per vols mirar si es fesinal 
            'MEssage: Access to the path "C:\Users\Public\Documents\suenlace.DAT"
            MsgBox("No es pot accedir a la ruta: " + RutaApl + "\suenlace.DAT. Cal revisar si alguna aplicatiu o procès exterior l'estigui bloqueijant." & vbCrLf &
            "O la ruta d'accés al fitxer no te permisos de control total." & vbCrLf & "Contacti amb el seu administrador del sistema.")
            FitxersDatXML = False
        Catch ex As IO.IOException
            'Access to the path "C:\Users\Public\Documents\suenlace.DAT" is denied. 
            MsgBox("No es pot accedir a la ruta: " + RutaApl + "\suenlace.DAT. Cal revisar si alguna aplicatiu o procès exterior l'estigui bloqueijant." & vbCrLf &
            "O la ruta d'accés al fitxer no te permisos de control total." & vbCrLf & "Contacti amb el seu administrador del sistema.")
            FitxersDatXML = False
        End Try

    End Function


    '''Funcio crida al modifica SEparador del constructor de DS al formulari
    Private Sub modificaSeparadorDecimal(ByVal fitxer As String)
        ' The DataSet is untyped and infers its schema from the XML, so every value is text. That
        ' is why Replace on ToString works, and the new value stays a string.
        Dim xmlDoc As DataSet
        xmlDoc = New DataSet
        ' ReadXml is outside the Try, so a missing or malformed file throws to the caller.
        ' CarregarFitxersDS wraps both of its calls for that reason.
        xmlDoc.ReadXml(fitxer)

        Try
            'rows - promer llibre major
            If Not xmlDoc.Tables("LlibreMajor") Is Nothing Then
            For Each rowLM As DataRow In xmlDoc.Tables("LlibreMajor").Rows
                'columnes
                Try
                    ' Each column has its own Try, so a column absent from the file only skips
                    ' that column. Example: "1234.56" becomes "1234,56"; every dot in the value is
                    ' replaced.
                    If Not rowLM("Debit") Is DBNull.Value Then
                        rowLM("Debit") = rowLM("Debit").ToString.Replace(".", ",")
                    End If
                Catch ex As Exception

                    'Pot passar el cas de que el debit/Credit i import estigui buit.
                End Try
                Try
                    If Not rowLM("Credit") Is DBNull.Value Then
                        rowLM("Credit") = rowLM("Credit").ToString.Replace(".", ",")
                    End If
                Catch ex As Exception

                End Try

                Try
                    If Not rowLM("Import") Is DBNull.Value Then
                        rowLM("Import") = rowLM("Import").ToString.Replace(".", ",")
                    End If
                Catch ex As Exception

                End Try
                Try
                    If Not rowLM("BaseImponible") Is DBNull.Value Then
                        rowLM("BaseImponible") = rowLM("BaseImponible").ToString.Replace(".", ",")
                    End If
                Catch ex As Exception

                End Try
                Try
                    If Not rowLM("IGIValor") Is DBNull.Value Then
                        rowLM("IGIValor") = rowLM("IGIValor").ToString.Replace(".", ",")
                    End If
                Catch ex As Exception

                End Try

            Next
            End If
            'rows - venciments
            For Each rowV As DataRow In xmlDoc.Tables("Venciment").Rows
                'columnes
                Try
                    ' Venciment is not checked for Nothing. If the table is absent, the error
                    ' lands in the outer Catch after LlibreMajor is already converted, so the file
                    ' is still rewritten.
                    If Not rowV("Debit") Is DBNull.Value Then
                        rowV("Debit") = rowV("Debit").ToString.Replace(".", ",")
                    End If
                Catch ex As Exception

                    'Pot passar el cas de que el debit/Credit i import estigui buit.
                End Try
                Try
                    If Not rowV("Credit") Is DBNull.Value Then
                        rowV("Credit") = rowV("Credit").ToString.Replace(".", ",")
                    End If
                Catch ex As Exception

                End Try

                Try
                    If Not rowV("Import") Is DBNull.Value Then
                        rowV("Import") = rowV("Import").ToString.Replace(".", ",")
                    End If
                Catch ex As Exception

                End Try

            Next
        Catch ex As Exception

        End Try
        'LLibreMajor , Venciment

        Try
            ' AcceptChanges marks the edited rows as unchanged. The file is then deleted and
            ' written again from the dataset, and a failure in either step is swallowed with no
            ' signal to the caller.
            xmlDoc.AcceptChanges()
            Try
                My.Computer.FileSystem.DeleteFile(fitxer)
                xmlDoc.WriteXml(fitxer)
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try

    End Sub

#Region "Carrega en DS per després fer merge amb DS importació"
    '''funcio per carregar en DataSet DS, la info i despres fer el merge a Importació. Nomes cal passar el nomFitx
    Private Sub CarregarFitxersDS(ByVal nomFitx As String, Optional ByVal nomFitx2 As String = "")
        ' Set to True when there are no ledger rows or the ledger step fails. This selects the
        ' single-pass handling of due dates below.
        Dim flagAux As Boolean = False
        Dim fileCarregat As String = ""
        Dim numFitxerCarregat As Integer = 0
        Dim ds_Aux As DataSet

        '/* ===========================================================================/
        '/* Control errors importació Domini s'ha de fer el Replace "." per la ","
        '/* --------------------------------------------------------------------------/
        '/* Per Errada: "Sense Error"
        '/------------------------------------- ---------------------------------------/
        Try
            ' Both files are normalised in place before reading, so ds receives values that
            ' already use comma decimals.
            modificaSeparadorDecimal(nomFitx)
        Catch ex As Exception

            'si no l'ha trobat salta
        End Try
        '/----------------------------------------------------------------------------------------------------------------------------------------/
        '\--------------------------------------------------------------------------------------------------------------------------------------/


        If nomFitx2 > "" Then
            'xml.load file2
            Try
                modificaSeparadorDecimal(nomFitx2)
            Catch ex As Exception

                'si no l'ha trobat salta
            End Try
        End If


        Try
            Try
                'xml.load file1
                ds.ReadXml(nomFitx)
                If nomFitx2 > "" Then
                    ' Clone copies only the schema. The second file is read into the same
                    ' structure and merged into ds, with rows matched by primary key where the
                    ' tables define one and appended otherwise.
                    ds_Aux = ds.Clone
                    ds_Aux.ReadXml(nomFitx2)

                    ds.Merge(ds_Aux) 'load file2
                End If

            Catch ex As IO.FileNotFoundException
                ' When FlagInci is True, load errors end the method without any message.
                If FlagInci = False Then
                    MsgBox("Fitxer no trobat per a l'empresa actual. Ruta: " & RutaApl & nomFitx)
                End If
                Exit Sub
            Catch ex As Security.SecurityException
                If FlagInci = False Then
                    MsgBox("Permís per obrir fitxer denegat.")
                End If
                Exit Sub
            Catch ex As IO.FileLoadException
                If FlagInci = False Then
                    MsgBox("Error al carregar el fitxer: " & RutaApl & nomFitx)
                End If
                Exit Sub
            Catch ex As IO.DirectoryNotFoundException
                If FlagInci = False Then
                    MsgBox("Directori no trobat.")
                End If
                Exit Sub
            End Try

            'Verificar importacions Vencitments
            If rutines.getEstatRecuperarVenciments = False Then
                Try
                    ' When due-date recovery is switched off, the Venciment rows are emptied
                    ' before any counting or merging, so none reach the grid.
                    ds.Tables("Venciment").Clear()
                Catch ex As Exception
                End Try
            End If

            Try
                'Ens traiem de sobre el tema del merge per seleccionar la informacio
                If (Not ds.Tables("PlaCompte") Is Nothing) Then
                    ' The progress maximum is the sum of the three tables' rows, plus half when
                    ' that sum is even. Example: 30+50+20=100 gives 150, while 101 stays 101. The
                    ' "LLibreMajor" spelling still finds the table, because DataSet name lookup
                    ' ignores case when only one table matches.
                    BEBProgres.Maximum = ds.Tables("PlaCompte").Rows.Count
                End If
                If (Not ds.Tables("LLibreMajor") Is Nothing) Then
                    BEBProgres.Maximum += ds.Tables("LlibreMajor").Rows.Count
                End If
                If Not ds.Tables("Venciment") Is Nothing Then
                    BEBProgres.Maximum += ds.Tables("Venciment").Rows.Count
                End If
                If BEBProgres.Maximum Mod 2 = 0 Then
                    BEBProgres.Maximum = BEBProgres.Maximum + (BEBProgres.Maximum / 2)
                End If
            Catch ex As Exception
                ' A failure here ends the load silently.
                Exit Sub
            End Try

            Try
                TaulesGrid()
                Try
                    FiltrarPlacompte()


                    ' Merging needs rows and OkMerge True. MissingSchemaAction.Ignore drops
                    ' columns the typed table lacks, and preserveChanges True keeps pending edits
                    ' in the target.
                    If ds.Tables("PlaCompte").Rows.Count > 0 And OkMerge = True Then
                        DsImportPlaCompte.PlaCompte.Merge(ds.Tables("PlaCompte"), True, MissingSchemaAction.Ignore)
                    End If

                Catch ex As Exception

                End Try

                Dim VencAux As Boolean
                Try
                    Try
                        'comprovem si existeix la columna
                        If (ds.Tables("Venciment").Rows.Count > 0) Then

                            ' flagConteTipus is only ever raised here. It is cleared only when
                            ' this lookup throws, for example when Venciment is missing; otherwise
                            ' it keeps its earlier value.
                            VencAux = ds.Tables("Venciment").Columns.Contains("TipoRegistro")
                            If VencAux Then
                                flagConteTipus = True
                            End If
                        End If
                    Catch ex As Exception
                        flagConteTipus = False

                    End Try


                    ' A False result from FiltrarMajor ends the import and closes the form. The
                    ' message depends on FlagInci.
                    If FiltrarMajor() = False Then
                        If FlagInci = True Then
                            MsgBox("No es continuarà amb la importació d'incidències")
                        Else
                            MsgBox("No es continuarà amb la importació")
                        End If
                        Me.Close()
                        Exit Sub
                    End If


                    'Segona part
                    If ds.Tables("LlibreMajor").Rows.Count > 0 Then
                        DsImportMajor.LlibreMajor.Merge(ds.Tables("LlibreMajor"), True, MissingSchemaAction.Ignore)

                        ' The ledger rows must be in the typed dataset before ApuntsMDGuardarMajor
                        ' runs and the Apunt column is moved.
                        ApuntsMDGuardarMajor()

                        Me.Refresh()
                        DGMajor.Columns("Apunt").DisplayIndex = 2
                        flagAux = False
                        Try
                            ' Select throws if TipoRegistro is absent, and FlagBSol then keeps its
                            ' earlier value.
                            FlagBSol = ds.Tables("Venciment").Select("TipoRegistro='B'").Length > 0
                        Catch ex As Exception

                        End Try

                    Else
                        flagAux = True
                    End If
                Catch ex As Exception
                    ' Any failure in the ledger step, including a missing LlibreMajor table, is
                    ' treated as having no ledger rows.
                    flagAux = True
                End Try

                Try
                    ' With no ledger rows, the due-date solution step runs once. Otherwise it runs
                    ' only while 'B' rows exist.
                    If flagAux Then 'no hay majores
                        'INCIDENCIA
                        'Venciments.. e
                        FiltrarVencimentSol()

                        Me.Refresh()

                    Else

                        If FlagBSol Then

                            ' The loop ends only when FiltrarVencimentSol leaves no Venciment row
                            ' with TipoRegistro 'B'. Errors inside one pass are swallowed, and the
                            ' condition is checked again.
                            While FlagBSol = True

                                ' * /////////////////////////////////////////////////////////////////////////
                                ' * Control Errors: Pantalla 'pant solucions' en iteració
                                ' * /////////////////////////////////////////////////////////////////////////
                                ' * Error:No es mostraun altre cop els missatges sol.         ARA ja esta corregit.
                                ' * Dia: 9/5/2016
                                ' * Corregir: Millorar el control / mostrar el cas de "sol=B" despres del cas "sol=A".
                                ' * //////////////////////////////////////////////////////////////////////////////////////////
                                Try
                                    'si es la segona volta


                                    FiltrarVencimentSol()

                                    Me.Refresh()

                                Catch ex As Exception

                                End Try

                                ' This check is outside the inner Try. If Select throws, control
                                ' leaves the loop through the outer Catch and the Venciment merge
                                ' below is skipped.
                                FlagBSol = (ds.Tables("Venciment").Select("TipoRegistro='B'", "").Length > 0)

                            End While

                        End If

                    End If

                    'Datagrid venciments
                    If ds.Tables("Venciment").Rows.Count > 0 Then
                        ' Due dates are merged into the typed dataset only after the solution
                        ' passes have finished.
                        DSImportVenciment.Venciment.Merge(ds.Tables("Venciment"), True, MissingSchemaAction.Ignore)

                        DGVenciment.Columns("Id").Visible = False
                        AltresDadesVenciment()
                    End If


                Catch ex As Exception

                End Try

            Catch ex As Exception
                ' The error text is shown only outside incident mode.
                If Not FlagInci Then
                    MsgBox(ex.Message)
                End If
                Exit Sub
            End Try

        Catch ex As Exception
            ' This outer Catch catches anything the inner blocks let through, again silent when
            ' FlagInci is True.
            If Not FlagInci Then
                MsgBox(ex.Message)
            End If
        End Try

    End Sub
#End Region

#End Region

End Class
