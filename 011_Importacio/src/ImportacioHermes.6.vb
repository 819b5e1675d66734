Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.IO

Partial Public Class ImportacioHermes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prepares the imported accounting tables for storage under the current company and then saves
    ''' them, one table at a time. For each table it stamps IdEmpresa on the rows, fills an empty
    ''' NomExercici, shortens long text, normalizes a few values and commits the edits, then calls
    ''' that table's guardarBd routine. The chart of accounts and the general ledger are handled
    ''' differently: their Added rows become parenthesized value tuples, sent to guardarBdPlaCompte
    ''' and GuardarBDMajor in batches of up to 50. The method shares idEmpresa, nomExercici, the
    ''' LProcesActual label and the BEBProgres bar with the rest of the form. Empty catches swallow
    ''' most errors, so a failing field or table is skipped and the method goes on to the next
    ''' section.
    ''' </summary>
    Private Function filtraDs() As Boolean

        ' cont is the row index reused by every table loop. sql holds the tuples of the current
        ' batch and contReg counts them. Both are shared by the chart-of-accounts section and the
        ' ledger section, so they must be reset between the two.
        Dim cont As Integer = 0
        Dim sql As String = ""
        Dim contReg As Integer = 0

        ' Control per quan es fa la segona o posterior importació via menú de dades externes. Llavors idEmpresa estarà amb un valor
        If idEmpresa = 9999 Then idEmpresa = GlobalVars.GV.GVIdEmpresa

        ' _____________ Filtrem al pla comptable _____________
        Try
            ' The label changes only when the table has rows. Refresh repaints it at once, because
            ' the loop that follows keeps the form busy until the section ends.
            If DsGral.PlaCompte.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula del pla comptable."
                LProcesActual.Refresh()
            End If
            For cont = 0 To DsGral.PlaCompte.Rows.Count - 1
                ' Damunt taula
                Try
                    If Not DsGral.PlaCompte.Columns.Contains("FormaPagament") Then
                        DsGral.PlaCompte.Columns.Add("FormaPagament")
                    End If
                Catch ex As Exception
                End Try
                ' IdEmpresa is later concatenated raw into the tuple without NullsObj, so it must
                ' be set here on every row before the row is serialized.
                DsGral.PlaCompte.Rows(cont)("IdEmpresa") = idEmpresa
                Try
                    ' A missing NomExercici takes the exercise name held by the form. Rows that
                    ' already have one keep it, and a table without the column is skipped by the
                    ' catch.
                    If DsGral.PlaCompte.Rows(cont)("NomExercici") Is DBNull.Value Then DsGral.PlaCompte.Rows(cont)("NomExercici") = nomExercici
                Catch ex As Exception
                End Try
                Try
                    If Not DsGral.PlaCompte.Rows(cont)("Designacio") Is DBNull.Value Then
                        ' A value of 50 or more characters keeps its first 49. For example, a
                        ' 60-character designation becomes 49 characters, while a 49-character one
                        ' stays as it is.
                        If DsGral.PlaCompte.Rows(cont)("Designacio").ToString.Length >= 50 Then
                            DsGral.PlaCompte.Rows(cont)("Designacio") = DsGral.PlaCompte.Rows(cont)("Designacio").ToString.Substring(0, 49)
                        End If
                    End If
                Catch ex As Exception
                End Try
                ' EndEdit commits the edits made above before RowState is read on the next line.
                DsGral.PlaCompte.Rows(cont).EndEdit()

                ' Only rows in the Added state are turned into tuples. Unchanged or Modified rows
                ' are still stamped with the company, but they are not written by this batch.
                If DsGral.PlaCompte.Rows(cont).RowState = DataRowState.Added Then
                    ' The first tuple of a batch has no leading comma. OrdreInsert's parameters
                    ' are cleared each time a new batch begins.
                    If sql = "" Then
                        OrdreInsert.Parameters.Clear()
                        Try
                            ' A negative payment form is made positive, so -2 becomes 2. A DBNull
                            ' value makes the comparison throw; the catch leaves it as DBNull for
                            ' NullsObj.
                            If DsGral.PlaCompte.Rows(cont)("FormaPagament") < 0 Then
                                DsGral.PlaCompte.Rows(cont)("FormaPagament") = DsGral.PlaCompte.Rows(cont)("FormaPagament") * -1
                                DsGral.PlaCompte.Rows(cont).EndEdit()
                            End If
                        Catch ex As Exception
                        End Try
                        ' This tuple holds 20 values, and their order is positional, so moving or
                        ' adding a field shifts every value after it. The twelfth value is a
                        ' literal null. Spaces are stripped from the text NullsObj returns for
                        ' Compte and CompteSuperior, so account codes carry no blanks.
                        sql = "(" & NullsObj(DsGral.PlaCompte.Rows(cont)("Compte"), 1).Replace(" ", "") & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Designacio"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("CompteSuperior"), 1).Replace(" ", "") & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Multi"), 1) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Actiu"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Adreca"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Poblacio"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Banc"), 1) & "," _
                            & DsGral.PlaCompte.Rows(cont)("IdEmpresa") & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("CompteBanc"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("NomExercici"), 2) _
                            & ",null," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("FormaPagament"), 1) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Telefon"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Mobil"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Fax"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Mail"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Comentari"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("NRT"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("NomFiscal"), 2) & ")"

                    Else
                        Try
                            If DsGral.PlaCompte.Rows(cont)("FormaPagament") < 0 Then
                                DsGral.PlaCompte.Rows(cont)("FormaPagament") = DsGral.PlaCompte.Rows(cont)("FormaPagament") * -1
                                DsGral.PlaCompte.Rows(cont).EndEdit()
                            End If
                        Catch ex As Exception
                        End Try
                        sql = sql & ", (" & NullsObj(DsGral.PlaCompte.Rows(cont)("Compte"), 1).Replace(" ", "") & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Designacio"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("CompteSuperior"), 1).Replace(" ", "") & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Multi"), 1) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Actiu"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Adreca"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Poblacio"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Banc"), 1) & "," _
                            & DsGral.PlaCompte.Rows(cont)("IdEmpresa") & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("CompteBanc"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("NomExercici"), 2) _
                            & ",null," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("FormaPagament"), 1) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Telefon"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Mobil"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Fax"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Mail"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("Comentari"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("NRT"), 2) & "," _
                            & NullsObj(DsGral.PlaCompte.Rows(cont)("NomFiscal"), 2) & ")"
                    End If
                    contReg = contReg + 1
                    If contReg = 50 Then
                        guardarBdPlaCompte(sql)
                        sql = ""
                        contReg = 0
                    End If
                End If
                Try
                    ' The bar advances once per row, Added or not. If it passes its Maximum, the
                    ' exception is swallowed and the bar simply stops moving.
                    BEBProgres.Value += 1
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try

        ' This flushes the last partial batch. Removing the spaces first means a blank string is
        ' never sent. If the outer loop aborted on an error, the tuples built so far are still
        ' saved here.
        If Not String.IsNullOrEmpty(sql.Replace(" ", "")) Then guardarBdPlaCompte(sql)
        sql = ""
        contReg = 0

        ' _____________ Filtrem al conceptes ____________
        Try
            If DsGral1.Conceptes.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula del conceptes."
                LProcesActual.Refresh()
            End If
            ' Concepts are not serialized here; the loop only stamps, defaults and shortens rows
            ' for guardarBdConceptes.
            For cont = 0 To DsGral1.Conceptes.Rows.Count - 1
                ' Damunt taula
                DsGral1.Conceptes.Rows(cont)("IdEmpresa") = idEmpresa
                Try
                    If DsGral1.Conceptes.Rows(cont)("NomExercici") Is DBNull.Value Then DsGral1.Conceptes.Rows(cont)("NomExercici") = nomExercici
                Catch ex As Exception
                End Try
                Try
                    If Not DsGral1.Conceptes.Rows(cont)("Concepte") Is DBNull.Value Then
                        ' Long concepts are cut the same way as designations: 50 or more
                        ' characters become 49.
                        If DsGral1.Conceptes.Rows(cont)("Concepte").ToString.Length >= 50 Then
                            DsGral1.Conceptes.Rows(cont)("Concepte") = DsGral1.Conceptes.Rows(cont)("Concepte").ToString.Substring(0, 49)
                        End If
                    End If
                Catch ex As Exception
                End Try
                DsGral1.Conceptes.Rows(cont).EndEdit()

                Try
                    BEBProgres.Value += 1
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
        ' guardarBdConceptes is called even when the table is empty or the loop above failed part
        ' way.
        guardarBdConceptes()

        ' ____________ Filtrem al llibre major _________
        Try
            If DsGral2.LlibreMajor.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula del llibre major."
                LProcesActual.Refresh()
            End If
            For cont = 0 To DsGral2.LlibreMajor.Rows.Count - 1
                Try
                    ' Hyphens become slashes and only the first 10 characters are kept, which
                    ' drops any time part that follows the date. A shorter value, including the
                    ' empty text of DBNull, makes Substring throw, and the catch writes the value
                    ' back unchanged.
                    DsGral2.LlibreMajor.Rows(cont)("Dates") = DsGral2.LlibreMajor.Rows(cont)("Dates").ToString.Replace("-", "/").Substring(0, 10)
                Catch ex As Exception
                    DsGral2.LlibreMajor.Rows(cont)("Dates") = DsGral2.LlibreMajor.Rows(cont)("Dates")
                End Try
                DsGral2.LlibreMajor.Rows(cont)("IdEmpresa") = idEmpresa
                If DsGral2.LlibreMajor.Rows(cont)("NomExercici") Is DBNull.Value Then
                    Try
                        DsGral2.LlibreMajor.Rows(cont)("NomExercici") = nomExercici
                    Catch ex As Exception
                    End Try
                End If
                Try
                    ' An empty or blank currency defaults to 1 before the value is serialized.
                    If DsGral2.LlibreMajor.Rows(cont)("Moneda") Is DBNull.Value Then
                        DsGral2.LlibreMajor.Rows(cont)("Moneda") = 1
                    ElseIf DsGral2.LlibreMajor.Rows(cont)("Moneda").ToString.Replace(" ", "") = "" Then
                        DsGral2.LlibreMajor.Rows(cont)("Moneda") = 1
                    End If
                Catch ex As Exception
                End Try
                Try
                    ' An empty or blank exchange rate also defaults to 1, so the ledger tuple
                    ' never carries a blank here.
                    If DsGral2.LlibreMajor.Rows(cont)("Canvi") Is DBNull.Value Then
                        DsGral2.LlibreMajor.Rows(cont)("Canvi") = 1
                    ElseIf DsGral2.LlibreMajor.Rows(cont)("Canvi").ToString.Replace(" ", "") = "" Then
                        DsGral2.LlibreMajor.Rows(cont)("Canvi") = 1
                    End If
                Catch ex As Exception
                End Try
                Try
                    ' Substring is applied without a length check. Values of 49 or more characters
                    ' keep 49, and shorter ones make Substring throw, so the catch leaves them
                    ' unchanged.
                    If Not DsGral2.LlibreMajor.Rows(cont)("Concepte") Is DBNull.Value Then DsGral2.LlibreMajor.Rows(cont)("Concepte") = DsGral2.LlibreMajor.Rows(cont)("Concepte").ToString.Substring(0, 49)
                Catch ex As Exception
                End Try
                Try
                    ' DescCompte follows the same rule: cut to 49 characters when long enough,
                    ' otherwise left as it is through the catch.
                    If Not DsGral2.LlibreMajor.Rows(cont)("DescCompte") Is DBNull.Value Then DsGral2.LlibreMajor.Rows(cont)("DescCompte") = DsGral2.LlibreMajor.Rows(cont)("DescCompte").ToString.Substring(0, 49)
                Catch ex As Exception
                End Try

                DsGral2.LlibreMajor.Rows(cont).EndEdit()

                ' As with accounts, only Added ledger rows are serialized, in batches sent to
                ' GuardarBDMajor.
                If DsGral2.LlibreMajor.Rows(cont).RowState = DataRowState.Added Then
                    If sql = "" Then
                        OrdreInsert.Parameters.Clear()
                        ' This tuple holds 25 values, and the fifteenth is a literal Null. Compte
                        ' is turned into a string before its spaces are removed, so a DBNull
                        ' account reaches NullsObj as empty text rather than DBNull. Moneda uses
                        ' mode 2 while Canvi uses mode 1.
                        sql = "(" & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Operacio"), 1) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Apunt"), 1) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Dates"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Moneda"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Canvi"), 1) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Compte").ToString.Replace(" ", ""), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Clau"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Debit"), 1) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Venciment"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("EstatOperacio"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Usuari"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Credit"), 1) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("NomExercici"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("CentreCost"), 2) & ",Null," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Concepte"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Conciliat"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("DescCompte"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Import"), 1) & "," _
                            & DsGral2.LlibreMajor.Rows(cont)("IdEmpresa") & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("ContConci"), 1) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("NumAmortitzacio"), 1) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Document"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("IGIValor"), 1) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("BaseImponible"), 1) & ")"
                    Else
                        sql = sql & ", (" & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Operacio"), 1) _
                            & "," & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Apunt"), 1) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Dates"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Moneda"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Canvi"), 1) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Compte").ToString.Replace(" ", ""), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Clau"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Debit"), 1) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Venciment"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("EstatOperacio"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Usuari"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Credit"), 1) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("NomExercici"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("CentreCost"), 2) & ",Null," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Concepte"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Conciliat"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("DescCompte"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Import"), 1) & "," _
                            & DsGral2.LlibreMajor.Rows(cont)("IdEmpresa") & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("ContConci"), 1) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("NumAmortitzacio"), 1) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("Document"), 2) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("IGIValor"), 1) & "," _
                            & NullsObj(DsGral2.LlibreMajor.Rows(cont)("BaseImponible"), 1) & ")"
                    End If
                    ' Every 50 ledger tuples are flushed, and sql and contReg are reset for the
                    ' next batch.
                    contReg = contReg + 1
                    If contReg = 50 Then
                        GuardarBDMajor(sql)
                        sql = ""
                        contReg = 0
                    End If
                End If
                Try
                    BEBProgres.Value += 1
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
        ' This flushes the remaining ledger tuples. sql is not cleared afterwards, and no later
        ' section reads it.
        If Not String.IsNullOrEmpty(sql.Replace(" ", "")) Then GuardarBDMajor(sql)
        contReg = 0

        ' ____________ Filtrem a la taula de monedes _________
        Try
            If DsGral3.Moneda.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula de les monedes."
                LProcesActual.Refresh()
            End If
            ' Currencies are only stamped and given a default exercise name; guardarBdMonedes
            ' stores them afterwards.
            For cont = 0 To DsGral3.Moneda.Rows.Count - 1
                ' Damunt taula
                DsGral3.Moneda.Rows(cont)("IdEmpresa") = idEmpresa
                Try
                    If DsGral3.Moneda.Rows(cont)("NomExercici") Is DBNull.Value Then
                        Try
                            DsGral3.Moneda.Rows(cont)("NomExercici") = nomExercici
                        Catch ex As Exception
                        End Try
                    End If
                Catch ex As Exception
                End Try
                DsGral3.Moneda.Rows(cont).EndEdit()
                Try
                    BEBProgres.Value += 1
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
        guardarBdMonedes()

        ' ____________ Filtrem a la taula dels balanços _________
        Try
            If DsGral4.BalancT.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula dels balanços."
                LProcesActual.Refresh()
            End If
            ' Balance rows only get the company id before guardarBdbalanc runs.
            For cont = 0 To DsGral4.BalancT.Rows.Count - 1
                ' Damunt taula
                DsGral4.BalancT.Rows(cont)("IdEmpresa") = idEmpresa
                DsGral4.BalancT.Rows(cont).EndEdit()
                Try
                    BEBProgres.Value += 1
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
        guardarBdbalanc()

        ' ____________ Filtrem a la taula de bancs _________
        Try
            If Dsgral6.Bancs.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula dels bancs."
                LProcesActual.Refresh()
            End If
            ' Banks follow the same pattern: stamp, commit, advance the bar, then save with
            ' guardarBdBancs.
            For cont = 0 To Dsgral6.Bancs.Rows.Count - 1
                ' Damunt taula
                Dsgral6.Bancs.Rows(cont)("IdEmpresa") = idEmpresa
                Dsgral6.Bancs.Rows(cont).EndEdit()
                Try
                    BEBProgres.Value += 1
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
        guardarBdBancs()

        ' ____________ Filtrem a la taula de centre de cost _________
        Try
            If Dsgral7.CentreCostos.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula de centre de cost."
                LProcesActual.Refresh()
            End If
            ' Cost centres are stamped and committed, then saved by guardarBdCC.
            For cont = 0 To Dsgral7.CentreCostos.Rows.Count - 1
                ' Damunt taula
                Dsgral7.CentreCostos.Rows(cont)("IdEmpresa") = idEmpresa
                Dsgral7.CentreCostos.Rows(cont).EndEdit()
                Try
                    BEBProgres.Value += 1
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
        guardarBdCC()


        ' ____________ Filtrem a la taula de OpePredefi _________
        Try
            If Dsgral8.OpePredefi.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula de operacions predefinides."
                LProcesActual.Refresh()
            End If
            ' Predefined operations only receive the company id before guardarBdOpePredefi.
            For cont = 0 To Dsgral8.OpePredefi.Rows.Count - 1
                ' Damunt taula
                Dsgral8.OpePredefi.Rows(cont)("IdEmpresa") = idEmpresa
                Dsgral8.OpePredefi.Rows(cont).EndEdit()
                Try
                    BEBProgres.Value += 1
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
        guardarBdOpePredefi()

        ' ____________ Filtrem a la taula Diari _________
        Try
            If Dsgral9.Diari.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula dels diaris."
                LProcesActual.Refresh()
            End If
            ' Journal rows are stamped and then stored by guardarBdJournal.
            For cont = 0 To Dsgral9.Diari.Rows.Count - 1
                ' Damunt taula
                Dsgral9.Diari.Rows(cont)("IdEmpresa") = idEmpresa
                Dsgral9.Diari.Rows(cont).EndEdit()
                Try
                    BEBProgres.Value += 1
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
        guardarBdJournal()

        ' ____________ Filtrem a la taula MarcaOpePredefi _________
        Try
            If Dsgral10.MarcaOpePredefi.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula de marques operacions predefinides."
                LProcesActual.Refresh()
            End If
            ' Marks of predefined operations are stamped and saved by guardarBdMarcaOpePredefi.
            For cont = 0 To Dsgral10.MarcaOpePredefi.Rows.Count - 1
                ' Damunt taula
                Dsgral10.MarcaOpePredefi.Rows(cont)("IdEmpresa") = idEmpresa
                Dsgral10.MarcaOpePredefi.Rows(cont).EndEdit()
                Try
                    BEBProgres.Value += 1
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
        guardarBdMarcaOpePredefi()

        ' ____________ Filtrem a la taula Amortitzacions _________
        Try
            If Dsgral11.Amortitzacions.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula amortitzacions."
                LProcesActual.Refresh()
            End If
            ' This loop and the following amortization-mark loop do not advance BEBProgres.
            For cont = 0 To Dsgral11.Amortitzacions.Rows.Count - 1
                ' Damunt taula
                Dsgral11.Amortitzacions.Rows(cont)("IdEmpresa") = idEmpresa
                Dsgral11.Amortitzacions.Rows(cont).EndEdit()
            Next
        Catch ex As Exception
        End Try
        guardarBdamo()

        ' ____________ Filtrem a la taula MarcaAmortitzacions _________
        Try
            If Dsgral12.MarcaAmortitzacions.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula marcaamortitzacions."
                LProcesActual.Refresh()
            End If
            For cont = 0 To Dsgral12.MarcaAmortitzacions.Rows.Count - 1
                ' Damunt taula
                Dsgral12.MarcaAmortitzacions.Rows(cont)("IdEmpresa") = idEmpresa
                Dsgral12.MarcaAmortitzacions.Rows(cont).EndEdit()
            Next
        Catch ex As Exception
        End Try
        guardarBdMarcaamo()

        ' ____________ Filtrem a la taula config _________
        Try
            If Dsgral13.Config.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula configuracio."
                LProcesActual.Refresh()
            End If
            For cont = 0 To Dsgral13.Config.Rows.Count - 1
                'Damunt taula
                Try
                    ' Id is cleared on every config row. If the column rejects nulls, the catch
                    ' keeps the old value.
                    Dsgral13.Config.Rows(cont)("Id") = DBNull.Value
                Catch ex As Exception
                End Try

                Dsgral13.Config.Rows(cont)("IdEmpresa") = idEmpresa

                Try
                    ' The code looks for a .jpg with the same path and base name as the file
                    ' chosen in ObrirFitxerDialog; for example, dades.xml leads to dades.jpg.
                    Dim MiPic As New PictureBox
                    If My.Computer.FileSystem.FileExists(IO.Path.ChangeExtension(ObrirFitxerDialog.FileName, ".jpg")) Then
                        MiPic.Image = Image.FromFile(IO.Path.ChangeExtension(ObrirFitxerDialog.FileName, ".jpg"))
                        Try
                            Dim MS As New MemoryStream
                            Dim imageBytes As Byte() = Nothing
                            ' The image is re-encoded as JPEG into memory and the stream's buffer
                            ' is stored in RutaImatge. An encoding error leaves the column as it
                            ' was.
                            MiPic.Image.Save(MS, Imaging.ImageFormat.Jpeg)
                            imageBytes = MS.GetBuffer()
                            Dsgral13.Config.Rows(cont)("RutaImatge") = imageBytes
                        Catch ex As Exception
                        End Try
                    Else
                        ' When no matching image file exists, RutaImatge is assigned Nothing
                        ' instead of image bytes.
                        Dsgral13.Config.Rows(cont)("RutaImatge") = Nothing
                    End If
                Catch ex As Exception
                End Try

                Dsgral13.Config.Rows(cont).EndEdit()
            Next
        Catch ex As Exception
        End Try

        Try
            ' The guard reads the Config table of ds, not Dsgral13. If ds has no such table, the
            ' exception is swallowed and guardarBdConfig is skipped.
            If ds.Tables("Config").Rows.Count > 0 Then guardarBdConfig()
        Catch ex As Exception
        End Try

        ' ____________ Filtrem a la taula d'exercicis ______
        Try
            If DsGral5.Exercicis.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula dels exercicis."
                LProcesActual.Refresh()
            End If
            ' Exercises are stamped and saved only after the config section, with the bar
            ' advancing per row.
            For cont = 0 To DsGral5.Exercicis.Rows.Count - 1
                DsGral5.Exercicis.Rows(cont)("IdEmpresa") = idEmpresa
                DsGral5.Exercicis.Rows(cont).EndEdit()
                Try
                    BEBProgres.Value += 1
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
        guardarBdexercici()

        ' ____________ Filtrem a la taula de venciment _________
        Try
            If Dsgral14.Venciment.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula dels venciments."
                LProcesActual.Refresh()
            End If
            ' Due-date rows get the company id, and DescCompte and Concepte are cut to 49
            ' characters once they reach 50.
            For cont = 0 To Dsgral14.Venciment.Rows.Count - 1
                Dsgral14.Venciment.Rows(cont)("IdEmpresa") = idEmpresa
                Try
                    If Not Dsgral14.Venciment.Rows(cont)("DescCompte") Is DBNull.Value Then
                        If Dsgral14.Venciment.Rows(cont)("DescCompte").ToString.Length >= 50 Then
                            Dsgral14.Venciment.Rows(cont)("DescCompte") = Dsgral14.Venciment.Rows(cont)("DescCompte").ToString.Substring(0, 49)
                        End If
                    End If
                Catch ex As Exception
                End Try
                Try
                    If Not Dsgral14.Venciment.Rows(cont)("Concepte") Is DBNull.Value Then
                        If Dsgral14.Venciment.Rows(cont)("Concepte").ToString.Length >= 50 Then
                            Dsgral14.Venciment.Rows(cont)("Concepte") = Dsgral14.Venciment.Rows(cont)("Concepte").ToString.Substring(0, 49)
                        End If
                    End If
                Catch ex As Exception
                End Try

                Dsgral14.Venciment.Rows(cont).EndEdit()
            Next
        Catch ex As Exception
        End Try
        ' guardarBdVenci runs after the trimming, so the shortened values are the ones it sees.
        guardarBdVenci()


        ' ____________ Filtrem a la taula de Pressupost _________
        Try
            If Dsgral15.Pressupost.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula de pressupost."
                LProcesActual.Refresh()
            End If
            ' Budget rows are only stamped and committed, without advancing the bar.
            For cont = 0 To Dsgral15.Pressupost.Rows.Count - 1
                Dsgral15.Pressupost.Rows(cont)("IdEmpresa") = idEmpresa
                Dsgral15.Pressupost.Rows(cont).EndEdit()
            Next
        Catch ex As Exception
        End Try
        guardarBdPressupost()

        ' ____________ Filtrem a la taula de Periodes ____________
        Try
            If DsPeriodes.Periodes.Rows.Count > 0 Then
                LProcesActual.Text = "Filtrant taula de periodes."
                LProcesActual.Refresh()
            End If
            ' Period rows are stamped the same way before guardarBdPeriodes.
            For cont = 0 To DsPeriodes.Periodes.Rows.Count - 1
                DsPeriodes.Periodes.Rows(cont)("IdEmpresa") = idEmpresa
                DsPeriodes.Periodes.Rows(cont).EndEdit()
            Next
        Catch ex As Exception
        End Try
        guardarBdPeriodes()
        ' ____________ Filtrem a les taules dels balanços oficials ____________
        For Each balanc As DsGeneral In {DsBalancAP, DsBalancAP7, DsBalancAP8, DsBalancAP9, DsBalancAP10}
            For Each taula As DataTable In balanc.Tables
                For Each fila As DataRow In taula.Rows
                    fila("IdEmpresa") = idEmpresa
                Next
            Next
        Next
        ' The five official balances are saved in the same order as the array above.
        guardarBdBanlancAP()
        guardarBdBanlancAP7()
        guardarBdBanlancAP8()
        guardarBdBanlancAP9()
        guardarBdBanlancAP10()

    End Function
End Class
