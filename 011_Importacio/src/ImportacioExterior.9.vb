Partial Public Class ImportacioExterior
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filters the imported due-date table ds "Venciment" row by row. Rows of another company or
    ''' rows already recovered are flagged in ac. "B" payment rows are matched against due dates
    ''' already stored or earlier in the import. "V" due-date rows become value tuples through
    ''' GetValuesVenciment and are sent to the venciment table in batches of 50. A refused batch
    ''' goes to the incidents through VencimentsRefusatsAIncidencies, and every row flagged in ac is
    ''' deleted from ds at the end.
    ''' </summary>
    Private Sub FiltrarVencimentSol()
        Dim j As Integer = 0
        Dim ac() As Boolean
        Dim linia As String
        Dim i As Integer = 0
        Dim c As Integer

        linia = ""
        c = 0

        ' NumVenci takes the row count before any row of the import is deleted.
        NumVenci = ds.Tables("Venciment").Rows.Count

        'Comença a recorrer el quadern de venciments.
        Dim rowBC As DataRow
        'Agafem els nou identificadors de les operacions

        If Not ds.Tables("Venciment").Columns.Contains("Id") Then
            ' When the import has no Id column, new ids continue after the highest Id already
            ' loaded in DSImportVenciment, so with Max(Id) = 120 the first "V" row gets 121. If
            ' that table is empty, Max is DBNull and numbering starts at 0.
            If DSImportVenciment.Venciment.Compute("Max(Id)", "") IsNot DBNull.Value Then
                i = DSImportVenciment.Venciment.Compute("Max(Id)+1", "")
            End If
            ' Each missing column is added so that later reads and writes of that name on every
            ' row find a column, even when the file did not bring it; the added values start as
            ' DBNull.
            ds.Tables("Venciment").Columns.Add("id")
        End If
        If Not ds.Tables("Venciment").Columns.Contains("DescCompte") Then
            ds.Tables("Venciment").Columns.Add("DescCompte")
        End If
        If Not ds.Tables("Venciment").Columns.Contains("Apunt") Then
            ds.Tables("Venciment").Columns.Add("Apunt")
        End If
        If Not ds.Tables("Venciment").Columns.Contains("FormaPagament") Then
            ds.Tables("Venciment").Columns.Add("FormaPagament")
        End If
        If Not ds.Tables("Venciment").Columns.Contains("NumXec") Then
            ds.Tables("Venciment").Columns.Add("NumXec")
        End If
        If Not ds.Tables("Venciment").Columns.Contains("TipoRegistro") Then
            ds.Tables("Venciment").Columns.Add("TipoRegistro")
        End If
        If Not ds.Tables("Venciment").Columns.Contains("Divisa") Then
            ds.Tables("Venciment").Columns.Add("Divisa")
        End If
        If Not ds.Tables("Venciment").Columns.Contains("VRecuperat") Then
            ds.Tables("Venciment").Columns.Add("VRecuperat")
        End If

        ' ac holds one flag per row, and True means the row is deleted from ds after the loop.
        ' ReDim with the row count gives one slot more than there are rows, and that extra slot
        ' stays False.
        ReDim ac(ds.Tables("Venciment").Rows.Count)
        ' A copy of each due date written into linia, for the incidents if the insert is refused.
        Dim pendents As DataTable = ds.Tables("Venciment").Clone()
        If ds.Tables("Venciment").Rows.Count > 0 Then
            LProces.Text = "Filtrant els venciments"
            LProces.Refresh()
        End If

        ' Rows are visited by index. Refreshing the label, clock and status controls on each pass
        ' keeps the form repainting during a long import.
        For c = 0 To ds.Tables("Venciment").Rows.Count - 1
            LProces.Refresh()
            PRellotge.Refresh()
            BEstat.Refresh()
            'Only takes the new operations.

            'Hi ha vegades que les forma de pagament que arribe no siguin les definides per la CNP. I aquestes es posen com a Transferències.
            Select Case ds.Tables("Venciment").Rows(c).Item("FormaPagament").ToString
                ' Codes 10 to 13 pass unchanged; any other value, including an empty one, becomes
                ' "20".
                Case "10"
                Case "11"
                Case "12"
                Case "13"
                Case Else
                    ds.Tables("Venciment").Rows(c).Item("FormaPagament") = "20"
            End Select

            Try
                PRellotge.Refresh()
                ' A row already marked recovered (VRecuperat = 1), for example a due date matched
                ' by an earlier payment row, is flagged for deletion and skipped entirely.
                If ds.Tables("Venciment").Rows(c).Item("VRecuperat") IsNot DBNull.Value Then
                    If ds.Tables("Venciment").Rows(c).Item("VRecuperat") = 1 Then
                        Try
                            ac(c) = True
                        Catch ex1 As Exception

                        End Try
                        Continue For
                    End If
                End If
            Catch ex As Exception

            End Try

            ' Rows of a company other than GlobalVars.GV.GVIdEmpresa go to the incidents with type
            ' 1 and are flagged. A missing or non-numeric IdEmpresa also flags the row, but
            ' without an incident.
            Try
                'Carreguem les dades
                If CInt(ds.Tables("Venciment").Rows(c).Item("IdEmpresa")) <> GlobalVars.GV.GVIdEmpresa Then
                    incidenciaVenciment(ds.Tables("Venciment").Rows(c), 1)
                    ac(c) = True
                Else
                    ac(c) = False
                End If
            Catch ex As Exception
                ac(c) = True
            End Try
            Try
                ' A description of 50 characters or more is cut to its first 49, so a 60-character
                ' text keeps 49; DBNull values are left as they are.
                If ds.Tables("Venciment").Rows(c).Item("DescCompte") IsNot DBNull.Value Then
                    If ds.Tables("Venciment").Rows(c).Item("DescCompte").ToString.Length >= 50 Then
                        ds.Tables("Venciment").Rows(c).Item("DescCompte") = ds.Tables("Venciment").Rows(c).Item("DescCompte").ToString.Substring(0, 49)
                    End If
                End If
            Catch ex As Exception

            End Try
            Try
                ' Concepte gets the same 49-character cut.
                If ds.Tables("Venciment").Rows(c).Item("Concepte") IsNot DBNull.Value Then
                    If ds.Tables("Venciment").Rows(c).Item("Concepte").ToString.Length >= 50 Then
                        ds.Tables("Venciment").Rows(c).Item("Concepte") = ds.Tables("Venciment").Rows(c).Item("Concepte").ToString.Substring(0, 49)
                    End If
                End If
            Catch ex As Exception

            End Try
            ' Only "B" and "V" rows are handled here; a row with any other TipoRegistro stays in
            ' ds unless it was flagged above.
            Select Case ds.Tables("Venciment").Rows(c).Item("TipoRegistro").ToString
                Case "B"
                    ' A flagged payment row is not matched.
                    If ac(c) Then Exit Select
                    'CONSULTEM ON POSAR EL PAGAMENT.
                    'PAGAMENT, BUSQUEM EL RESTA DEL VENCIMENT. SI HI ES L'ELIMINEM DEL QUADERN DE VENCIMENT.
                    'SI NO HI ES LO POSEM UN CAMP PER PODER-HO VEURE EN LA VINCULACIÓ MANUAL.
                    Try
                        ' The payment row is marked recovered before matching starts, whatever the
                        ' outcome.
                        ds.Tables("Venciment").Rows(c)("VRecuperat") = 1
                    Catch ex1 As Exception

                    End Try
                    Try
                        'Mirem el que tenim al fitxer on el compte, data i l'import són iguals. Aquest seria el que sí esta recuperat. Vol dir que era un pagament parcial.
                        If DSImportVenciment.Venciment.Select("Compte='" & ds.Tables("Venciment").Rows(c).Item("Compte") & "' AND (Data='" & ds.Tables("Venciment").Rows(c).Item("Data") & "' and Import=" & ds.Tables("Venciment").Rows(c).Item("Import").ToString.Replace(",", ".") & ")", "").Length > 0 Then
                            For Each rowBC In DSImportVenciment.Venciment.Select("Compte='" & ds.Tables("Venciment").Rows(c).Item("Compte") & "' AND (Data='" & ds.Tables("Venciment").Rows(c).Item("Data") & "' and Import=" & ds.Tables("Venciment").Rows(c).Item("Import").ToString.Replace(",", ".") & ")", "")
                                Try
                                    ' If the delete fails, the loop moves on to the next matching
                                    ' row; Exit For stops after the first success.
                                    con.ExecutaInsert("Delete from venciment Where id=" & rowBC.Item("Id"))
                                    rowBC.Delete()
                                    Exit For
                                Catch ex As Exception

                                End Try
                            Next
                        Else
                            ' Second try, with the date written as yyyy/MM/dd. Data must convert
                            ' with CDate, otherwise the exception ends matching for this payment.
                            If DSImportVenciment.Venciment.Select("Compte='" & ds.Tables("Venciment").Rows(c).Item("Compte") & "' AND (Data='" & CDate(ds.Tables("Venciment").Rows(c).Item("Data")).ToString("yyyy/MM/dd") & "' and Import=" & ds.Tables("Venciment").Rows(c).Item("Import").ToString.Replace(",", ".") & ")", "").Length > 0 Then
                                For Each rowBC In DSImportVenciment.Venciment.Select("Compte='" & ds.Tables("Venciment").Rows(c).Item("Compte") & "' AND (Data='" & CDate(ds.Tables("Venciment").Rows(c).Item("Data")).ToString("yyyy/MM/dd") & "' and Import=" & ds.Tables("Venciment").Rows(c).Item("Import").ToString.Replace(",", ".") & ")", "")
                                    Try
                                        con.ExecutaInsert("Delete from venciment Where id=" & rowBC.Item("Id"))
                                        rowBC.Delete()
                                        Exit For
                                    Catch ex As Exception

                                    End Try
                                Next
                            Else
                                'Vol dir que el venciment es complet.
                                If ds.Tables("Venciment").Select("(Compte='" & ds.Tables("Venciment").Rows(c).Item("Compte") & "' AND Data='" & ds.Tables("Venciment").Rows(c).Item("Data") & "') and (Import='" & ds.Tables("Venciment").Rows(c).Item("Import") & "' AND TipoRegistro<>'B')", "").Length > 0 Then
                                    Try
                                        rowBC = ds.Tables("Venciment").Select("(Compte='" & ds.Tables("Venciment").Rows(c).Item("Compte") & "' AND Data='" & ds.Tables("Venciment").Rows(c).Item("Data") & "') and (Import='" & ds.Tables("Venciment").Rows(c).Item("Import") & "' AND TipoRegistro<>'B')", "")(0)
                                        Dim valuesventSinSep As String
                                        ' The matched due date may already be queued in linia for
                                        ' the next batch insert, so its tuple is taken out. The
                                        ' form with a leading comma, which every tuple after the
                                        ' first in a batch has, is tried first.
                                        valuesventSinSep = GetValuesVenciment(rowBC, True)
                                        If linia.Contains(valuesventSinSep) Then
                                            linia = linia.Replace(valuesventSinSep, " ")
                                            valuesventSinSep = ""
                                        Else
                                            ' Next comes the form without a comma, which only the
                                            ' first tuple of a batch has. Removing it leaves "
                                            ' ,(...)" in front, and TrimStart drops that space and
                                            ' comma: "(a),(b)" becomes " ,(b)" and then "(b)".
                                            valuesventSinSep = GetValuesVenciment(rowBC, False)
                                            If linia.Contains(valuesventSinSep) Then
                                                linia = linia.Replace(valuesventSinSep, " ").TrimStart(" "c, ","c)
                                                valuesventSinSep = ""
                                            Else
                                                valuesventSinSep = GetValuesVenciment(rowBC, False)
                                                If linia.Contains(valuesventSinSep) Then
                                                    linia = linia.Replace(valuesventSinSep, " ")
                                                    valuesventSinSep = ""
                                                End If
                                            End If
                                        End If
                                        Try
                                            'Aquest try el que busca ´es eliminar el SELF que és necesari perquè se seleccioni.
                                            rowBC("VRecuperat") = 1
                                            ' Flagging the matched due-date row in ac removes it
                                            ' from ds at the end, and VRecuperat = 1 makes its own
                                            ' later pass skip it.
                                            ac(ds.Tables("Venciment").Rows.IndexOf(rowBC)) = True
                                        Catch ex2 As Exception

                                        End Try
                                        ' The payment row is flagged as well, so neither row
                                        ' survives in ds.
                                        ac(c) = True
                                    Catch ex As Exception

                                    End Try
                                Else
                                    'No es troba el venciment.
                                    If ds.Tables("Venciment").Select("(Compte='" & ds.Tables("Venciment").Rows(c).Item("Compte") & "' AND Data='" & ds.Tables("Venciment").Rows(c).Item("Data") & "') and (Import='" & ds.Tables("Venciment").Rows(c).Item("Import") & "' AND TipoRegistro<>'B')", "").Length > 0 Then
                                        Try
                                            ds.Tables("Venciment").Select("(Compte='" & ds.Tables("Venciment").Rows(c).Item("Compte") & "' AND Data='" & ds.Tables("Venciment").Rows(c).Item("Data") & "') and (Import='" & ds.Tables("Venciment").Rows(c).Item("Import") & "' AND TipoRegistro<>'B')", "")(0).Delete()
                                            ds.Tables("Venciment").Rows(c).Delete()
                                        Catch ex As Exception

                                        End Try
                                    Else
                                        ' A payment with no matching due date is recorded as
                                        ' incident type 2 and flagged.
                                        incidenciaVenciment(ds.Tables("Venciment").Rows(c), 2)
                                        ac(c) = True
                                    End If
                                End If
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                Case "V"
                    'VENCIMENT
                    If Not FlagBSol Then
                        Try
                            ds.Tables("Venciment").Rows(c)("VRecuperat") = 1
                        Catch ex1 As Exception

                        End Try
                        ' The row in ds gets the next consecutive number from i, while the tuple
                        ' built for the insert sends NULL in the id position.
                        Try
                            ds.Tables("Venciment").Rows(c).Item("Operacio") = DBNull.Value
                            ds.Tables("Venciment").Rows(c).Item("Id") = i
                            i += 1
                        Catch ex As Exception

                        End Try
                        Try
                            ' A missing account description is filled from the chart-of-accounts
                            ' row with the same Compte. When no such row exists, the (0) index
                            ' fails and the description stays DBNull.
                            If ds.Tables("Venciment").Rows(c).Item("DescCompte") Is DBNull.Value Then
                                ds.Tables("Venciment").Rows(c).Item("DescCompte") = DsImportPlaCompte.PlaCompte.Select("Compte='" & ds.Tables("Venciment").Rows(c).Item("Compte") & "'", "")(0).Item("Designacio")
                            End If
                        Catch ex As Exception

                        End Try
                        ds.Tables("Venciment").Rows(c).EndEdit()
                        ' An unflagged row joins the pending batch. A copy goes to pendents so
                        ' that a refused insert can still name its rows, and the tuple is appended
                        ' to linia.
                        If Not ac(c) Then
                            j += 1
                            pendents.ImportRow(ds.Tables("Venciment").Rows(c))
                            ' linia counts as empty when it holds only spaces, which payment
                            ' matching leaves behind after removing tuples. The first tuple then
                            ' goes in without a leading comma.
                            If String.IsNullOrEmpty(linia.Replace(" ", "")) Then
                                linia = GetValuesVenciment(ds.Tables("Venciment").Rows(c), False)
                                Try
                                    If Not flagConteTipus Then
                                        ' Unless flagConteTipus is set, the row leaves ds as soon
                                        ' as its values are queued.
                                        ds.Tables("Venciment").Rows(c).Delete()
                                    End If
                                Catch ex As Exception

                                End Try
                            Else
                                linia += GetValuesVenciment(ds.Tables("Venciment").Rows(c), True)
                                Try
                                    If Not flagConteTipus Then
                                        ds.Tables("Venciment").Rows(c).Delete()
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                        ' Every 50 queued rows, the batch is sent as one multi-row insert whose
                        ' column list follows the order of GetValuesVenciment. j also counts
                        ' tuples a payment later removed from linia, so a batch may carry fewer
                        ' than 50.
                        If j = 50 Then
                            Try
                                con.ExecutaInsert("Insert into venciment (id, compte, Data, Operacio, Apunt, Concepte, Debit, Credit, Xec, Clau, DescCompte, Divisa, Import, IdEmpresa, FormaPagament, NomExercici) Values" & linia)
                            Catch ex As Exception
                                ' A failed insert refuses the whole batch, so each pending row
                                ' whose tuple is still in linia goes to the incidents.
                                VencimentsRefusatsAIncidencies(linia, pendents)
                            End Try
                            ' The batch state is reset for the next batch after success and after
                            ' failure alike.
                            pendents.Clear()
                            linia = ""
                            j = 0
                        End If
                    End If
            End Select
        Next
        ' Rows left after the last full batch are sent here, and a refused insert is handled the
        ' same way.
        If Not String.IsNullOrEmpty(linia.Replace(" ", "")) Then
            Try
                con.ExecutaInsert("Insert into venciment (id, compte, Data, Operacio, Apunt, Concepte, Debit, Credit, Xec, Clau, DescCompte, Divisa, Import, IdEmpresa, FormaPagament, NomExercici) Values" & linia)
            Catch ex As Exception
                VencimentsRefusatsAIncidencies(linia, pendents)
            End Try
        End If

        'Eliminem els bols
        Try
            ' Flagged rows are deleted from the last index down, so that a row leaving the
            ' collection cannot shift the indices of rows still to visit.
            For c = ac.Length - 1 To 0 Step -1
                If ac(c) Then
                    Try
                        ds.Tables("Venciment").Rows(c).Delete()
                    Catch ex1 As Exception

                    End Try
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Sends to the incidents the due dates of pendents whose values are still in the refused insert's
    ''' text: FiltrarVencimentV2 takes some out of it on the way.
    ''' </summary>
    Private Sub VencimentsRefusatsAIncidencies(ByVal insert As String, ByVal pendents As DataTable)
        For Each p As DataRow In pendents.Rows
            ' A refused multi-row insert does not say which tuple failed, so each pending row
            ' still present in the text is recorded as incident type 0. The form without a comma
            ' is found inside both the first tuple and the later ",(...)" ones.
            If insert.Contains(GetValuesVenciment(p, False)) Then incidenciaVenciment(p, 0)
        Next
    End Sub

    ''' <summary>
    ''' Builds one parenthesised value tuple for the venciment insert, optionally preceded by a
    ''' comma. Its 16 values follow the insert's column order, with NULL in the id position. Values
    ''' read with NullsObj mode 1 are written bare, and those read with mode 2 go inside single
    ''' quotes.
    ''' </summary>
    Private Function GetValuesVenciment(ByVal row As DataRow, ByVal AddSeparador As Boolean) As String
        Dim linia As String
        linia = ""
        If AddSeparador Then
            linia = ","
        End If
        linia += "(NULL"
        ' Spaces are removed from the account number.
        linia += "," & NullsObj(row("Compte"), 1).ToString.Replace(" ", "")
        linia += ",'" & NullsObj(row("Data"), 2) & "'"
        Dim strOperacio As String
        strOperacio = NullsObj(row.Item("Operacio"), 1)
        linia += "," & strOperacio
        Dim strApunt As String
        strApunt = NullsObj(row.Item("Apunt"), 1)
        ' When an Operacio is present but Apunt is NULL or 0, apunt 1 is written, so Operacio 15
        ' with Apunt 0 gives ",15,1".
        If UCase(strOperacio) <> "NULL" And (UCase(strApunt) = "NULL" Or UCase(strApunt) = "0") Then
            strApunt = "1"
        End If
        linia += "," & strApunt
        linia += ",'" & NullsObj(row.Item("Concepte"), 2) & "'"
        linia += "," & NullsObj(row.Item("Debit"), 1)
        ' A row without a Credit column writes null instead of failing.
        Try
            linia += "," & NullsObj(row.Item("Credit"), 1)
        Catch
            linia += ",null"
        End Try
        linia += "," & NullsObj(row.Item("Xec"), 1)
        linia += ",'" & NullsObj(row.Item("Clau"), 2) & "'"
        linia += ",'" & NullsObj(row.Item("DescCompte"), 2) & "'"
        linia += "," & NullsObj(row.Item("Divisa"), 1)
        linia += "," & NullsObj(row.Item("Import"), 1)
        linia += "," & NullsObj(row.Item("IdEmpresa"), 1)
        Dim par As String
        par = NullsObj(row.Item("FormaPagament"), 1)
        ' FormaPagament is passed through an integer, so "010" is written as 10; a value that does
        ' not convert becomes 20.
        Try
            Dim pare As Integer = Convert.ToInt32(par)
            par = pare.ToString
        Catch ex As Exception
            par = 20
        End Try
        linia += "," & par
        ' Every tuple carries the form's NomExercici, not a value from the row.
        linia += ",'" & NomExercici & "'"
        linia += ")"
        GetValuesVenciment = linia
    End Function
    ''' <summary>
    ''' For each account in DsImportPlaCompte that also appears in ds PlaCompte, CompteSuperior is
    ''' derived from the account's own prefixes. For each prefix length i from 1 up to one less than
    ''' the length, if no account has that prefix as CompteSuperior, the superior becomes the prefix
    ''' one character shorter, and the last such i wins. For 4300 with no row under 430 the result
    ''' is 43; if only the one-character prefix is missing, the result is the empty string.
    ''' </summary>
    Private Sub AltresDadesPlaCompte()
        Dim c As Integer = 0
        Dim i As Integer = 0
        Dim a As String
        a = 0
        'SUMEM UN NIVELL A CADA GRUP I TINC MIRAR SI APAREIXEN.
        For c = 0 To DsImportPlaCompte.PlaCompte.Rows.Count - 1
            a = DsImportPlaCompte.PlaCompte.Rows(c).Item("Compte").ToString
            Dim rowS As DataRow
            'Al pla compte sempre s'ha de buscar el pare, per tant un avall.
            For Each rowS In ds.Tables("PlaCompte").Rows
                If rowS("Compte") = a Then
                    For i = 0 To a.Length - 1
                        If i > 0 Then
                            ' The prefix goes into the filter unquoted, so CompteSuperior is
                            ' compared as a number.
                            If DsImportPlaCompte.PlaCompte.Select("CompteSuperior=" & a.Substring(0, i), "").Length = 0 Then
                                DsImportPlaCompte.PlaCompte.Rows(c).Item("CompteSuperior") = a.Substring(0, i - 1)
                            End If
                        End If
                    Next
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Numbers the Apunt of each due date loaded in DSImportVenciment.Venciment.
    ''' </summary>
    Private Sub AltresDadesVenciment()
        Dim c As Integer = 0
        Dim i As Integer = 0

        For c = 0 To DSImportVenciment.Venciment.Rows.Count - 1
            ' The inner loop stops at the first imported row whose Operacio equals this one. Rows
            ' with a DBNull Operacio, or whose comparison throws, are passed over.
            For i = 0 To ds.Tables("Venciment").Rows.Count - 1
                If ds.Tables("Venciment").Rows(i).Item("Operacio") IsNot DBNull.Value Then
                    Try
                        If DSImportVenciment.Venciment.Rows(c).Item("Operacio") = ds.Tables("Venciment").Rows(i).Item("Operacio") Then
                            Exit For
                        End If
                    Catch ex As Exception

                    End Try
                End If
            Next
            ' Apunt takes the row index c, so the first row gets 0 and the third gets 2.
            DSImportVenciment.Venciment.Rows(c).Item("Apunt") = c
            DSImportVenciment.Venciment.Rows(c).EndEdit()
        Next

    End Sub

End Class
