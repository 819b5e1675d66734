' Copies one company's setup from the current exercise into a new exercise. The constructor reads
' both exercises for the same company. The current exercise's rows go into DsDadesActuals as the
' source. The new exercise's rows go into DsDuplicats, whose adapters get command builders so they
' can write back. DuplicarFitxers inserts placompte rows straight into the database as batched
' multi-row INSERTs, and appends copies of Conceptes, Moneda and BalancAP9 rows to DsDuplicats
' with NomExercici rewritten. GuardarFitxersDuplicats must run afterwards to send those in-memory
' additions through the adapters, and the ok flags set by the source reads decide which of those
' tables are copied and saved.
Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports DataSetGeneral

''' <summary>
''' One instance handles one copy. The company, the exercise names and the loaded rows are fixed
''' when it is constructed.
''' </summary>
Public Class DuplicacioDades
    ''' <summary>
    ''' Target side: rows already stored under the new exercise, plus the copies added by the
    ''' Duplicar methods. Only its Conceptes, Moneda and BalancAP9 tables are written back.
    ''' </summary>
    Private DsDuplicats As New DatasetGral
    ''' <summary>
    ''' Source side: rows of the current exercise. The adapters that fill it get no command builder
    ''' and are only used with Fill.
    ''' </summary>
    Private DsDadesActuals As New DatasetGral
    Private con As ClassesBd.UtilitatsBD
    ''' <summary>
    ''' dtPlaCompte, dtConcepte and dtMoneda read the target exercise, while dtBactiuPassiu and its
    ''' 7, 8 and 9 variants read the source exercise for the balance tables.
    ''' </summary>
    Private dtPlaCompte As MySqlDataAdapter
    Private dtConcepte As MySqlDataAdapter
    Private dtMoneda As MySqlDataAdapter
    Private dtBactiuPassiu As MySqlDataAdapter
    Private dtBactiuPassiu7 As MySqlDataAdapter
    Private dtBactiuPassiu8 As MySqlDataAdapter
    Private dtBactiuPassiu9 As MySqlDataAdapter
    ''' <summary>
    ''' Each builder wraps a target adapter and derives the insert, update and delete commands from
    ''' its single-table SELECT, which is what lets the Guardar methods call Update.
    ''' </summary>
    Private CBPlaCompte As MySqlCommandBuilder
    Private CBConcepte As MySqlCommandBuilder
    Private CBMoneda As MySqlCommandBuilder
    Private CBBactiuPassiu As MySqlCommandBuilder
    Private CBBactiuPassiu7 As MySqlCommandBuilder
    Private CBBactiuPassiu8 As MySqlCommandBuilder
    Private CBBactiuPassiu9 As MySqlCommandBuilder

    Private dtPlaCompteDades As MySqlDataAdapter
    Private dtMonedaDades As MySqlDataAdapter
    Private dtConcepteDades As MySqlDataAdapter

    ''' <summary>
    ''' Target-side adapters for the balance tables; only dtBalancAP9 is used again later, for
    ''' Update.
    ''' </summary>
    Private dtBalancAP As MySqlDataAdapter
    Private dtBalancAP7 As MySqlDataAdapter
    Private dtBalancAP8 As MySqlDataAdapter
    Private dtBalancAP9 As MySqlDataAdapter
    ''' <summary>
    ''' Set in the constructor to True only when the source read added at least one row. okConcepte,
    ''' okMoneda and okBalancAP9 gate the copy and save steps.
    ''' </summary>
    Private okPlaCompte As Boolean = False
    Private okConcepte As Boolean = False
    Private okMoneda As Boolean = False
    Private okBalancAP As Boolean = False
    Private okBalancAP7 As Boolean = False
    Private okBalancAP8 As Boolean = False
    Private okBalancAP9 As Boolean = False
    ''' <summary>
    ''' New exercise name, stamped into every copied row. It stays empty when the constructor's
    ''' argument check fails.
    ''' </summary>
    Private NomExercici As String = ""
    ''' <summary>
    ''' Pending VALUES tuples for the next placompte INSERT and the row count of the current batch.
    ''' Both are fields, so their contents persist between calls.
    ''' </summary>
    Private IntStrSql As String = ""
    Private Xcont As Integer = 0
    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD,
                   ByVal NomExerciciActual As String,
                   ByVal idEmpresa As Integer,
                   ByVal NouNomExercici As String)
        con = connectar
        ' All three arguments must be present. Otherwise nothing is loaded, every ok flag stays
        ' False and the copy steps find no source rows.
        If Not String.IsNullOrEmpty(NomExerciciActual) And
           Not idEmpresa = 0 And
           Not String.IsNullOrEmpty(NouNomExercici) Then
            ' Each table is read twice with the same query: the current exercise into the source
            ' dataset, whose result sets the ok flag, and the new exercise into the target
            ' dataset, whose result is ignored. idEmpresa is concatenated as an integer, while the
            ' exercise name goes in as the @NomExercici parameter.
            okPlaCompte = omplirDsPlaCompteDades("Select * From placompte Where IdEmpresa=" & idEmpresa & " And NomExercici=@NomExercici", NomExerciciActual)
            omplirDsPlaCompte("Select * From placompte Where IdEmpresa=" & idEmpresa & " And NomExercici=@NomExercici", NouNomExercici)
            okConcepte = omplirDsConcepteDades("Select * From concepte Where IdEmpresa=" & idEmpresa & " And NomExercici=@NomExercici", NomExerciciActual)
            omplirDsConcepte("Select * From concepte Where IdEmpresa=" & idEmpresa & " And NomExercici=@NomExercici", NouNomExercici)
            okMoneda = omplirDsMonedaDades("Select * From moneda Where IdEmpresa=" & idEmpresa & " And NomExercici=@NomExercici", NomExerciciActual)
            omplirDsMoneda("Select * From moneda Where IdEmpresa=" & idEmpresa & " And NomExercici=@NomExercici", NouNomExercici)
            ' Any exception escaping a balance table load is discarded. The flag keeps its False
            ' value and the next table is still loaded.
            Try
                okBalancAP = omplirDsBalancActiuPassiu("Select * From balancactiupassiu Where IdEmpresa=" & idEmpresa & " And NomExercici=@NomExercici", NomExerciciActual)
                omplirDsBActiuPassiu("Select * From balancactiupassiu Where IdEmpresa=" & idEmpresa & " And NomExercici=@NomExercici", NouNomExercici)
            Catch ex As Exception

            End Try
            Try
                okBalancAP7 = omplirDsBalancActiuPassiu7("Select * From balancap7 Where IdEmpresa=" & idEmpresa & " And NomExercici=@NomExercici", NomExerciciActual)
                omplirDsBActiuPassiu7("Select * From balancap7 Where IdEmpresa=" & idEmpresa & " And NomExercici=@NomExercici", NouNomExercici)
            Catch ex As Exception

            End Try
            Try
                okBalancAP8 = omplirDsBalancActiuPassiu8("Select * From balancap8 Where IdEmpresa=" & idEmpresa & " And NomExercici=@NomExercici", NomExerciciActual)
                omplirDsBActiuPassiu8("Select * From balancap8 Where IdEmpresa=" & idEmpresa & " And NomExercici=@NomExercici", NouNomExercici)
            Catch ex As Exception

            End Try
            Try
                okBalancAP9 = omplirDsBalancActiuPassiu9("Select * From balancap9 Where IdEmpresa=" & idEmpresa & " And NomExercici=@NomExercici", NomExerciciActual)
                omplirDsBActiuPassiu9("Select * From balancap9 Where IdEmpresa=" & idEmpresa & " And NomExercici=@NomExercici", NouNomExercici)
            Catch ex As Exception

            End Try
            ' Assigned only after the loads, so NomExercici is non-empty only when the argument
            ' check passed.
            NomExercici = NouNomExercici
        Else
            'Error
        End If
    End Sub
    ''' <summary>
    ''' Reads target placompte rows into DsDuplicats and keeps the adapter and its builder in
    ''' fields. Returns True only when Fill added at least one row, and False on zero rows or on any
    ''' exception.
    ''' </summary>
    Private Function omplirDsPlaCompte(ByVal TXTSql As String, ByVal Exercici As String) As Boolean
        Dim proces As Boolean = False
        Try
            ' Every adapter shares con.myCon; Fill opens a closed connection itself and closes it
            ' again afterwards.
            dtPlaCompte = New MySqlDataAdapter(TXTSql, con.myCon)
            dtPlaCompte.SelectCommand.Parameters.AddWithValue("@NomExercici", Exercici)
            CBPlaCompte = New MySqlCommandBuilder(dtPlaCompte)
            If dtPlaCompte.Fill(DsDuplicats, "PlaCompte") > 0 Then
                proces = True
            Else
                proces = False
            End If
        Catch ex As Exception
            proces = False
        End Try
        Return proces
    End Function
    ''' <summary>
    ''' Same pattern as omplirDsPlaCompte, filling the DsDuplicats table named Concepte. dtConcepte
    ''' and CBConcepte set here are what GuardarConcepte later updates through.
    ''' </summary>
    Private Function omplirDsConcepte(ByVal TxtSql As String, ByVal Exercici As String) As Boolean
        Dim proces As Boolean = False
        Try
            dtConcepte = New MySqlDataAdapter(TxtSql, con.myCon)
            dtConcepte.SelectCommand.Parameters.AddWithValue("@NomExercici", Exercici)
            CBConcepte = New MySqlCommandBuilder(dtConcepte)
            If dtConcepte.Fill(DsDuplicats, "Concepte") > 0 Then
                proces = True
            Else
                proces = False
            End If
        Catch ex As Exception
            proces = False
        End Try
        Return proces
    End Function
    ''' <summary>
    ''' Same pattern; dtMoneda and CBMoneda created here are the ones GuardarMoneda relies on.
    ''' </summary>
    Private Function omplirDsMoneda(ByVal TxtSql As String, ByVal Exercici As String) As Boolean
        Dim proces As Boolean = False
        Try
            dtMoneda = New MySqlDataAdapter(TxtSql, con.myCon)
            dtMoneda.SelectCommand.Parameters.AddWithValue("@NomExercici", Exercici)
            CBMoneda = New MySqlCommandBuilder(dtMoneda)
            If dtMoneda.Fill(DsDuplicats, "Moneda") > 0 Then
                proces = True
            Else
                proces = False
            End If
        Catch ex As Exception
            proces = False
        End Try
        Return proces
    End Function
    ''' <summary>
    ''' Target reads of the balance tables follow the same pattern, but only the balancap9 adapter
    ''' is used again, by GuardarBalancAP9.
    ''' </summary>
    Private Function omplirDsBActiuPassiu(ByVal TxtSql As String, ByVal Exercici As String) As Boolean
        Dim proces As Boolean = False
        Try
            dtBalancAP = New MySqlDataAdapter(TxtSql, con.myCon)
            dtBalancAP.SelectCommand.Parameters.AddWithValue("@NomExercici", Exercici)
            CBBactiuPassiu = New MySqlCommandBuilder(dtBalancAP)
            If dtBalancAP.Fill(DsDuplicats, "balancactiupassiu") > 0 Then
                proces = True
            Else
                proces = False
            End If
        Catch ex As Exception
            proces = False
        End Try
        Return proces
    End Function
    Private Function omplirDsBActiuPassiu7(ByVal TxtSql As String, ByVal Exercici As String) As Boolean
        Dim proces As Boolean = False
        Try
            dtBalancAP7 = New MySqlDataAdapter(TxtSql, con.myCon)
            dtBalancAP7.SelectCommand.Parameters.AddWithValue("@NomExercici", Exercici)
            CBBactiuPassiu7 = New MySqlCommandBuilder(dtBalancAP7)
            If dtBalancAP7.Fill(DsDuplicats, "balancap7") > 0 Then
                proces = True
            Else
                proces = False
            End If
        Catch ex As Exception
            proces = False
        End Try
        Return proces
    End Function
    Private Function omplirDsBActiuPassiu8(ByVal TxtSql As String, ByVal Exercici As String) As Boolean
        Dim proces As Boolean = False
        Try
            dtBalancAP8 = New MySqlDataAdapter(TxtSql, con.myCon)
            dtBalancAP8.SelectCommand.Parameters.AddWithValue("@NomExercici", Exercici)
            CBBactiuPassiu8 = New MySqlCommandBuilder(dtBalancAP8)
            If dtBalancAP8.Fill(DsDuplicats, "balancap8") > 0 Then
                proces = True
            Else
                proces = False
            End If
        Catch ex As Exception
            proces = False
        End Try
        Return proces
    End Function
    ''' <summary>
    ''' dtBalancAP9 has to be assigned here before GuardarBalancAP9 can call Update on it.
    ''' </summary>
    Private Function omplirDsBActiuPassiu9(ByVal TxtSql As String, ByVal Exercici As String) As Boolean
        Dim proces As Boolean = False
        Try
            dtBalancAP9 = New MySqlDataAdapter(TxtSql, con.myCon)
            dtBalancAP9.SelectCommand.Parameters.AddWithValue("@NomExercici", Exercici)
            CBBactiuPassiu9 = New MySqlCommandBuilder(dtBalancAP9)
            If dtBalancAP9.Fill(DsDuplicats, "balancap9") > 0 Then
                proces = True
            Else
                proces = False
            End If
        Catch ex As Exception
            proces = False
        End Try
        Return proces
    End Function
    ''' <summary>
    ''' Source-side read with no command builder, because these rows are only copied and never saved
    ''' through this adapter. Returns True only if Fill added rows.
    ''' </summary>
    Private Function omplirDsPlaCompteDades(ByVal TXTSql As String, ByVal Exercici As String) As Boolean
        Dim proces As Boolean = False
        Try
            dtPlaCompteDades = New MySqlDataAdapter(TXTSql, con.myCon)
            dtPlaCompteDades.SelectCommand.Parameters.AddWithValue("@NomExercici", Exercici)
            If dtPlaCompteDades.Fill(DsDadesActuals, "PlaCompte") > 0 Then
                proces = True
            Else
                proces = False
            End If
        Catch ex As Exception
            proces = False
        End Try
        Return proces
    End Function
    ''' <summary>
    ''' Fills the source table named Conceptes. The result becomes okConcepte, which decides whether
    ''' those rows are copied and saved.
    ''' </summary>
    Private Function omplirDsConcepteDades(ByVal TXTSql As String, ByVal Exercici As String) As Boolean
        Dim proces As Boolean = False
        Try
            dtConcepteDades = New MySqlDataAdapter(TXTSql, con.myCon)
            dtConcepteDades.SelectCommand.Parameters.AddWithValue("@NomExercici", Exercici)
            If dtConcepteDades.Fill(DsDadesActuals, "Conceptes") > 0 Then
                proces = True
            Else
                proces = False
            End If
        Catch ex As Exception
            proces = False
        End Try
        Return proces
    End Function
    ''' <summary>
    ''' The result becomes okMoneda: with zero source rows or an error, Moneda is neither copied nor
    ''' saved.
    ''' </summary>
    Private Function omplirDsMonedaDades(ByVal TXTSql As String, ByVal Exercici As String) As Boolean
        Dim proces As Boolean = False
        Try
            dtMonedaDades = New MySqlDataAdapter(TXTSql, con.myCon)
            dtMonedaDades.SelectCommand.Parameters.AddWithValue("@NomExercici", Exercici)
            If dtMonedaDades.Fill(DsDadesActuals, "Moneda") > 0 Then
                proces = True
            Else
                proces = False
            End If
        Catch ex As Exception
            proces = False
        End Try
        Return proces
    End Function
    Private Function omplirDsBalancActiuPassiu(ByVal TXTSql As String, ByVal Exercici As String) As Boolean
        Dim proces As Boolean = False
        Try
            dtBactiuPassiu = New MySqlDataAdapter(TXTSql, con.myCon)
            dtBactiuPassiu.SelectCommand.Parameters.AddWithValue("@NomExercici", Exercici)
            If dtBactiuPassiu.Fill(DsDadesActuals, "balancactiupassiu") > 0 Then
                proces = True
            Else
                proces = False
            End If
        Catch ex As Exception
            proces = False
        End Try
        Return proces
    End Function
    Private Function omplirDsBalancActiuPassiu7(ByVal TXTSql As String, ByVal Exercici As String) As Boolean
        Dim proces As Boolean = False
        Try
            dtBactiuPassiu7 = New MySqlDataAdapter(TXTSql, con.myCon)
            dtBactiuPassiu7.SelectCommand.Parameters.AddWithValue("@NomExercici", Exercici)
            If dtBactiuPassiu7.Fill(DsDadesActuals, "balancap7") > 0 Then
                proces = True
            Else
                proces = False
            End If
        Catch ex As Exception
            proces = False
        End Try
        Return proces
    End Function
    Private Function omplirDsBalancActiuPassiu8(ByVal TXTSql As String, ByVal Exercici As String) As Boolean
        Dim proces As Boolean = False
        Try
            dtBactiuPassiu8 = New MySqlDataAdapter(TXTSql, con.myCon)
            dtBactiuPassiu8.SelectCommand.Parameters.AddWithValue("@NomExercici", Exercici)
            If dtBactiuPassiu8.Fill(DsDadesActuals, "balancap8") > 0 Then
                proces = True
            Else
                proces = False
            End If
        Catch ex As Exception
            proces = False
        End Try
        Return proces
    End Function
    ''' <summary>
    ''' The result becomes okBalancAP9: with zero source rows or an error, BalancAP9 is neither
    ''' copied nor saved.
    ''' </summary>
    Private Function omplirDsBalancActiuPassiu9(ByVal TXTSql As String, ByVal Exercici As String) As Boolean
        Dim proces As Boolean = False
        Try
            dtBactiuPassiu9 = New MySqlDataAdapter(TXTSql, con.myCon)
            dtBactiuPassiu9.SelectCommand.Parameters.AddWithValue("@NomExercici", Exercici)
            If dtBactiuPassiu9.Fill(DsDadesActuals, "balancap9") > 0 Then
                proces = True
            Else
                proces = False
            End If
        Catch ex As Exception
            proces = False
        End Try
        Return proces
    End Function
    ''' <summary>
    ''' Copy step only. placompte rows reach the database here, while the Conceptes, Moneda and
    ''' BalancAP9 copies stay in DsDuplicats until GuardarFitxersDuplicats runs. Boolean results are
    ''' not checked, and an exception from the BalancAP9 copy is discarded.
    ''' </summary>
    Public Sub DuplicarFitxers()
        DuplicarPlaCompteGuardar()
        DuplicarConcepte()
        DuplicarMoneda()
        Try
            DuplicarBalancAP9()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub DuplicarPlaCompteGuardar()
        Dim CampsPlaCompte As String = "(Compte, Designacio, CompteSuperior, Multi, Actiu, Adreca, Poblacio, Pais, Banc, IdEmpresa, CompteBanc, Swift, NomExercici, Id, FormaPagament, Telefon, Mobil, Fax, Mail, Comentari, NRT, NomFiscal)"
        ' Walks every loaded source row without checking okPlaCompte, so an empty table produces
        ' no INSERT at all.
        For Each FilaPla As DataRow In DsDadesActuals.PlaCompte.Rows
            If Not IntStrSql = "" Then IntStrSql = IntStrSql & ", "
            ' Builds one VALUES tuple in the column order of CampsPlaCompte. Tipus 1 values go in
            ' unquoted (numbers or Null), and Tipus 2 values go inside single quotes, with an
            ' empty string for DB nulls. NomExercici is replaced by the new name, Id is sent as
            ' null and IdEmpresa is copied raw.
            IntStrSql = IntStrSql & "(" & NullsObj(FilaPla("Compte"), 1) & ",'" & NullsObj(FilaPla("Designacio"), 2) & "'," &
                        NullsObj(FilaPla("CompteSuperior"), 1) & "," & NullsObj(FilaPla("Multi"), 1) & ",'" &
                        NullsObj(FilaPla("Actiu"), 2) & "','" & NullsObj(FilaPla("Adreca"), 2) & "','" &
                        NullsObj(FilaPla("Poblacio"), 2) & "'," & NullsObj(FilaPla("Pais"), 1) & "," &
                        NullsObj(FilaPla("Banc"), 1) & "," & FilaPla("IdEmpresa") & ",'" &
                        NullsObj(FilaPla("CompteBanc"), 2) & "','" & NullsObj(FilaPla("Swift"), 2) & "','" &
                        NullsObj(NomExercici, 2) & "'," & "null," & NullsObj(FilaPla("FormaPagament"), 1) & ",'" & NullsObj(FilaPla("Telefon"), 2) & "','" &
                        NullsObj(FilaPla("Mobil"), 2) & "','" & NullsObj(FilaPla("Fax"), 2) & "','" &
                        NullsObj(FilaPla("Mail"), 2) & "','" & NullsObj(FilaPla("Comentari"), 2) & "','" &
                        NullsObj(FilaPla("NRT"), 2) & "','" & NullsObj(FilaPla("NomFiscal"), 2) & "')"
            ' The check runs after appending and before counting, so the first INSERT carries 51
            ' rows and later ones 50. With 120 rows, Xcont reaches 50 at row 51 (flush rows 1 to
            ' 51) and again at row 101 (flush rows 52 to 101), and rows 102 to 120 go in the final
            ' insert below.
            If Xcont = 50 Then
                con.ExecutaInsert("Insert Into placompte " & CampsPlaCompte & " Values " & IntStrSql)
                IntStrSql = ""
                Xcont = 0
            End If
            Xcont = Xcont + 1
        Next
        ' Sends the last partial batch, if any rows are pending.
        If Not IntStrSql = "" Then con.ExecutaInsert("Insert Into placompte " & CampsPlaCompte & " Values " & IntStrSql)
    End Sub
    ''' <summary>
    ''' Appends a copy of every source Conceptes row to DsDuplicats.Conceptes, last row first, with
    ''' NomExercici replaced. Nothing reaches the database until GuardarConcepte runs.
    ''' </summary>
    Private Function DuplicarConcepte() As Boolean
        Dim i As Integer = 0
        DuplicarConcepte = False
        If okConcepte Then
            For i = DsDadesActuals.Conceptes.Rows.Count - 1 To 0 Step -1
                Try
                    ' Rows.Add with the ItemArray creates a new row holding the same values and
                    ' returns it, so the NomExercici assignment changes the copy, not the source
                    ' row. A failed Add, such as a constraint violation, is swallowed and that row
                    ' is skipped.
                    DsDuplicats.Conceptes.Rows.Add(DsDadesActuals.Conceptes.Rows(i).ItemArray)("NomExercici") = NomExercici
                Catch ex As Exception

                End Try
                ' Set on every iteration, so the result is True whenever the source had rows, even
                ' if some or all adds failed.
                DuplicarConcepte = True
            Next
        End If

    End Function
    ''' <summary>
    ''' Same copy scheme as DuplicarConcepte, applied to Moneda rows and gated by okMoneda.
    ''' </summary>
    Private Function DuplicarMoneda() As Boolean
        Dim i As Integer = 0
        DuplicarMoneda = False
        If okMoneda Then
            For i = DsDadesActuals.Moneda.Rows.Count - 1 To 0 Step -1
                Try
                    DsDuplicats.Moneda.Rows.Add(DsDadesActuals.Moneda.Rows(i).ItemArray)("NomExercici") = NomExercici
                Catch ex As Exception

                End Try
                DuplicarMoneda = True
            Next
        End If
    End Function

    ''' <summary>
    ''' Same copy scheme, applied to BalancAP9 rows and gated by okBalancAP9.
    ''' </summary>
    Private Function DuplicarBalancAP9() As Boolean
        Dim i As Integer = 0
        DuplicarBalancAP9 = False
        If okBalancAP9 Then
            For i = DsDadesActuals.BalancAP9.Rows.Count - 1 To 0 Step -1
                Try
                    DsDuplicats.BalancAP9.Rows.Add(DsDadesActuals.BalancAP9.Rows(i).ItemArray)("NomExercici") = NomExercici
                Catch ex As Exception

                End Try
                DuplicarBalancAP9 = True
            Next
        End If
    End Function

    ''' <summary>
    ''' Writes the in-memory copies and has to follow DuplicarFitxers. An exception from
    ''' GuardarConcepte or GuardarMoneda propagates and stops the later saves, while one from
    ''' GuardarBalancAP9 is discarded.
    ''' </summary>
    Public Sub GuardarFitxersDuplicats()
        If okConcepte Then GuardarConcepte()
        If okMoneda Then GuardarMoneda()
        Try
            If okBalancAP9 Then GuardarBalancAP9()
        Catch ex As Exception

        End Try
    End Sub
    Private Function GuardarConcepte() As Boolean
        GuardarConcepte = False
        Try
            ' HasChanges looks at the whole dataset, so Update may run while only another table
            ' has pending rows; in that case it finds nothing to send for Conceptes.
            If DsDuplicats.HasChanges Then
                ' Each Added row is sent through the INSERT command that CBConcepte generated from
                ' dtConcepte's SELECT.
                dtConcepte.Update(DsDuplicats, "Conceptes")
                ' Marks the Conceptes rows unchanged so they no longer count toward HasChanges in
                ' the saves that follow.
                DsDuplicats.Conceptes.AcceptChanges()
                GuardarConcepte = True
            Else
                GuardarConcepte = False
            End If
        Catch ex As Exception
            GuardarConcepte = False
            ' Rethrows after setting False, so the caller receives the database error.
            Throw
        End Try
    End Function
    Private Function GuardarMoneda() As Boolean
        GuardarMoneda = False
        Try
            If DsDuplicats.HasChanges Then
                dtMoneda.Update(DsDuplicats, "Moneda")
                DsDuplicats.Moneda.AcceptChanges()
                GuardarMoneda = True
            Else
                GuardarMoneda = False
            End If
        Catch ex As Exception
            GuardarMoneda = False
            Throw
        End Try
    End Function

    Private Function GuardarBalancAP9() As Boolean
        GuardarBalancAP9 = False
        Try
            If DsDuplicats.HasChanges Then
                dtBalancAP9.Update(DsDuplicats, "BalancAP9")
                DsDuplicats.BalancAP9.AcceptChanges()
                GuardarBalancAP9 = True
            Else
                GuardarBalancAP9 = False
            End If
        Catch ex As Exception
            ' Unlike the other two save methods, errors here are swallowed and the method only
            ' returns False.
            GuardarBalancAP9 = False
        End Try
    End Function

    ''' <summary>
    ''' Turns a column value into SQL literal text: Tipus 1 for unquoted values and Tipus 2 for text
    ''' the caller wraps in quotes. Any other Tipus yields an empty string.
    ''' </summary>
    Private Function NullsObj(ByVal obj As Object, ByVal Tipus As Integer) As String
        NullsObj = ""
        Try
            Select Case Tipus
                Case 1
                    If obj Is DBNull.Value Then
                        NullsObj = "Null"
                    Else
                        ' Commas become dots, so a decimal rendered with a comma separator, such
                        ' as 12,5, is written as 12.5.
                        NullsObj = obj.ToString.Replace(",", ".")
                    End If
                Case 2
                    If obj Is DBNull.Value Then
                        NullsObj = ""
                    Else
                        Try
                            ' obj is an Object, so it is converted to String for this test. A
                            ' value that cannot convert lands in the inner Catch and yields an
                            ' empty string.
                            If String.IsNullOrEmpty(obj) Then
                                NullsObj = ""
                            Else
                                ' Backslashes are doubled first so the escapes added next are not
                                ' doubled again. O'Brien becomes O\'Brien, and a double quote
                                ' becomes a space.
                                NullsObj = obj.ToString.Replace("\", "\\").Replace("'", "\'").Replace(ControlChars.Quote, " ").Replace("`", "\`").Replace("´", "\´")
                            End If
                        Catch ex As Exception
                            NullsObj = ""
                        End Try
                    End If
            End Select
        Catch ex As Exception
            ' Reached, for example, when obj is Nothing under Tipus 1, because calling ToString on
            ' Nothing throws.
            NullsObj = "Null"
        End Try
    End Function

End Class
