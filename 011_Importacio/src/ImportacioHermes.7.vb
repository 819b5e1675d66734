Imports ClassesBd
Imports System.Data.OleDb
Imports dataSetGeneral
Imports GlobalVars
Imports System.Data
Imports A3SuEnlace2xml
Partial Public Class ImportacioHermes
    Inherits System.Windows.Forms.Form
#Region "Insercions a BD"


#Region "Guardar"
    ''' <summary>
    ''' Takes the VALUES part of a multi-row insert and saves it to the ledger table. The caller
    ''' builds one or more comma-separated "(...)" tuples with 25 values each, in the column order
    ''' given below. Because the argument is ByRef, the caller's variable holds the whole statement
    ''' afterwards. Empty input returns before the status label is refreshed, so neither the
    ''' progress value nor its maximum changes.
    ''' </summary>
    Private Sub GuardarBDMajor(ByRef ConsultaInstr As String)
        'Insert a la bd major
        If ConsultaInstr = "" Then Exit Sub
        LProcesActual.Refresh()
        ' And evaluates both sides. HasChanges covers every table in DsGral2, not only
        ' LlibreMajor. When the dataset has no pending changes or hihaMajor is True, nothing is
        ' written; the progress maximum shrinks by the ledger row count in place of the value
        ' advancing.
        If DsGral2.HasChanges And hihaMajor = False Then
            'Creem la consulta de insert.
            Try
                LProcesActual.Text = "Guardant el llibre major."
                LProcesActual.Refresh()
                ' "Values " is followed directly by the caller's text, so that text must start
                ' with the first tuple's parenthesis. Its values are normally the @p names
                ' returned by NullsObj.
                ConsultaInstr = "Insert into major(`Operacio`,`Apunt`,`Dates`,`Moneda`,`Canvi`,`Compte`,`Clau`,`Debit`,`Venciment`,`EstatOperacio`,`Usuari`,`Credit`,`NomExercici`,`CentreCost`,`Id`,`Concepte`,`Conciliat`,`DescCompte`,`Import`,`IdEmpresa`,`ContConci`,`NumAmortitzacio`,`Document`,`IGIValor`, `BaseImponible`)Values " + ConsultaInstr
                ' OrdreInsert is the same command that NullsObj adds parameters to. Nothing here
                ' clears its Parameters, so every @p name in the statement must already exist on
                ' this command when it runs.
                OrdreInsert.Connection = con.myCon
                OrdreInsert.CommandText = ConsultaInstr
                ' All tuples go in a single statement. If any row fails, the exception path below
                ' is taken and none of the success bookkeeping happens.
                OrdreInsert.ExecuteNonQuery()
            Catch ex As Exception
                ' On failure the status text is cleared and the error shown. RecuperacioOk and the
                ' progress bar stay as they were.
                LProcesActual.Text = "" : LProcesActual.Refresh()
                MsgBox(ex.Message)
                Exit Sub
            End Try

            ' Only set after a successful write and never reset to False in these methods. One
            ' successful save anywhere in the sequence leaves it True.
            RecuperacioOk = True
            Try
                ' Any exception from advancing the bar is swallowed, so a progress display problem
                ' cannot undo or interrupt a save that has already succeeded.
                BEBProgres.Value += 10
            Catch ex As Exception

            End Try
        Else
            Try
                ' Skipped step: the maximum drops by the row count. For example, with a maximum of
                ' 500 and 120 ledger rows, it becomes 380. An exception here is ignored.
                BEBProgres.Maximum -= DsGral2.LlibreMajor.Rows.Count
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Overload that writes DsGral2's ledger table through the DTM data adapter, using whatever
    ''' insert, update and delete commands that adapter carries. The guard and the progress handling
    ''' match the string overload.
    ''' </summary>
    Private Sub GuardarBDMajor()
        If DsGral2.HasChanges And hihaMajor = False Then
            Try
                LProcesActual.Text = "Guardant llibre major."
                LProcesActual.Refresh()
                ' Update sends each added, modified or deleted row of the named table as its own
                ' command.
                DTM.Update(DsGral2, "LLibreMajor")
                ' AcceptChanges marks every row in every table of DsGral2 unchanged. A later
                ' HasChanges test on this dataset is then False until rows are edited again.
                DsGral2.AcceptChanges()
            Catch ex As Exception
                ' Unlike the string overload, the status label keeps "Guardant llibre major."
                ' after an error.
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
            Try
                BEBProgres.Value += 10
            Catch ex As Exception

            End Try
        Else
            Try
                BEBProgres.Maximum -= DsGral2.LlibreMajor.Rows.Count
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for DsGral1 and DTC: save only when there are pending changes and the
    ''' hihaConceptes flag is False. Then accept the changes, set RecuperacioOk and advance the bar
    ''' by 10. Otherwise reduce the bar's maximum by the Conceptes row count.
    ''' </summary>
    Private Sub guardarBdConceptes()
        If DsGral1.HasChanges And hihaConceptes = False Then
            Try
                LProcesActual.Text = "Guardant conceptes."
                LProcesActual.Refresh()
                ' If Update throws, AcceptChanges is not reached, so the failed rows keep their
                ' pending state in DsGral1.
                DTC.Update(DsGral1, "Conceptes")
                DsGral1.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
            Try
                BEBProgres.Value += 10
            Catch ex As Exception

            End Try
        Else
            Try
                BEBProgres.Maximum -= DsGral1.Conceptes.Rows.Count
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Chart-of-accounts counterpart of the string ledger save. Each tuple in ConsultaInstr must
    ''' hold 20 values in the order listed in StrCamps. The column names here are unquoted.
    ''' </summary>
    Private Sub guardarBdPlaCompte(ByRef ConsultaInstr As String)
        Dim StrCamps As String
        StrCamps = "(Compte, Designacio, CompteSuperior, Multi, Actiu, Adreca, Poblacio, Banc, IdEmpresa, CompteBanc, NomExercici, Id, FormaPagament, Telefon, Mobil, Fax, Mail, Comentari, NRT, NomFiscal) "
        ' Empty input leaves the bar untouched, just as in the ledger version.
        If ConsultaInstr = "" Then Exit Sub
        LProcesActual.Refresh()
        If DsGral.HasChanges And hihaComptes = False Then
            'Creem la consulta de insert.

            Try
                LProcesActual.Text = "Guardant el llibre major."
                LProcesActual.Refresh()
                ' " Values" is followed directly by the caller's tuples, so the statement reads
                ' "...NomFiscal)  Values(" when the text starts with a parenthesis.
                ConsultaInstr = "Insert into placompte " & StrCamps & " Values" + ConsultaInstr
                OrdreInsert.Connection = con.myCon
                OrdreInsert.CommandText = ConsultaInstr
                OrdreInsert.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
            Try
                BEBProgres.Value += 10
            Catch ex As Exception

            End Try
        Else
            Try
                BEBProgres.Maximum -= DsGral.PlaCompte.Rows.Count
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Adapter-based chart-of-accounts save through DTP. It is guarded by DsGral's pending changes
    ''' and hihaComptes, and reduces the maximum by the PlaCompte row count when skipped.
    ''' </summary>
    Private Sub guardarBdPlaCompte()
        If DsGral.HasChanges And hihaComptes = False Then
            Try
                LProcesActual.Text = "Guardant pla comptable."
                LProcesActual.Refresh()
                DTP.Update(DsGral, "PlaCompte")
                DsGral.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
            Try
                BEBProgres.Value += 10
            Catch ex As Exception

            End Try
        Else
            Try
                BEBProgres.Maximum -= DsGral.PlaCompte.Rows.Count
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Currency save through DTD on DsGral3, following the same save, accept and progress steps,
    ''' guarded by HiHaMoneda.
    ''' </summary>
    Private Sub guardarBdMonedes()
        If DsGral3.HasChanges And HiHaMoneda = False Then
            Try
                LProcesActual.Text = "Guardant monedes."
                LProcesActual.Refresh()
                DTD.Update(DsGral3, "Moneda")
                DsGral3.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
            Try
                BEBProgres.Value += 10
            Catch ex As Exception

            End Try
        Else
            Try
                BEBProgres.Maximum -= DsGral3.Moneda.Rows.Count
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Balance save through DTB on DsGral4, guarded by HiHaBalanc.
    ''' </summary>
    Private Sub guardarBdbalanc()
        If DsGral4.HasChanges And HiHaBalanc = False Then
            Try
                LProcesActual.Text = "Guardant balanços."
                LProcesActual.Refresh()
                DTB.Update(DsGral4, "BalancT")
                DsGral4.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
            Try
                BEBProgres.Value += 10
            Catch ex As Exception

            End Try
        Else
            Try
                ' The table is reached by its name "BalancT" here rather than through a typed
                ' property. A missing table throws, and the empty Catch ignores it.
                BEBProgres.Maximum -= DsGral4.Tables("BalancT").Rows.Count
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Financial-year save through DTE on DsGral5, guarded by HiHaExer. These rows are the ones
    ''' CBExercicis looks up by IdExercici further down.
    ''' </summary>
    Private Sub guardarBdexercici()
        If DsGral5.HasChanges And HiHaExer = False Then
            Try
                LProcesActual.Text = "Guardant exercicis."
                LProcesActual.Refresh()
                DTE.Update(DsGral5, "Exercicis")
                DsGral5.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
            Try
                BEBProgres.Value += 10
            Catch ex As Exception

            End Try
        Else
            Try
                BEBProgres.Maximum -= DsGral5.Exercicis.Rows.Count
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Bank save through DTBS on Dsgral6, guarded by HiHaBancs. The skip path looks the "Bancs"
    ''' table up by name.
    ''' </summary>
    Private Sub guardarBdBancs()
        If Dsgral6.HasChanges And HiHaBancs = False Then
            Try
                LProcesActual.Text = "Guardant bancs."
                LProcesActual.Refresh()
                DTBS.Update(Dsgral6, "Bancs")
                Dsgral6.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
            Try
                BEBProgres.Value += 10
            Catch ex As Exception

            End Try
        Else
            Try
                BEBProgres.Maximum -= Dsgral6.Tables("Bancs").Rows.Count
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Cost-centre save through DTCC on Dsgral7, guarded by hihaCC.
    ''' </summary>
    Private Sub guardarBdCC()
        If Dsgral7.HasChanges And hihaCC = False Then
            Try
                LProcesActual.Text = "Guardant centre de cost."
                LProcesActual.Refresh()
                DTCC.Update(Dsgral7, "CentreCostos")
                Dsgral7.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
            Try
                BEBProgres.Value += 10
            Catch ex As Exception

            End Try
        Else
            Try
                BEBProgres.Maximum -= Dsgral7.Tables("CentreCostos").Rows.Count
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Predefined-operation save through DTOpe on Dsgral8, guarded by HiHaOpeD.
    ''' </summary>
    Private Sub guardarBdOpePredefi()
        If Dsgral8.HasChanges And HiHaOpeD = False Then
            Try
                LProcesActual.Text = "Guardant operacions predefinides."
                LProcesActual.Refresh()
                DTOpe.Update(Dsgral8, "OpePredefi")
                Dsgral8.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
            Try
                BEBProgres.Value += 10
            Catch ex As Exception

            End Try
        Else
            Try
                BEBProgres.Maximum -= Dsgral8.Tables("OpePredefi").Rows.Count
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Journal save through DTJournal on Dsgral9, guarded by HiHaDiari.
    ''' </summary>
    Private Sub guardarBdJournal()
        If Dsgral9.HasChanges And HiHaDiari = False Then
            Try
                LProcesActual.Text = "Guardant diari."
                LProcesActual.Refresh()
                DTJournal.Update(Dsgral9, "Diari")
                Dsgral9.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
            Try
                BEBProgres.Value += 10
            Catch ex As Exception

            End Try
        Else
            Try
                BEBProgres.Maximum -= Dsgral9.Tables("Diari").Rows.Count
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Save for the marks of predefined operations through DTMarcaOped on Dsgral10, guarded by
    ''' hihaMO. It is the last method in this region that touches the progress bar.
    ''' </summary>
    Private Sub guardarBdMarcaOpePredefi()
        If Dsgral10.HasChanges And hihaMO = False Then
            Try
                LProcesActual.Text = "Guardant marques operacions predefinides."
                LProcesActual.Refresh()
                DTMarcaOped.Update(Dsgral10, "MarcaOpePredefi")
                Dsgral10.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
            Try
                BEBProgres.Value += 10
            Catch ex As Exception

            End Try
        Else
            Try
                BEBProgres.Maximum -= Dsgral10.Tables("MarcaOpePredefi").Rows.Count
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' From here on, the save methods never move the progress bar. A success only sets
    ''' RecuperacioOk, and a skipped save, through the empty Else, changes nothing at all.
    ''' </summary>
    Private Sub guardarBdamo()
        If Dsgral11.HasChanges And HiHaAmo = False Then
            Try
                LProcesActual.Text = "Guardant amortitzacions."
                LProcesActual.Refresh()
                DTAmortitzacions.Update(Dsgral11, "Amortitzacions")
                Dsgral11.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
        Else
        End If
    End Sub
    ''' <summary>
    ''' Amortisation-mark save through DTMarcaAmortitzacions on Dsgral12, guarded by HiHaMarcaAmo.
    ''' </summary>
    Private Sub guardarBdMarcaamo()
        If Dsgral12.HasChanges And HiHaMarcaAmo = False Then
            Try
                LProcesActual.Text = "Guardant marques amortitzacions."
                LProcesActual.Refresh()
                DTMarcaAmortitzacions.Update(Dsgral12, "MarcaAmortitzacions")
                Dsgral12.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
        Else
        End If
    End Sub
    ''' <summary>
    ''' Configuration save through DTConfig on Dsgral13, guarded by HiHaConfig.
    ''' </summary>
    Private Sub guardarBdConfig()
        If Dsgral13.HasChanges And HiHaConfig = False Then
            Try
                LProcesActual.Text = "Guardant configuracio."
                LProcesActual.Refresh()
                DTConfig.Update(Dsgral13, "Config")
                Dsgral13.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
        Else
        End If
    End Sub
    Private Sub guardarBdVenci()
        If Dsgral14.HasChanges And HiHaVenci = False Then
            Try
                LProcesActual.Text = "Guardant venciments."
                LProcesActual.Refresh()
                DTVenci.Update(Dsgral14, "Venciment")
                Dsgral14.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
        Else
        End If
    End Sub
    Private Sub guardarBdPressupost()
        If Dsgral15.HasChanges And HiHaPressupost = False Then
            Try
                LProcesActual.Text = "Guardant pressupostos."
                LProcesActual.Refresh()
                DTPressupost.Update(Dsgral15, "Pressupost")
                Dsgral15.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
        Else
        End If
    End Sub
    ''' <summary>
    ''' The active/passive balance save and its numbered variants 7 to 10 each pair one dataset with
    ''' its own adapter and flag. Each one succeeds or fails independently of the others.
    ''' </summary>
    Private Sub guardarBdBanlancAP()
        If DsBalancAP.HasChanges And HiHaBalancAP = False Then
            Try
                LProcesActual.Text = "Guardant balanç actiu passiu."
                LProcesActual.Refresh()
                DTBalancAP.Update(DsBalancAP, "BalancActiuPassiu")
                DsBalancAP.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
        Else
        End If
    End Sub
    Private Sub guardarBdBanlancAP7()
        If DsBalancAP7.HasChanges And HiHaBalancAP7 = False Then
            Try
                LProcesActual.Text = "Guardant balançAP7."
                LProcesActual.Refresh()
                DTBalancAP7.Update(DsBalancAP7, "BalancAP7")
                DsBalancAP7.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
        Else
        End If
    End Sub
    Private Sub guardarBdBanlancAP8()
        If DsBalancAP8.HasChanges And HiHaBalancAP8 = False Then
            Try
                LProcesActual.Text = "Guardant balançAP8."
                LProcesActual.Refresh()
                DTBalancAP8.Update(DsBalancAP8, "BalancAP8")
                DsBalancAP8.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
        Else
        End If
    End Sub
    Private Sub guardarBdBanlancAP9()
        If DsBalancAP9.HasChanges And HiHaBalancAP9 = False Then
            Try
                LProcesActual.Text = "Guardant balançAP9."
                LProcesActual.Refresh()
                DTBalancAP9.Update(DsBalancAP9, "BalancAP9")
                DsBalancAP9.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
        Else
        End If
    End Sub
    Private Sub guardarBdBanlancAP10()
        If DsBalancAP10.HasChanges And HiHaBalancAP10 = False Then
            Try
                LProcesActual.Text = "Guardant balançAP10."
                LProcesActual.Refresh()
                DTBalancAP10.Update(DsBalancAP10, "BalancAP10")
                DsBalancAP10.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
        Else
        End If
    End Sub
    ''' <summary>
    ''' Period save through DTPeriodes on DsPeriodes, guarded by hihaperiodes. Like the others, an
    ''' error shows a message box and returns without setting RecuperacioOk.
    ''' </summary>
    Private Sub guardarBdPeriodes()
        If DsPeriodes.HasChanges And hihaperiodes = False Then
            Try
                LProcesActual.Text = "Guardant periodes."
                LProcesActual.Refresh()
                DTPeriodes.Update(DsPeriodes, "Periodes")
                DsPeriodes.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            RecuperacioOk = True
        Else
        End If
    End Sub
#End Region

#End Region
    ''' <summary>
    ''' Adds obj to OrdreInsert as a new parameter and returns the parameter's name, written in the
    ''' insert in place of the value: Tipus 1 a number (Null when empty), Tipus 2 a text ('' when empty).
    ''' </summary>
    Private Function NullsObj(ByVal obj As Object, ByVal Tipus As Integer) As String
        ' Any Tipus other than 1 or 2 leaves this initial empty text, so the parameter is added
        ' with that value.
        Dim RetDada As Object = ""
        Try
            Select Case Tipus
                Case 1
                    Try
                        ' Only DBNull is treated as missing. Nothing is not DBNull, so it passes
                        ' through unchanged, as does any other object, without conversion.
                        If obj Is DBNull.Value Then RetDada = DBNull.Value Else RetDada = obj
                    Catch ex As Exception
                        RetDada = DBNull.Value
                    End Try
                Case 2
                    ' For text, DBNull becomes empty text, not a database null.
                    If obj Is DBNull.Value Then
                        RetDada = ""
                    Else
                        Try
                            ' CStr uses the current culture, so 1.5 becomes "1,5" where the
                            ' decimal separator is a comma. CStr(Nothing) gives an empty result,
                            ' which IsNullOrEmpty maps to "". A value CStr cannot convert throws
                            ' and also ends as "".
                            If String.IsNullOrEmpty(CStr(obj)) Then RetDada = "" Else RetDada = CStr(obj)
                        Catch ex As Exception
                            RetDada = ""
                        End Try
                    End If
            End Select
        Catch ex As Exception
            ' Outer fallback: any unexpected error turns the value into a database null, whatever
            ' Tipus was.
            RetDada = DBNull.Value
        End Try
        ' The name is derived from the current parameter count. With three parameters already on
        ' the command, this one becomes "@p3". Names stay unique only while parameters are added
        ' through here and none are removed in between.
        Return OrdreInsert.Parameters.AddWithValue("@p" & OrdreInsert.Parameters.Count, RetDada).ParameterName
    End Function

#Region "Importacio Exercicis"


#End Region

#Region "Ajuda referencia"
    ''' <summary>
    ''' Opens the reference help for the "Importacio.rtf" document as a modal dialog. Control
    ''' returns only after the user closes it.
    ''' </summary>
    Private Sub TBTAjudaRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTAjudaRef.Click
        Dim AjudaRefe As New AjudaRef.ReferenciaAplicacio("Importacio.rtf")
        AjudaRefe.ShowDialog()
    End Sub
#End Region
#Region "Selecte canvi exercici"
    ''' <summary>
    ''' Picking an exercise writes its date range to the company configuration, sets it as the
    ''' current exercise name, and then closes both this form and the main menu. Any error is shown
    ''' and the forms stay open.
    ''' </summary>
    Private Sub CBExercicis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBExercicis.SelectedIndexChanged
        Try
            ' Filling DsGral5 during the import moves the selection too; only the user's choice counts.
            If CBExercicis.Visible AndAlso CBExercicis.SelectedValue <> 0 Then
                ' SelectedValue is late-bound, so ExerciciSel takes whatever key CBExercicis is
                ' bound to. It is used as IdExercici in both lookups below.
                ExerciciSel = CBExercicis.SelectedValue
                ' FindByIdExercici returns Nothing for an unknown id, which raises an exception
                ' caught below before the update runs. The "/" in the format is the culture's date
                ' separator, so under a culture whose separator is a dot the dates are written
                ' with dots.
                con.ExecutaInsert("Update configuracio Set IniExercici='" & DsGral5.Exercicis.FindByIdExercici(ExerciciSel).DataInici.ToString("yyyy/MM/dd") & "',FiExercici='" & DsGral5.Exercicis.FindByIdExercici(ExerciciSel).DataFinal.ToString("yyyy/MM/dd") & "' Where IdEmpresa=" & GV.GVIdEmpresa)
                ' Select(...)(0) needs at least one matching row. An empty result throws, and the
                ' Catch shows the message after the configuration update has already been
                ' executed.
                con.setNomExercici(DsGral5.Exercicis.Select("IdExercici=" & ExerciciSel, "")(0)("NomExercici"))
                ' The message is shown first; the forms close only after the user dismisses it.
                Dim Resposta As Object = MsgBox("El procces ha finalitzat correctament, l'aplicació es tancarà.")
                Me.Close()
                ' Item returns Nothing when no open form is named "MenuPral". Close then throws,
                ' and the error is shown after this form has already closed.
                Application.OpenForms.Item("MenuPral").Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

    End Sub

    Private Sub BTRecuperacioHermes_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTRecuperacioHermes.EnabledChanged
        If BTRecuperacioHermes.Enabled Then
            If Not SelExercici And CBExercicis.Visible Then

            End If
        End If
    End Sub


#End Region



End Class
