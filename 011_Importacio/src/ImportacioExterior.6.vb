' Prepares the imported ledger rows in ds.Tables("LlibreMajor") before they are saved. It
' renumbers operations into a consecutive sequence and checks that each operation's debits equal
' its credits. It then rewrites every row with a new Id, operation number, entry number, account
' description, state, key and currency values. Rows whose company or date fails a check are passed
' to incidenciaMajor and deleted at the end, while due-date rows in ds.Tables("Venciment") follow
' the renumbering, first directly and then through FiltrarVencimentV2. The work closes with
' CanviMultimoneda (except for Excel imports), BorrarColumnesExtres and SumaIva, in that order.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports GlobalVars.GV

Partial Public Class ImportacioExterior
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True once every step has run. If an error escapes the per-row block, the function
    ''' leaves early with the default False, so flagged rows are not deleted and the closing steps
    ''' do not run.
    ''' </summary>
    Private Function FiltrarMajor() As Boolean
        Dim Files As Integer
        Dim bIncidencia As Boolean
        Dim Esbo As Boolean
        Dim EsborranyMarcat As Boolean
        Dim OperIncident As String
        ' One flag per row of LlibreMajor. A True entry marks a row already sent to
        ' incidenciaMajor, which is deleted after the main loop and is not reported a second time.
        Dim Linies() As Boolean
        ' Offset added to the base Operacio to number each operation. It grows by one at each new
        ' operation and can be pulled back by one for an operation with a date incident.
        Dim OperacioActual As Integer
        ' Makes the base Id and Operacio be reread only once, at the first row of the main loop.
        Dim FlagMajor As Boolean
        Dim Id As Integer
        Dim NumApunt As Integer
        Dim DataOperacio As DateTime
        Dim Operacio As Integer
        ' Original operation value of the previous row, read before that row is overwritten, so
        ' that rows of one source operation share one new number.
        Dim OperacioAnterior As String
        ' Set when FiltrarVencimentV2 ran for the current row; it is the fallback for the due-date
        ' marker when the Venciment lookup fails.
        Dim TeVencimentV2 As Boolean
        Dim IgiValor As Boolean

        OperacioActual = 0
        NumApunt = 1
        Id = 0
        OperacioAnterior = ""
        Operacio = 0
        bIncidencia = False
        FlagMajor = False
        TeVencimentV2 = False
        Esbo = False
        EsborranyMarcat = False
        OperIncident = ""
        IgiValor = False

        ' Refresh repaints the label at once, because the loops below keep the UI thread busy.
        LProces.Text = "Filtrant el llibre major"
        LProces.Refresh()

        Try
            ' The exercise name falls back to the global one when empty; it is later written into
            ' every row.
            If String.IsNullOrEmpty(NomExercici) Then NomExercici = GVNomExercici
        Catch ex As Exception

        End Try

        'Busquem l'últim Id de la taula Major o DiarisEnlla, per no trencar la relació.
        'Recuperem l'últim ID, grabem a Major l'últim Id de la taula, perquè sigui coherent...
        '14/06/2017 canviat DiarisEnlla per Apunts
        Id = MaxIdTaulaMajor()
        ' When MaxIdTaulaMajor returns 0, the largest Id already in DsImportMajor.LlibreMajor is
        ' used. A failing Compute, such as a DBNull maximum on an empty table, leaves Id at 0.
        If Id = 0 Then
            Try
                Id = DsImportMajor.LlibreMajor.Compute("Max(Id)", "")
            Catch ex As Exception

            End Try

        End If

        Try
            ' Base operation number for this company; it is reread without the company filter at
            ' the first row of the main loop.
            Operacio = DsImportMajor.LlibreMajor.Compute("Max(Operacio)", "IdEmpresa=" & IdEmpresa)
        Catch ex As Exception

        End Try

        ' Adds every column the later steps write to, so assignments by name do not fail on
        ' sources that lack them. Columns added by name alone have the String type.
        Dim Columnes As DataColumnCollection = ds.Tables("LlibreMajor").Columns
        If Not Columnes.Contains("DescCompte") Then Columnes.Add("DescCompte")
        If Not Columnes.Contains("Apunt") Then Columnes.Add("Apunt")
        If Not Columnes.Contains("Debit") Then Columnes.Add("Debit")
        If Not Columnes.Contains("Credit") Then Columnes.Add("Credit")
        If Not Columnes.Contains("Id") Then Columnes.Add("Id")
        If Not Columnes.Contains("IdEmpresa") Then Columnes.Add("IdEmpresa")
        If Not Columnes.Contains("Usuari") Then Columnes.Add("Usuari")
        If Not Columnes.Contains("CentreCost") Then Columnes.Add("CentreCost")
        If Not Columnes.Contains("Clau") Then Columnes.Add("Clau")
        If Not Columnes.Contains("Venciment") Then Columnes.Add("Venciment")
        If Not Columnes.Contains("NomExercici") Then Columnes.Add("NomExercici")
        If Not Columnes.Contains("EstatOperacio") Then Columnes.Add("EstatOperacio")
        If Not Columnes.Contains("Conciliat") Then Columnes.Add("Conciliat")
        If Not Columnes.Contains("Canvi") Then Columnes.Add("Canvi")
        If Not Columnes.Contains("ContConci") Then Columnes.Add("ContConci")
        If Not Columnes.Contains("NumAmortitzacio") Then Columnes.Add("NumAmortitzacio")
        If Not Columnes.Contains("Document") Then Columnes.Add("Document")
        If Not Columnes.Contains("ImportMultiM") Then Columnes.Add("ImportMultiM")

        Columnes = Nothing

        'Renumerem les operacions
        Dim OperacioV As String = ""
        ' Sequential number given to each run of consecutive rows sharing an Operacio value. Rows
        ' A, A, B, A become 1, 1, 2, 3, because only a change from the previous row starts a new
        ' number.
        Dim OperacioNou As Integer = 0
        Dim IndexVen As Integer = 0

        Dim OperacioVenAnt As String = ""
        ' One flag per Venciment row, so a row already renumbered is never matched again. Without
        ' it, a new value such as 2 could equal a later original operation named 2 and be
        ' renumbered twice.
        Dim VenRenumerat() As Boolean = Nothing

        For Files = 0 To ds.Tables("LlibreMajor").Rows.Count - 1
            If ds.Tables("LlibreMajor").Rows(Files).Item("Operacio").ToString.TrimEnd <> OperacioV Then
                OperacioV = ds.Tables("LlibreMajor").Rows(Files).Item("Operacio").ToString.TrimEnd
                OperacioNou = OperacioNou + 1
                Try
                    'Buscarem les sèries corresponents a la nova operació
                    If VenRenumerat Is Nothing Then ReDim VenRenumerat(ds.Tables("Venciment").Rows.Count)
                    For IndexVen = 0 To ds.Tables("Venciment").Rows.Count - 1
                        OperacioVenAnt = ds.Tables("Venciment").Rows(IndexVen).Item("Operacio").ToString.TrimEnd
                        ' In the A, A, B, A example, the Venciment rows of A take 1 the first time
                        ' A's run appears and keep it.
                        If Not VenRenumerat(IndexVen) AndAlso OperacioVenAnt = OperacioV Then
                            ds.Tables("Venciment").Rows(IndexVen).Item("Operacio") = OperacioNou
                            VenRenumerat(IndexVen) = True
                        End If
                    Next
                Catch ex As Exception

                End Try

            End If
            ds.Tables("LlibreMajor").Rows(Files).Item("Operacio") = OperacioNou
        Next
        'Ens cal esborrar els moviments d'una operació, si no quadra.
        Dim cDeb As String = ""
        Dim dCred As Decimal = 0
        Dim dDeb As Decimal = 0

        ' Walks the renumbered rows in order, summing Debit and Credit per operation. When the
        ' operation changes, the rows of the finished operation become Diari if the sums match and
        ' Esborrany otherwise.
        If ds.Tables("LlibreMajor").Rows.Count > 0 Then
            cDeb = ds.Tables("LlibreMajor").Rows(0).Item("Operacio")
            For Files = 0 To ds.Tables("LlibreMajor").Rows.Count - 1
                LProces.Refresh()
                PRellotge.Refresh()
                BEstat.Refresh()
                Try
                    If cDeb = ds.Tables("LlibreMajor").Rows(Files).Item("Operacio") Then
                        If ds.Tables("LlibreMajor").Rows(Files).Item("Debit") IsNot DBNull.Value Then
                            ' Dots are turned into commas before CDec, which parses with the
                            ' current culture. The running sum is rounded to two decimals through
                            ' the N2 format after each addition.
                            dDeb += CDec(ds.Tables("LlibreMajor").Rows(Files).Item("Debit").ToString.Replace(".", ","))
                            dDeb = CDec(dDeb.ToString("N2"))
                            If ds.Tables("LlibreMajor").Rows(Files).Item("Credit") IsNot DBNull.Value Then
                                dCred += CDec(ds.Tables("LlibreMajor").Rows(Files).Item("Credit").ToString.Replace(".", ","))
                                dCred = CDec(dCred.ToString("N2"))
                            End If

                        Else

                            If ds.Tables("LlibreMajor").Rows(Files).Item("Credit") IsNot DBNull.Value Then
                                dCred += CDec(ds.Tables("LlibreMajor").Rows(Files).Item("Credit").ToString.Replace(".", ","))
                                dCred = CDec(dCred.ToString("N2"))
                            End If

                        End If



                        ' The last operation is marked here when its final row is reached.
                        If Files = ds.Tables("LlibreMajor").Rows.Count - 1 OrElse ds.Tables("LlibreMajor").Select("Operacio<>'" & cDeb & "'", "").Length <= 0 Then
                            If Files = ds.Tables("LlibreMajor").Rows.Count - 1 Then
                                Try

                                    If dDeb = dCred Then
                                        For Each fila As DataRow In ds.Tables("LlibreMajor").Select("Operacio='" & cDeb & "'", "")
                                            fila.Item("EstatOperacio") = "Diari"
                                            fila.EndEdit()
                                        Next
                                    Else
                                        ' Esbo keeps the final operation from being marked
                                        ' Esborrany more than once; it is cleared whenever a new
                                        ' operation starts.
                                        If Esbo = False Then
                                            ds.Tables("LlibreMajor").Select("Operacio='" & cDeb & "'", "")
                                            For Each fila As DataRow In ds.Tables("LlibreMajor").Select("Operacio='" & cDeb & "'", "")
                                                fila.Item("EstatOperacio") = "Esborrany"
                                                fila.EndEdit()
                                                Esbo = True
                                            Next
                                        End If
                                    End If
                                Catch ex As Exception

                                End Try

                            End If
                        End If
                    Else
                        Esbo = False


                        Try
                            ' Example: debits of 100.00 and 50.00 against one credit of 150.00
                            ' make every row of the operation Diari, while a credit of 149.99
                            ' makes them Esborrany.
                            If dDeb = dCred Then
                                For Each fila As DataRow In ds.Tables("LlibreMajor").Select("Operacio='" & cDeb & "'", "")
                                    fila.Item("EstatOperacio") = "Diari"
                                    fila.EndEdit()
                                Next
                            Else
                                For Each fila As DataRow In ds.Tables("LlibreMajor").Select("Operacio='" & cDeb & "'", "")
                                    fila.Item("EstatOperacio") = "Esborrany"
                                    fila.EndEdit()
                                Next

                            End If
                        Catch ex As Exception

                        End Try


                        ' Restarts both sums with the amounts of the first row of the new
                        ' operation.
                        cDeb = ds.Tables("LlibreMajor").Rows(Files).Item("Operacio")
                        dCred = 0
                        dDeb = 0
                        If Not ds.Tables("LlibreMajor").Rows(Files).Item("Debit") Is DBNull.Value Then
                            dDeb += CDec(ds.Tables("LlibreMajor").Rows(Files).Item("Debit").ToString.Replace(".", ","))
                            If Not ds.Tables("LlibreMajor").Rows(Files).Item("Credit") Is DBNull.Value Then
                                dCred += CDec(ds.Tables("LlibreMajor").Rows(Files).Item("Credit").ToString.Replace(".", ","))
                            End If
                        Else
                            If Not ds.Tables("LlibreMajor").Rows(Files).Item("Credit") Is DBNull.Value Then
                                dCred += CDec(ds.Tables("LlibreMajor").Rows(Files).Item("Credit").ToString.Replace(".", ","))
                            End If
                        End If
                        ' A new operation that starts on the last row is closed here only when
                        ' unbalanced. A balanced one keeps its state, which the main loop sets to
                        ' Diari when it is empty and no incident is found.
                        If Files = ds.Tables("LlibreMajor").Rows.Count - 1 AndAlso Math.Round(dDeb, 2) <> Math.Round(dCred, 2) Then
                            For Each fila As DataRow In ds.Tables("LlibreMajor").Select("Operacio='" & cDeb & "'", "")
                                fila.Item("EstatOperacio") = "Esborrany"
                                fila.EndEdit()
                            Next
                        End If
                    End If
                Catch ex As Exception

                End Try
                ds.Tables("LlibreMajor").Rows(Files).EndEdit()
            Next
        End If


        ' Sized one above the row count; the extra last entry stays False.
        ReDim Linies(ds.Tables("LlibreMajor").Rows.Count)

        If ds.Tables("LlibreMajor").Rows.Count > 0 Then
            LProces.Text = "Filtrant el llibre major"
            LProces.Refresh()
        End If

        ' Single quotes in the exercise name are doubled before building the query for the ten
        ' rows with the highest operation numbers of this exercise and company.
        OmplirLlibreMajor("Select * From major Where nomexercici='" & Replace(NomExercici, "'", "''") & "' and idempresa=" & GVIdEmpresa & " order by operacio desc,apunt asc limit 10")

        For Files = 0 To ds.Tables("LlibreMajor").Rows.Count - 1
            LProces.Refresh()
            PRellotge.Refresh()
            BEstat.Refresh()
            Try
                ' Going past the bar's maximum throws, and that error is ignored so the row is
                ' still processed.
                BEBProgres.Value += 1
            Catch ex As Exception

            End Try

            Try
                ' A company code missing from Empreses, or one that differs from GVIdEmpresa,
                ' gives incident 1, and the row is flagged for deletion.
                If DsGral.Empreses.Select("Codi_Empresa=" & CInt(ds.Tables("LlibreMajor").Rows(Files).Item("IdEmpresa")), "").Length > 0 Then
                    If GVIdEmpresa <> (DsGral.Empreses.Select("Codi_Empresa=" & ds.Tables("LlibreMajor").Rows(Files).Item("IdEmpresa"), "")(0).Item("Codi_Empresa")) Then
                        incidenciaMajor(ds.Tables("LlibreMajor").Rows(Files), 1)
                        Linies(Files) = True
                        FlagInciMajorVenci = True
                    Else
                        ' The matched company code equals GVIdEmpresa here and becomes the working
                        ' IdEmpresa.
                        IdEmpresa = CInt(DsGral.Empreses.Select("Codi_Empresa=" & CInt(ds.Tables("LlibreMajor").Rows(Files).Item("IdEmpresa")), "")(0).Item("Codi_Empresa"))
                        Linies(Files) = False
                        FlagInciMajorVenci = False
                    End If
                Else
                    incidenciaMajor(ds.Tables("LlibreMajor").Rows(Files), 1)
                    Linies(Files) = True
                    FlagInciMajorVenci = True
                End If
            Catch ex As Exception

            End Try

            Try
                If Not ds.Tables("LlibreMajor").Rows(Files).Item("DescCompte") Is DBNull.Value Then
                    ' Values of 50 or more characters are cut to their first 49, so a 60-character
                    ' description keeps 49.
                    If ds.Tables("LlibreMajor").Rows(Files).Item("DescCompte").ToString.Length >= 50 Then
                        ds.Tables("LlibreMajor").Rows(Files).Item("DescCompte") = ds.Tables("LlibreMajor").Rows(Files).Item("DescCompte").ToString.Substring(0, 49)
                    End If
                End If

            Catch ex As Exception

            End Try
            Try
                If Not ds.Tables("LlibreMajor").Rows(Files).Item("Concepte") Is DBNull.Value Then
                    If ds.Tables("LlibreMajor").Rows(Files).Item("Concepte").ToString.Length >= 50 Then
                        ds.Tables("LlibreMajor").Rows(Files).Item("Concepte") = ds.Tables("LlibreMajor").Rows(Files).Item("Concepte").ToString.Substring(0, 49)
                    End If
                End If
            Catch ex As Exception

            End Try

            'Recuperació del compte IGI.
            getCompteIGI(Files)

            Try
                If Not ds.Tables("LlibreMajor").Rows(Files).Item("Dates") Is DBNull.Value Then
                    If Not String.IsNullOrEmpty(ds.Tables("LlibreMajor").Rows(Files).Item("Dates").ToString) Then
                        DataOperacio = ds.Tables("LlibreMajor").Rows(Files).Item("Dates")


                        ' Exercise bounds are compared as yyyy/MM/dd strings. A date inside the
                        ' current exercise is accepted, a date inside another exercise gives
                        ' incident 3, and a date in no exercise gives incident 2.
                        If DsGral.Exercicis.Select("DataInici<='" & DataOperacio.ToString("yyyy/MM/dd") & "' And DataFinal>='" & DataOperacio.ToString("yyyy/MM/dd") & "'", "").Length > 0 Then
                            If DsGral.Exercicis.Select("NomExercici='" & GVNomExercici & "' And DataInici<='" & DataOperacio.ToString("yyyy/MM/dd") & "' And DataFinal>='" & DataOperacio.ToString("yyyy/MM/dd") & "'", "").Length > 0 Then
                                FlagInciMajorVenci = False
                            Else
                                If Linies(Files) = False Then
                                    incidenciaMajor(ds.Tables("LlibreMajor").Rows(Files), 3)

                                    ' operacioIncident holds the last operation with a date
                                    ' incident, so the offset is pulled back only once for each
                                    ' such operation.
                                    If operacioIncident <> ds.Tables("LlibreMajor").Rows(Files).Item("Operacio") Then
                                        operacioIncident = ds.Tables("LlibreMajor").Rows(Files).Item("Operacio")
                                        OperacioActual -= 1
                                    End If
                                    Linies(Files) = True
                                    FlagInciMajorVenci = True
                                End If
                            End If
                        Else
                            If Linies(Files) = False Then
                                incidenciaMajor(ds.Tables("LlibreMajor").Rows(Files), 2)
                                Linies(Files) = True
                                FlagInciMajorVenci = True
                            End If
                        End If

                    Else

                        '26/07/2012 En el cas que estigui el camp buit, posaríem el dia del moviment, al no existir.
                        ds.Tables("LlibreMajor").Rows(Files).Item("Dates") = Date.Today.ToShortDateString

                    End If
                Else

                    ' A missing date, or any error while checking it, is replaced with today's
                    ' date in short format.
                    ds.Tables("LlibreMajor").Rows(Files).Item("Dates") = Date.Today.ToShortDateString

                End If
            Catch ex As Exception

                ds.Tables("LlibreMajor").Rows(Files).Item("Dates") = Date.Today.ToShortDateString

            End Try

            ' Reads the base values once, at the first row; the base Operacio now ignores the
            ' company.
            If FlagMajor = False Then
                Id = MaxIdTaulaMajor()

                If Id = 0 Then
                    Try
                        Id = DsImportMajor.LlibreMajor.Compute("Max(Id)", "")
                    Catch ex As Exception

                    End Try
                End If

                Try
                    Operacio = DsImportMajor.LlibreMajor.Compute("Max(Operacio)", "")
                Catch ex As Exception

                End Try
                FlagMajor = True
            End If

            ' Ids continue from the largest known Id. With Id 500, rows 0, 1 and 2 get 501, 502
            ' and 503, including rows deleted later.
            ds.Tables("LlibreMajor").Rows(Files).Item("Id") = Id + Files + 1

            TeVencimentV2 = False
            Try
                ' Compares the row's original operation with the previous row's, ignoring case. A
                ' match continues the entry numbering, while a difference starts a new operation.
                If OperacioAnterior.ToLower = ds.Tables("LlibreMajor").Rows(Files).Item("Operacio").ToString.ToLower Then

                    Try
                        If ds.Tables("Venciment").Rows.Count > 0 Then
                            ' FiltrarVencimentV2 receives the original operation and the number
                            ' this operation is about to take.
                            FiltrarVencimentV2(ds.Tables("Llibremajor").Rows(Files).Item("Operacio"), Operacio + OperacioActual)
                            TeVencimentV2 = True
                        End If
                    Catch ex As Exception
                        TeVencimentV2 = False
                    End Try
                    NumApunt = NumApunt + 1

                    Try
                        ' If the target number already exists in DsImportMajor.LlibreMajor, the
                        ' offset moves up by one before the row takes it.
                        If DsImportMajor.LlibreMajor.Select("Operacio=" & Operacio + OperacioActual, "").Length > 0 Then
                            OperacioActual = OperacioActual + 1
                        End If
                    Catch ex As Exception

                    End Try

                    ds.Tables("LlibreMajor").Rows(Files).Item("Operacio") = Operacio + OperacioActual

                Else
                    ' Example: with base Operacio 120, the first operation becomes 121 with
                    ' entries 1, 2 and so on, and the next becomes 122.
                    OperacioAnterior = ds.Tables("LlibreMajor").Rows(Files).Item("Operacio")
                    OperacioActual = OperacioActual + 1
                    NumApunt = 1

                    Try
                        If ds.Tables("Venciment").Rows.Count > 0 Then
                            FiltrarVencimentV2(ds.Tables("LlibreMajor").Rows(Files).Item("Operacio"), Operacio + OperacioActual)
                            TeVencimentV2 = True
                        End If
                    Catch ex As Exception
                        TeVencimentV2 = False
                    End Try

                    ds.Tables("LlibreMajor").Rows(Files).Item("Operacio") = Operacio + OperacioActual
                    ' Incident and draft marking belong to one operation, so both reset at its
                    ' first row.
                    bIncidencia = False
                    EsborranyMarcat = False

                End If
            Catch ex As Exception

            End Try

            Try
                If Not ds.Tables("LlibreMajor").Rows(Files).Item("TipusMoneda") Is DBNull.Value Then
                    ' TipusMoneda D gives currency 1 with rate 1 on the first row, and later rows
                    ' copy CodiMoneda. Otherwise a Moneda of E becomes 1 with rate 1. The Catch
                    ' applies the E rule again, because comparing a DBNull value throws.
                    If ds.Tables("LlibreMajor").Rows(Files).Item("TipusMoneda") = "D" Then
                        If Files = 0 Then
                            ds.Tables("LlibreMajor").Rows(Files).Item("Moneda") = 1
                            ds.Tables("Llibremajor").Rows(Files).Item("Canvi") = 1
                        Else
                            ds.Tables("LlibreMajor").Rows(Files).Item("Moneda") = ds.Tables("LlibreMajor").Rows(Files).Item("CodiMoneda")
                        End If
                    ElseIf ds.Tables("LlibreMajor").Rows(Files).Item("Moneda") = "E" Then
                        ds.Tables("LlibreMajor").Rows(Files).Item("Moneda") = "1"
                        ds.Tables("Llibremajor").Rows(Files).Item("Canvi") = 1
                    End If
                Else
                    If ds.Tables("LlibreMajor").Rows(Files).Item("Moneda") = "E" Then
                        ds.Tables("LlibreMajor").Rows(Files).Item("Moneda") = "1"
                        ds.Tables("Llibremajor").Rows(Files).Item("Canvi") = 1
                    End If
                End If

            Catch ex As Exception
                If ds.Tables("LlibreMajor").Rows(Files).Item("Moneda") = "E" Then
                    ds.Tables("LlibreMajor").Rows(Files).Item("Moneda") = "1"
                    ds.Tables("Llibremajor").Rows(Files).Item("Canvi") = 1
                End If
            End Try
            'Posem per defecte canvi=1, si en els llibres majors que no tenen canvi.
            Try
                ' A row with no rate gets rate 1 when its currency is 1.
                If ds.Tables("Llibremajor").Rows(Files).Item("Canvi") Is DBNull.Value Then
                    '18/10/2011 Arreglat error, petava amb alguns canvis.
                    If ds.Tables("LLibremajor").Rows(Files).Item("Moneda") = 1 Then
                        ds.Tables("Llibremajor").Rows(Files).Item("Canvi") = 1
                    End If
                End If
            Catch ex As Exception

            End Try

            Try
                If Not ds.Tables("LlibreMajor").Rows(Files).Item("Dates") Is DBNull.Value Then
                    IgiValor = False

                    ' Dashes become slashes and only the first ten characters are kept, which
                    ' drops any time part. A shorter value throws and is left unchanged.
                    ds.Tables("LlibreMajor").Rows(Files).Item("Dates") = ds.Tables("LlibreMajor").Rows(Files).Item("Dates").ToString.Replace("-", "/").Substring(0, 10)
                End If
            Catch ex As Exception

            End Try

            Try
                If DsImportPlaCompte.PlaCompte.Rows.Count > 0 Then
                    If DsImportPlaCompte.PlaCompte.Select("Compte='" & ds.Tables("LlibreMajor").Rows(Files).Item("Compte") & "'", "").Length <= 0 Then
                        ' When the account is not in the imported plan, or the plan is empty, the
                        ' description becomes the unknown-account marker, except for the two
                        ' accounts tested here. bIncidencia, copied to the shared Esborrany field,
                        ' then makes the whole operation a draft.
                        If (ds.Tables("LlibreMajor").Rows(Files).Item("Compte") <> 99999999) And (ds.Tables("LlibreMajor").Rows(Files).Item("Compte") <> 99999998) Then ds.Tables("LlibreMajor").Rows(Files).Item("DescCompte") = ("**Compte desconegut**")
                        bIncidencia = True
                        Esborrany = bIncidencia
                    Else
                        ds.Tables("LlibreMajor").Rows(Files).Item("DescCompte") = DsImportPlaCompte.PlaCompte.Select("Compte='" & ds.Tables("LlibreMajor").Rows(Files).Item("Compte") & "'", "")(0).Item("Designacio")
                    End If
                Else
                    If (ds.Tables("LlibreMajor").Rows(Files).Item("Compte") <> 99999999) And (ds.Tables("LlibreMajor").Rows(Files).Item("Compte") <> 99999998) Then ds.Tables("LlibreMajor").Rows(Files).Item("DescCompte") = ("**Compte desconegut**")
                    bIncidencia = True
                    Esborrany = bIncidencia
                End If
            Catch ex As Exception
                ' Any lookup error counts as an unknown account. The inner Catch writes the marker
                ' even when the account comparison itself fails.
                bIncidencia = True
                Try
                    Esborrany = bIncidencia
                    If (ds.Tables("LlibreMajor").Rows(Files).Item("Compte") <> 99999999) And (ds.Tables("LlibreMajor").Rows(Files).Item("Compte") <> 99999998) Then ds.Tables("LlibreMajor").Rows(Files).Item("DescCompte") = ("**Compte desconegut**")
                Catch

                    ds.Tables("LlibreMajor").Rows(Files).Item("DescCompte") = ("**Compte desconegut**")

                End Try

            End Try

            Try
                Try

                    ' Marks the row with X when Venciment holds a row with the same renumbered
                    ' operation and the row's current Apunt. If the lookup throws, the marker
                    ' depends on FiltrarVencimentV2 having run.
                    If ds.Tables("Venciment").Select("Operacio=" & ds.Tables("LlibreMajor").Rows(Files).Item("Operacio") & " AND Apunt=" & ds.Tables("LlibreMajor").Rows(Files).Item("Apunt")).Length > 0 Then

                        ds.Tables("LlibreMajor").Rows(Files).Item("Venciment") = ("X")
                        ds.Tables("LlibreMajor").Rows(Files).EndEdit()
                    End If
                Catch
                    If TeVencimentV2 = True Then
                        ds.Tables("LlibreMajor").Rows(Files).Item("Venciment") = ("X")
                        ds.Tables("LlibreMajor").Rows(Files).EndEdit()
                    End If
                End Try

                If bIncidencia = False Then
                    Try
                        If ds.Tables("LlibreMajor").Rows(Files).Item("EstatOperacio") Is DBNull.Value Then
                            ds.Tables("LlibreMajor").Rows(Files).Item("EstatOperacio") = "Diari"

                        Else
                            ' Without an incident the row becomes Diari unless it is already
                            ' Esborrany or Tancat, in any letter case.
                            If ds.Tables("LlibreMajor").Rows(Files).Item("EstatOperacio").ToString.ToUpper <> "ESBORRANY" And ds.Tables("LlibreMajor").Rows(Files).Item("EstatOperacio").ToString.ToUpper <> "TANCAT" Then ds.Tables("LlibreMajor").Rows(Files).Item("EstatOperacio") = "Diari"
                        End If
                    Catch ex As Exception
                        ds.Tables("LlibreMajor").Rows(Files).Item("EstatOperacio") = "Diari"
                    End Try

                Else
                    Dim x1 As Integer = 0
                    Try
                        ' The first incident in an operation turns every earlier row of it into
                        ' Esborrany, once. Later rows keep bIncidencia and become Esborrany one by
                        ' one.
                        If EsborranyMarcat = False Then
                            For Each fila As DataRow In ds.Tables("LlibreMajor").Select("Operacio='" & ds.Tables("LlibreMajor").Rows(Files).Item("Operacio") & "' and (EstatOperacio<>'Esborrany')", "")
                                fila.Item("EstatOperacio") = "Esborrany"
                                EsborranyMarcat = True
                            Next
                        End If
                    Catch ex As Exception
                    End Try

                    ds.Tables("LlibreMajor").Rows(Files).Item("EstatOperacio") = "Esborrany"
                End If


                ds.Tables("LlibreMajor").Rows(Files).Item("NomExercici") = NomExercici

                '22/02/2008 Usuari=Recuperació
                ds.Tables("LlibreMajor").Rows(Files).Item("Usuari") = ("Recuperació")

                Try
                    If Not ds.Tables("LlibreMajor").Rows(Files).Item("Clau") Is DBNull.Value Then
                        If String.IsNullOrEmpty(ds.Tables("LlibreMajor").Rows(Files).Item("Clau").ToString.Replace(" ", "")) Then

                            ' An empty, blank or missing key, or an error reading it, defaults to
                            ' V.
                            ds.Tables("LlibreMajor").Rows(Files).Item("Clau") = "V"

                        End If

                    Else
                        ds.Tables("LlibreMajor").Rows(Files).Item("Clau") = "V"


                    End If
                Catch ex As Exception
                    ds.Tables("LlibreMajor").Rows(Files).Item("Clau") = "V"

                End Try

                'En el cas que hi hagi alguna factura, li posem la clau de la seva interpretació.
                Try
                    ' The invoice type overrides the default key. For example, TipoFactura 2 with
                    ' an IGIValor gives I2 and without one gives 2, while any other type gives IV
                    ' or V.
                    If Not ds.Tables("LlibreMajor").Rows(Files).Item("TipoFactura") Is DBNull.Value Then

                        Select Case ds.Tables("LlibreMajor").Rows(Files).Item("TipoFactura")
                            Case 1
                                If Not ds.Tables("LlibreMajor").Rows(Files).Item("IGIValor") Is DBNull.Value Then
                                    ds.Tables("LlibreMajor").Rows(Files).Item("Clau") = "I1"
                                Else
                                    ds.Tables("LlibreMajor").Rows(Files).Item("Clau") = "1"
                                End If
                            Case 2
                                If Not ds.Tables("LlibreMajor").Rows(Files).Item("IGIValor") Is DBNull.Value Then
                                    ds.Tables("LlibreMajor").Rows(Files).Item("Clau") = "I2"
                                Else
                                    ds.Tables("LlibreMajor").Rows(Files).Item("Clau") = "2"
                                End If
                            Case Else
                                If Not ds.Tables("LlibreMajor").Rows(Files).Item("IGIValor") Is DBNull.Value Then
                                    ds.Tables("LlibreMajor").Rows(Files).Item("Clau") = "IV"
                                Else
                                    ds.Tables("LlibreMajor").Rows(Files).Item("Clau") = "V"
                                End If
                        End Select
                    End If

                Catch ex As Exception

                End Try

                ds.Tables("LlibreMajor").Rows(Files).Item("Conciliat") = Nothing

                'Inicialitzem la variable que ens controla els centres de cost buida i fora d'un error.
                Try
                    'En el cas que la columna centres de cost NO és un DBNull i és diferent de -1, vol dir que ha de tenir un valor per assignar,
                    'per tant assignem el valor a la columna edcentresocost.
                    'Les línies que tenen el 00000000=-1 en quan als centres de cost
                    'no és que sigui un valor de pes, no que estigui buida.
                    If ds.Tables("LlibreMajor").Rows(Files).Item("CentreCost") IsNot DBNull.Value And ds.Tables("LlibreMajor").Rows(Files).Item("CentreCost") <> "-1" Then



                    Else
                        ' A cost centre is kept only when present and not -1. Because And
                        ' evaluates both sides, a DBNull makes the comparison throw, and the Catch
                        ' clears the value the same way.
                        ds.Tables("LlibreMajor").Rows(Files).Item("CentreCost") = Nothing

                    End If
                Catch ex As Exception
                    ds.Tables("LlibreMajor").Rows(Files).Item("CentreCost") = Nothing
                End Try


                ' Entry number within the operation, counted from 1 at each new operation.
                ds.Tables("LlibreMajor").Rows(Files).Item("Apunt") = NumApunt

            Catch ex As Exception
                '24/05/2011 Quan rebem el missatge d'error, sortim de la rutina per no espifiar.
                Exit Function
            End Try

            ds.Tables("LlibreMajor").Rows(Files).EndEdit()
        Next Files

        Try
            ' Runs from the end, so a row that Delete removes at once does not shift rows still to
            ' be checked. The extra last flag is always False, so no index past the table is used.
            For Files = Linies.Length - 1 To 0 Step -1
                If Linies(Files) = True Then
                    ds.Tables("LlibreMajor").Rows(Files).Delete()
                End If
            Next
        Catch ex As Exception

        End Try

        ' Excel imports skip the multi-currency step.
        If isExcelImport = False Then
            Try
                CanviMultimoneda()

            Catch ex As Exception

            End Try
        End If

        'Esborrem les columnes extres de base de dades lògica. (moderació)
        Try
            ' Each closing step ignores its own errors, so a failure in one does not stop the
            ' next, and True is returned regardless.
            BorrarColumnesExtres()
        Catch ex As Exception
        End Try

        'Sumem el diari.
        Try
            SumaIva()
        Catch ex As Exception

        End Try

        Return True
    End Function


End Class
