Imports MySql.Data.MySqlClient

Partial Public Class ImportacioExterior
    Inherits System.Windows.Forms.Form

#Region "Pla comptable"

    ''' <summary>
    ''' Converts the value with Convert.ToString, so DBNull or Nothing become an empty string, and
    ''' escapes it with MySqlHelper for use inside a quoted SQL literal. The caller still has to add
    ''' the surrounding quotes.
    ''' </summary>
    Private Shared Function TextSql(ByVal valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

    ''' <summary>
    ''' Walks every loaded chart-of-accounts row. It rejects rows for another or unknown company,
    ''' and rejects accounts whose superior cannot be resolved. New accounts are inserted into
    ''' placompte one by one. For accounts already in DsImportPlaCompte, UPDATE statements are
    ''' accumulated in SqlPlaC. Returns False only when an INSERT throws; rejected rows do not
    ''' change the result.
    ''' </summary>
    Private Function FiltrarPlacompte() As Boolean

        Dim i As Integer = 0
        Dim OkRetorn As Boolean = True
        Dim jj As Integer = 0
        Dim trobatsuperior As Boolean = False
        Dim trobat As Boolean = False
        Dim maxlongitud As Boolean = False
        Dim longitudsup As Integer
        Dim trobatplacompte As Integer = 0
        Dim CodiSup As Decimal = 0
        Dim EliminarFila() As Boolean
        Dim ElsFilsInsertats() As Integer

        ' The rows to filter are read from ds.Tables("PlaCompte") after this call. Everything
        ' below depends on that table being filled here.
        omplirPlaCompte("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idempresa=" & GlobalVars.GV.GVIdEmpresa)
        ' SqlPlaC is reset so it holds only the UPDATE statements built during this call.
        SqlPlaC = ""
        ' Holds the index of each row that took the update path; other slots stay 0.
        ReDim ElsFilsInsertats(ds.Tables("PlaCompte").Rows.Count - 1)

        ' Missing columns are added, as string columns, so the later Item("...") reads and writes
        ' do not throw when the source lacks a field. A value that is never supplied reads as
        ' DBNull.
        With ds.Tables("PlaCompte").Columns

            If Not .Contains("CompteSuperior") Then
                .Add("CompteSuperior")
            End If

            If Not .Contains("NomExercici") Then
                .Add("NomExercici")
            End If

            If Not .Contains("Multi") Then
                .Add("Multi")
            End If

            If Not .Contains("Actiu") Then
                .Add("Actiu")
            End If

            If Not .Contains("Banc") Then
                .Add("Banc")
            End If

            If Not .Contains("CompteBanc") Then
                .Add("CompteBanc")
            End If
            If Not .Contains("Id") Then
                .Add("Id")
            End If
            If Not .Contains("Adreca") Then
                .Add("Adreca")
            End If
            If Not .Contains("Poblacio") Then
                .Add("Poblacio")
            End If
            If Not .Contains("FormaPagament") Then
                .Add("FormaPagament")
            End If
            If Not .Contains("Telefon") Then
                .Add("Telefon")
            End If
            If Not .Contains("Mobil") Then
                .Add("Mobil")
            End If
            If Not .Contains("Fax") Then
                .Add("Fax")
            End If
            If Not .Contains("Mail") Then
                .Add("Mail")
            End If
            If Not .Contains("Comentari") Then
                .Add("Comentari")
            End If
            If Not .Contains("NRT") Then
                .Add("NRT")
            End If

        End With

        Try
            ' When no exercise name is set, the global one is used. This value is written to
            ' in-memory rows and to the UPDATE WHERE clause.
            If String.IsNullOrEmpty(NomExercici) Then
                NomExercici = GlobalVars.GV.GVNomExercici
            End If
        Catch ex As Exception

        End Try

        ' ReDim with Count gives Count + 1 slots. The extra last slot is never set, so the
        ' deletion loop skips it.
        ReDim EliminarFila(ds.Tables("Placompte").Rows.Count)
        If ds.Tables("Placompte").Rows.Count > 0 Then
            LProces.Text = "Filtrant el pla comptable"
            LProces.Refresh()
        End If
        For i = 0 To ds.Tables("PlaCompte").Rows.Count - 1
            Try
                ' Once the bar reaches its Maximum, the increment throws and is ignored, so
                ' progress never stops the import.
                BEBProgres.Value += 1
            Catch ex As Exception

            End Try

            ' A row survives only if its IdEmpresa exists in DsGral.Empreses and equals the
            ' current company. Otherwise it gets incidence 1, is marked for deletion and jumps to
            ' the end of the iteration.
            If DsGral.Empreses.Select("Codi_Empresa=" & ds.Tables("PlaCompte").Rows(i).Item("IdEmpresa"), "").Length > 0 Then

                If CInt(ds.Tables("PlaCompte").Rows(i).Item("IdEmpresa")) <> GlobalVars.GV.GVIdEmpresa Then
                    incidenciaPlaCompte(ds.Tables("PlaCompte").Rows(i), 1)
                    EliminarFila(i) = True
                    GoTo GuardarDades

                End If

                ' Kept in the IdEmpresa field, which the INSERT below writes unquoted.
                IdEmpresa = ds.Tables("PlaCompte").Rows(i).Item("IdEmpresa")

            Else
                incidenciaPlaCompte(ds.Tables("PlaCompte").Rows(i), 1)
                EliminarFila(i) = True
                GoTo GuardarDades
            End If

            ' Every accepted row is forced into the current exercise, whatever the source said.
            ds.Tables("PlaCompte").Rows(i).Item("NomExercici") = GlobalVars.GV.GVNomExercici

            Try
                If ds.Tables("PlaCompte").Rows(i).Item("Designacio") IsNot DBNull.Value Then
                    ' Any text of 50 characters or more is cut to its first 49. For example, 60
                    ' characters become 49, and exactly 50 also become 49.
                    If ds.Tables("PlaCompte").Rows(i).Item("Designacio").ToString.Length >= 50 Then
                        ds.Tables("PlaCompte").Rows(i).Item("Designacio") = ds.Tables("PlaCompte").Rows(i).Item("Designacio").ToString.Substring(0, 49)
                    End If
                End If
            Catch ex As Exception
            End Try
            Try
                ' Every imported account is stored as not Multi and as "Actiu".
                ds.Tables("PlaCompte").Rows(i).Item("Multi") = 0

                ds.Tables("PlaCompte").Rows(i).Item("Actiu") = "Actiu"
            Catch ex As Exception
            End Try

            ' Rows with a null Compte take neither branch: they are not inserted, not updated and
            ' not deleted.
            If ds.Tables("PlaCompte").Rows(i).Item("Compte") IsNot DBNull.Value Then
                ' Account codes are compared with all spaces removed. No match in
                ' DsImportPlaCompte means a new account; a match means an update.
                If DsImportPlaCompte.PlaCompte.Select("Compte='" & ds.Tables("PlaCompte").Rows(i).Item("Compte").ToString.Replace(" ", "") & "'", "").Length <= 0 Then

                    Try
                        ' Searches DsImportPlaCompte for the longest proper prefix of the account
                        ' that already exists there. That prefix becomes CompteSuperior.
                        longitudsup = 0 'longitud del compte superior pq retorni la dada completa.
                        For jj = 0 To ds.Tables("PlaCompte").Rows(i).Item("Compte").ToString.Replace(" ", "").Length - 1
                            ' Prefix length 1 is checked first. If the first digit alone is not an
                            ' account, Exit For leaves jj at 0, which the check below treats as
                            ' "no superior".
                            If jj = 0 Then
                                If DsImportPlaCompte.PlaCompte.Select("Compte='" & ds.Tables("PlaCompte").Rows(i).Item("Compte").ToString.Replace(" ", "").Substring(0, jj + 1) & "'", "").Length > 0 Then
                                    longitudsup = DsImportPlaCompte.PlaCompte.Select("Compte='" & ds.Tables("PlaCompte").Rows(i).Item("Compte").ToString.Replace(" ", "").Substring(0, jj + 1) & "'", "")(0).Item("Compte").ToString.Replace(" ", "").Length
                                    trobatsuperior = True
                                Else
                                    Exit For
                                End If
                            Else
                                ' For jj at 1 and above, the prefix of length jj is checked. Each
                                ' hit overwrites longitudsup, so the longest wins. Example:
                                ' "4300001" with "4" and "430" present gives longitudsup 3.
                                If DsImportPlaCompte.PlaCompte.Select("Compte='" & ds.Tables("PlaCompte").Rows(i).Item("Compte").ToString.Replace(" ", "").Substring(0, jj) & "'", "").Length > 0 Then
                                    longitudsup = DsImportPlaCompte.PlaCompte.Select("Compte='" & ds.Tables("PlaCompte").Rows(i).Item("Compte").ToString.Replace(" ", "").Substring(0, jj) & "'", "")(0).Item("Compte").ToString.Replace(" ", "").Length
                                    trobatsuperior = True
                                End If
                            End If
                        Next
                        ' A completed loop leaves jj equal to the account length, so jj > 0 means
                        ' at least the first digit matched. An empty code never enters the loop
                        ' and also lands in the Else branch.
                        If jj > 0 Then
                            ' Continuing the example, CompteSuperior becomes "430".
                            ds.Tables("PlaCompte").Rows(i).Item("CompteSuperior") = ds.Tables("PlaCompte").Rows(i).Item("Compte").ToString.Replace(" ", "").Substring(0, longitudsup)
                            ' All accounts under the same superior must share one length. If the
                            ' first sibling found is, say, "4300001" (7 characters) and this
                            ' account is "43000012" (8), the row is rejected with incidence 2.
                            If DsImportPlaCompte.PlaCompte.Select("CompteSuperior='" & ds.Tables("PlaCompte").Rows(i).Item("CompteSuperior") & "'", "").Length > 0 Then
                                If DsImportPlaCompte.PlaCompte.Select("CompteSuperior='" & ds.Tables("PlaCompte").Rows(i).Item("CompteSuperior") & "'", "")(0).Item("Compte").ToString.Length <> ds.Tables("PlaCompte").Rows(i).Item("Compte").Replace(" ", "").ToString.Length Then
                                    If Not EliminarFila(i) Then

                                        incidenciaPlaCompte(ds.Tables("PlaCompte").Rows(i), 2)
                                        EliminarFila(i) = True
                                    End If
                                    GoTo GuardarDades
                                End If
                            Else

                            End If
                        Else
                            ' No first-digit parent exists, so the row is rejected with incidence
                            ' 2 and marked for deletion.
                            If Not EliminarFila(i) Then

                                incidenciaPlaCompte(ds.Tables("PlaCompte").Rows(i), 2)
                                EliminarFila(i) = True
                            End If
                            GoTo GuardarDades
                        End If
                        longitudsup = 0
                    Catch ex As Exception
                    End Try

                    trobat = False

                    Dim SqlInsert As String = ""
                    Dim CompteSup As String
                    Dim banc As String
                    Dim FormaPagament As String

                    Try
                        ' The new account is added to DsImportPlaCompte right away. Later rows in
                        ' this same pass can then find it as a superior or as an existing code, so
                        ' a parent is found only if it was there already or came from an earlier
                        ' row.
                        DsImportPlaCompte.PlaCompte.Rows.Add(ds.Tables("PlaCompte").Rows(i).Item("Compte"), ds.Tables("PlaCompte").Rows(i).Item("Designacio"), ds.Tables("PlaCompte").Rows(i).Item("CompteSuperior"), _
                        0, "Actiu", ds.Tables("PlaCompte").Rows(i).Item("Adreca"), ds.Tables("PlaCompte").Rows(i).Item("Poblacio"), Nothing, IdEmpresa, NomExercici).EndEdit()
                    Catch ex As Exception

                    End Try


                    'CompteSuperior=null
                    If ds.Tables("PlaCompte").Rows(i).Item("CompteSuperior") IsNot DBNull.Value Then
                        ' The superior code is converted to Decimal. Zero or DBNull becomes the
                        ' literal Null in the SQL, and any other value is written unquoted as a
                        ' number.
                        CodiSup = ds.Tables("PlaCompte").Rows(i).Item("CompteSuperior")

                    Else
                        CodiSup = 0
                    End If
                    CompteSup = ""
                    If CodiSup = 0 Then
                        CompteSup = "Null"
                    Else
                        CompteSup = CodiSup
                    End If

                    banc = ""
                    ' DBNull, an empty value or any conversion error leaves the marker "NULL". The
                    ' INSERT writes this marker unquoted as SQL NULL, and any other text quoted
                    ' and escaped.
                    Try
                        If ds.Tables("PlaCompte").Rows(i).Item("Banc") IsNot DBNull.Value Then
                            If ds.Tables("PlaCompte").Rows(i).Item("Banc") = "" Or ds.Tables("PlaCompte").Rows(i).Item("Banc") Is Nothing Then
                                banc = "NULL"

                            Else

                                banc = ds.Tables("PlaCompte").Rows(i).Item("Banc")
                            End If

                        Else
                            banc = "NULL"
                        End If

                    Catch ex As Exception
                        banc = "NULL"
                    End Try

                    ' Assigning a DBNull cell to this String throws, so missing payment forms fall
                    ' back to "20".
                    FormaPagament = "20"
                    Try
                        FormaPagament = ds.Tables("PlaCompte").Rows(i).Item("FormaPagament")
                    Catch ex As Exception
                        FormaPagament = "20"
                    End Try

                    ' Text columns go through TextSql, so DBNull is written as ''. Multi,
                    ' IdEmpresa and CompteSuperior are written unquoted, and Id is always null.
                    SqlInsert = "Insert into placompte (Compte, Designacio, CompteSuperior, Multi, Actiu, Adreca, Poblacio, Banc, IdEmpresa, CompteBanc, NomExercici, Id, FormaPagament, Telefon, Mobil, Fax, Mail, Comentari, NRT)  values('" & _
                                       TextSql(ds.Tables("PlaCompte").Rows(i).Item("Compte").ToString.Replace(" ", "")) & "','" & _
                                       TextSql(ds.Tables("PlaCompte").Rows(i).Item("Designacio")) & "'," & _
                                       CompteSup.Replace(" ", "") & "," & _
                                       ds.Tables("PlaCompte").Rows(i).Item("Multi") & ",'" & _
                                       TextSql(ds.Tables("PlaCompte").Rows(i).Item("Actiu")) & "','" & _
                                       TextSql(ds.Tables("PlaCompte").Rows(i).Item("Adreca")) & "','" & _
                                       TextSql(ds.Tables("PlaCompte").Rows(i).Item("Poblacio")) & "'," & _
                                       If(banc = "NULL", banc, "'" & TextSql(banc) & "'") & "," & _
                                       IdEmpresa & ",'" & _
                                       TextSql(ds.Tables("PlaCompte").Rows(i).Item("CompteBanc")) & "','" & _
                                       TextSql(ds.Tables("PlaCompte").Rows(i).Item("NomExercici")) & "',null,'" & _
                                       TextSql(FormaPagament) & "','" & _
                                       TextSql(ds.Tables("PlaCompte").Rows(i).Item("Telefon")) & "','" & _
                                       TextSql(ds.Tables("PlaCompte").Rows(i).Item("Mobil")) & "','" & _
                                       TextSql(ds.Tables("PlaCompte").Rows(i).Item("Fax")) & "','" & _
                                       TextSql(ds.Tables("PlaCompte").Rows(i).Item("Mail")) & "','" & _
                                       TextSql(ds.Tables("PlaCompte").Rows(i).Item("Comentari")) & "','" & _
                                       TextSql(ds.Tables("PlaCompte").Rows(i).Item("NRT")) & "')"

                    Try
                        If Not String.IsNullOrEmpty(SqlInsert) Then
                            ' Each new account is inserted immediately, one statement per row,
                            ' unlike updates, which are only collected in SqlPlaC.
                            con.ExecutaInsert(SqlInsert)
                        End If
                    Catch ex As Exception
                        ' A failed insert makes the whole function return False and logs incidence
                        ' 0 for the row.
                        OkRetorn = False
                        incidenciaPlaCompte(ds.Tables("PlaCompte").Rows(i), 0)
                        ' The in-memory copy added above is removed, so later rows neither treat
                        ' this code as existing nor use it as a superior.
                        Dim compteImportat() As DataRow = DsImportPlaCompte.PlaCompte.Select("Compte='" & ds.Tables("PlaCompte").Rows(i).Item("Compte").ToString.Replace(" ", "") & "'", "")
                        If compteImportat.Length > 0 Then compteImportat(0).Delete()
                    End Try

                    ' OkMerge is cleared whenever a row is inserted or queued for update.
                    OkMerge = False


                Else
                    Dim banc, CompteBanc As String
                    banc = ""
                    Try
                        If ds.Tables("PlaCompte").Rows(i).Item("Banc") IsNot DBNull.Value Then
                            If ds.Tables("PlaCompte").Rows(i).Item("Banc") = "" Or ds.Tables("PlaCompte").Rows(i).Item("Banc") Is Nothing Then
                                banc = "NULL"

                            Else

                                banc = ds.Tables("PlaCompte").Rows(i).Item("Banc")
                            End If

                        Else
                            banc = "NULL"
                        End If

                    Catch ex As Exception
                        banc = "NULL"
                    End Try
                    CompteBanc = ""
                    Try
                        CompteBanc = ds.Tables("PlaCompte").Rows(i).Item("CompteBanc")
                    Catch ex As Exception
                        CompteBanc = ""
                    End Try

                    ' The in-memory account is refreshed with the incoming text fields.
                    ' CompteSuperior, Multi and Actiu are left as they were.
                    With DsImportPlaCompte.PlaCompte.Select("Compte='" & ds.Tables("PlaCompte").Rows(i).Item("Compte").ToString.Replace(" ", "") & "'", "")(0)
                        .Item("Compte") = ds.Tables("PlaCompte").Rows(i).Item("Compte").ToString.Replace(" ", "")
                        .Item("Designacio") = ds.Tables("PlaCompte").Rows(i).Item("Designacio")
                        .Item("Adreca") = ds.Tables("PlaCompte").Rows(i).Item("Adreca")
                        .Item("Poblacio") = ds.Tables("PlaCompte").Rows(i).Item("Poblacio")
                        .Item("NomExercici") = NomExercici
                        .EndEdit()

                    End With

                    ' "IdEmpresa=IdEmpresa" changes nothing. It lets each optional field below be
                    ' appended with a leading comma, even when none applies.
                    SqlPlaC = SqlPlaC & vbCrLf & "Update placompte set IdEmpresa=IdEmpresa"

                    With ds.Tables("PlaCompte").Rows(i)
                        ' String comparison with "" is true only for non-empty text. Empty or null
                        ' fields never overwrite stored values.
                        If .Item("Designacio").ToString > "" Then
                            SqlPlaC = SqlPlaC & ", Designacio='" & TextSql(.Item("Designacio")) & "'"

                        End If
                        If .Item("Adreca").ToString > "" Then
                            SqlPlaC = SqlPlaC & ", Adreca='" & TextSql(.Item("Adreca")) & "'"
                        End If
                        If .Item("Poblacio").ToString > "" Then
                            SqlPlaC = SqlPlaC & ", Poblacio='" & TextSql(.Item("Poblacio")) & "'"
                        End If
                        If CompteBanc > "" Then
                            SqlPlaC = SqlPlaC & ", CompteBanc='" & TextSql(CompteBanc) & "'"
                        End If
                        If banc <> "NULL" Then
                            SqlPlaC = SqlPlaC & ", Banc='" & TextSql(banc) & "'"
                        End If
                        ' Unlike the text fields, the payment form is written whenever it is not
                        ' DBNull, even if it is an empty string.
                        If .Item("FormaPagament") IsNot DBNull.Value Then
                            SqlPlaC = SqlPlaC & ", FormaPagament='" & TextSql(.Item("FormaPagament")) & "'"
                        End If
                        If .Item("NRT").ToString() <> "" Then

                            SqlPlaC = SqlPlaC & ", NRT = '" & TextSql(.Item("NRT")) & "'"
                        End If

                        ' The statement is limited to the current company and exercise. It is only
                        ' appended to SqlPlaC here, not executed.
                        SqlPlaC = SqlPlaC & " Where (IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And NomExercici='" & TextSql(NomExercici) & "') And compte='" & TextSql(ds.Tables("PlaCompte").Rows(i).Item("Compte")) & "' ;"

                    End With


                    trobat = True
                    OkMerge = False
                    ' Records this row's own index in the slot for updated rows.
                    ElsFilsInsertats(i) = i
                End If
            End If

            Try
                ' When no matching in-memory account exists, for example after a failed insert,
                ' the (0) index throws and the error is ignored.
                ds.Tables("PlaCompte").Rows(i).EndEdit()

                DsImportPlaCompte.PlaCompte.Select("Compte='" & ds.Tables("PlaCompte").Rows(i).Item("Compte").ToString.Replace(" ", "") & "'", "")(0).EndEdit()

            Catch ex As Exception

            End Try
GuardarDades:
        Next

        Try
            ' Marked rows are deleted from the highest index down. Removing a row then cannot
            ' shift the indexes still to be visited.
            For i = EliminarFila.Length - 1 To 0 Step -1
                If EliminarFila(i) Then
                    ds.Tables("PlaCompte").Rows(i).Delete()
                End If

            Next
        Catch ex As Exception

        End Try


        Return OkRetorn
    End Function

#End Region

End Class
