' Runs a series of consistency checks over the ledger rows in the major table for the company and
' fiscal year held in GVIdEmpresa and GVNomExercici, and shows each kind of problem in its own
' grid. When the form is shown, it first rewrites data in the database (account descriptions in
' major, and divisa in venciment), then runs the checks in a fixed order while a waiting panel
' stays visible. Most checks fill a named table of DsVerificaMajor and bind a grid to it; the
' account checks add rows straight to DGVComptes. The form also holds routines that renumber
' entries and operations, and a print button that pages each non-empty grid through imprimirGrid
' using the shared numPag_i counter.
Imports GlobalVars.GV

Public Class VerificarMajor
    ''' <summary>
    ''' Helper built on the same connection; it supplies the fiscal year start and end dates and the
    ''' routine that unmarks reconciled accounts.
    ''' </summary>
    Private Rutina As ClassesBd.RutinesUtilitaris
    Private con As ClassesBd.UtilitatsBD
    ''' <summary>
    ''' Adapter shared by every check; each check replaces it, so it only ever holds the most recent
    ''' query.
    ''' </summary>
    Private DtGral As MySql.Data.MySqlClient.MySqlDataAdapter
    ''' <summary>
    ''' Adapter and dataset for a snapshot of this year's major and venciment rows, loaded by
    ''' omplirdsMajorInicial and read by RetornarId and RetornarIdVenc to turn an operation number
    ''' into row ids.
    ''' </summary>
    Private dtMIni As MySql.Data.MySqlClient.MySqlDataAdapter
    Private dsMIni As New DSVerificarBD
    ''' <summary>
    ''' Index of the next grid row to print. Button1_Click sets it to 0 before each print job, and
    ''' imprimirGrid carries it from one page to the next.
    ''' </summary>
    Private numPag_i As Integer = 0

    ''' <summary>
    ''' The connection must be stored here, before the Shown handler runs its queries through con
    ''' and Rutina.
    ''' </summary>
    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        con = connectar
        Rutina = New ClassesBd.RutinesUtilitaris(connectar)
    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing so string concatenation still works, and otherwise
    ''' escapes quotes and special characters so the value can sit inside a single-quoted SQL
    ''' literal.
    ''' </summary>
    Private Function EscapaText(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Runs every step one after another on the UI thread. No messages are processed in between, so
    ''' the Refresh calls between steps are what repaint the wait animation.
    ''' </summary>
    Private Sub VerificarMajor_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' The animation is loaded from a Logos folder next to the executable.
        Dim url = My.Application.Info.DirectoryPath & "\Logos\" & "espera.gif"

        ' If the image is missing or unreadable, the error is ignored and the checks still run
        ' without the animation.
        Try
            ImgRellotge.Image = Image.FromFile(url)
        Catch ex As Exception

        End Try


        pWait.Visible = True
        lEspera.Visible = True
        ImgRellotge.Visible = True
        ImgRellotge.Refresh()

        ' These two steps write to the database before any check reads it, so the checks see the
        ' refreshed account descriptions.
        ActualitzaMajor()
        ImgRellotge.Refresh()

        ' This update has no company or year filter, so it sets divisa to 1 on every venciment row
        ' where it is null.
        VencimentDivNull()
        ImgRellotge.Refresh()

        ' Clears the rows left by a previous run, so the named tables that the checks fill below
        ' start empty.
        DsVerificaMajor.Clear()
        ImgRellotge.Refresh()

        ' Each check fills its own table or grid and catches its own errors, so a failing query
        ' does not stop the checks after it.
        operacionsProblemes()
        ImgRellotge.Refresh()

        operacionsMalConciliades()
        ImgRellotge.Refresh()

        VerificaComptes()
        ImgRellotge.Refresh()

        verificaIGI()
        ImgRellotge.Refresh()

        ImgRellotge.Visible = False
        pWait.Visible = False
        lEspera.Visible = False

    End Sub

    ''' <summary>
    ''' Recomputes the tax amount as baseImponible * IGIValor / 100, rounded to 2 decimals, and
    ''' lists rows of accounts starting 477 or 472 whose stored import is lower. For example, a base
    ''' of 200 with IGIValor 4.5 gives 9.00; an import of 8.50 gives Diferencia 0.50, above 0.01, so
    ''' the row is listed. An import above the computed value gives a negative Diferencia and is not
    ''' listed.
    ''' </summary>
    Private Sub verificaIGI()

        Dim Sql = "Select ROUND((baseImponible * IGIValor)/100, 2) as Total, " &
                "ROUND((baseImponible * IGIValor)/100, 2)-m.import AS Diferencia," &
                "  m.idempresa, m.NomExercici, m.import, m.operacio, m.BaseImponible, m.IGIValor, m.Concepte, m.compte " &
                "From major m where " &
                " m.compte LIKE '477%' OR m.compte LIKE '472%' " &
                "having diferencia > 0.01 and m.idempresa = " & GVIdEmpresa &
                " and m.nomexercici = '" & EscapaText(GVNomExercici) & "'"

        Try
            DtGral = ( _
                New MySql.Data.MySqlClient.MySqlDataAdapter( _
                        Sql _
                        , con.myCon))

            ' Fill returns the number of rows it added. The grid is pointed at CoherenciaIGI only
            ' when the query returned rows.
            If DtGral.Fill(DsVerificaMajor, "CoherenciaIGI") > 0 Then

                DGVCoherenciaIGI.DataMember = "CoherenciaIGI"
                DGVCoherenciaIGI.Refresh()

            Else
                'No hay problemas en la coherencia del Major
            End If

        Catch ex As Exception
            ' Any query error abandons this check silently and leaves the grid unchanged.
            Exit Sub
        End Try

        ImgRellotge.Refresh()

    End Sub

    ''' <summary>
    ''' Builds one query from two SELECTs joined by UNION and fills MajorAgrupat, which DGVisor
    ''' shows. The first part finds unbalanced operations and the second finds operations dated
    ''' outside the fiscal year. Rows in the Esborrany state are left out of both.
    ''' </summary>
    Private Sub operacionsProblemes()

        ImgRellotge.Refresh()

        ' Total is the debit sum minus the credit sum per operation, with nulls counted as 0. Any
        ' nonzero result is listed; for example, a debit of 100 against a credit of 99.99 gives
        ' 0.01. The comparison is exact, unlike the ±0.01 tolerance in OmplirDSGrup.
        Dim sql = " Select Sum(ifnull(m.debit,0))-sum(ifnull(m.credit,0)) as Total, m.operacio,m.estatoperacio,m.compte, 'Operació desquadrada' As Problema_Detectat " &
                " from major m " & _
                " Where m.idempresa = " & GVIdEmpresa & " and m.nomExercici = '" & EscapaText(GVNomExercici) & "' and m.estatoperacio <> 'Esborrany'" & _
                " group by m.operacio having(Total <> 0)"

        ' UNION needs both SELECTs to return the same columns in the same order. The literal
        ' Problema_Detectat column tells which of the two checks produced each row.
        sql = sql & " UNION"

        ' The text in dates is rebuilt as year (characters 7–10), month (4–5) and day (1–2) before
        ' the cast to DATE, so it must be stored day first in that fixed layout. With the left
        ' join, an operation whose year has no exercicis row gets null bounds; NOT BETWEEN null is
        ' not true, so that operation is not listed.
        ImgRellotge.Refresh()

        'Ara afegim les operacions fora d'exercici
        sql = sql & _
                " Select Sum(ifnull(m.debit,0))-sum(ifnull(m.credit,0)) as Total, m.operacio,m.estatoperacio,m.compte, 'Operació fora d''exercici' As Problema_Detectat " & _
                " from major m " & _
                " left join exercicis e on e.idempresa = m.idempresa and e.nomexercici = m.nomexercici " & _
                " Where m.idempresa = " & GVIdEmpresa & " " & _
                " and m.nomExercici = '" & EscapaText(GVNomExercici) & "' " & _
                " and m.estatoperacio <> 'Esborrany' " & _
                " AND CAST(CONCAT(SUBSTRING(m.dates,7,4),SUBSTRING(m.dates,4,2),SUBSTRING(m.dates,1,2)) AS DATE) NOT BETWEEN e.datainici AND e.datafinal " & _
                " group by m.operacio"

        Try
            DtGral = ( _
                New MySql.Data.MySqlClient.MySqlDataAdapter( _
                        sql _
                        , con.myCon))

            ' The combined result goes into MajorAgrupat, which DGVisor is then bound to.
            If DtGral.Fill(DsVerificaMajor, "MajorAgrupat") > 0 Then

                DGVisor.DataMember = "MajorAgrupat"
                DGVisor.Refresh()

            Else
                'No hay problemas en el Mayor
            End If

        Catch ex As Exception
            Exit Sub
        End Try

        ImgRellotge.Refresh()

    End Sub

    ''' <summary>
    ''' Looks only at Diari rows marked conciliat = 'x', groups them by account, and lists accounts
    ''' whose debit and credit totals differ. For example, reconciled debits of 500 against credits
    ''' of 450 flag the account.
    ''' </summary>
    Private Sub operacionsMalConciliades()

        Dim sql = "Select Compte, 'Compte mal conciliat, s''ha de tornar a conciliar' As Problema " & _
                "from major  " & _
                "where idempresa = " & GVIdEmpresa & " and nomexercici = '" & EscapaText(GVNomExercici) & "' " & _
                "and conciliat = 'x' and estatoperacio = 'Diari' " & _
                "group by compte " & _
                "having sum(coalesce(debit, 0)) <> sum(coalesce(credit, 0))"

        ImgRellotge.Refresh()

        Try
            DtGral = ( _
                New MySql.Data.MySqlClient.MySqlDataAdapter( _
                        sql _
                        , con.myCon))

            ' The grid is bound only when at least one account is badly reconciled.
            If DtGral.Fill(DsVerificaMajor, "ComptesMalConciliats") > 0 Then

                DGVComptesConciliats.DataMember = "ComptesMalConciliats"
                DGVComptesConciliats.Refresh()

                'Degut a que hi han comptes mal conciliats hem de demarcar tots els comptes conciliats
                If DsVerificaMajor.ComptesMalConciliats.Rows.Count > 0 Then
                    ' The unmarking is delegated to Rutina; a False result shows an error message.
                    ' Any exception anywhere in this method is swallowed.
                    If Not Rutina.desmarcaComptesMalConciliats() Then
                        MessageBox.Show("Error al demarcar els comptes mal conciliats.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If

            Else
                'No hay problemas en la conciliació
            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Waits while still pumping window messages. The seconds are put into a "d.hh:mm:ss" TimeSpan
    ''' string, and a decimal comma becomes a dot: 1.5 in a comma culture becomes "0.00:00:1.5",
    ''' which parses as 1.5 seconds. The seconds field cannot exceed 59, so nSecs must be under 60
    ''' or Parse throws.
    ''' </summary>
    Private Sub WaitSeconds(ByVal nSecs As Double)
        Dim strSecs As String

        strSecs = "0.00:00:" & nSecs.ToString().Replace(",", ".")

        Dim ts As TimeSpan = TimeSpan.Parse(strSecs)

        Dim dtWaitUntil = DateTime.Now.Add(ts)

        Dim dtNow = DateTime.Now
        ' DoEvents keeps the form repainting and responding while the loop busy-waits until the
        ' deadline.
        While dtNow < dtWaitUntil
            Application.DoEvents()
            dtNow = DateTime.Now
        End While

    End Sub

    ''' <summary>
    ''' Errors from this update are ignored so that the checks still run.
    ''' </summary>
    Private Sub VencimentDivNull()

        Try
            con.ExecutaInsert("UPDATE venciment SET divisa=1 WHERE divisa IS NULL")
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' For each distinct account in this year's major rows, reads its Designacio from placompte and
    ''' writes it into major.DescCompte. Single quotes are replaced by spaces and trailing spaces
    ''' are trimmed. An account with no plan row is skipped and its major rows stay unchanged.
    ''' </summary>
    Private Sub MajorDescCompte()
        Dim a As String = ""
        Dim dr1 As MySql.Data.MySqlClient.MySqlDataReader

        Try

            DtGral = ( _
            New MySql.Data.MySqlClient.MySqlDataAdapter( _
                    "Select * From major where idempresa=" & GVIdEmpresa & " And nomexercici='" & EscapaText(GVNomExercici) & "' Group by compte" _
                    , con.myCon))

            If DtGral.Fill(DsVerificaMajor, "MajorDescCompte") > 0 Then

                For Each dr As DataRow In DsVerificaMajor.Tables("MajorDescCompte").Rows

                    Try

                        'Cerquem la descripció del compte
                        dr1 = con.executaSelect("Select Designacio from placompte Where compte=" & dr("Compte") & " And (idempresa=" & GVIdEmpresa & " and nomexercici='" & EscapaText(GVNomExercici) & "')")

                        ' If the plan has several rows for the account, the last non-null
                        ' Designacio wins. a is not reset for each account, so a null Designacio
                        ' leaves the text of the previous account in a.
                        If dr1.HasRows Then
                            Do While dr1.Read
                                If Not dr1.IsDBNull(0) Then
                                    a = dr1.GetString(0)
                                End If
                            Loop
                        Else
                            If Not dr1 Is Nothing Then
                                dr1.Close()
                            End If
                            Continue For
                        End If

                    Catch ex As Exception
                        If Not dr1 Is Nothing Then
                            dr1.Close()
                        End If
                        Continue For
                    End Try

                    ' The reader is closed before the UPDATE is sent on the same connection; MySQL
                    ' Connector/NET allows only one open reader per connection.
                    If Not dr1 Is Nothing Then
                        dr1.Close()
                    End If

                    ' A failed update for one account is ignored and the loop moves on to the next
                    ' account.
                    Try

                        'Escribim la descripció del compte
                        con.ExecutaInsert("Update major set DescCompte='" & a.Replace("'", " ").TrimEnd(" ") & "' Where compte=" & dr("Compte") & " And nomexercici='" & EscapaText(GVNomExercici) & "' and idEmpresa=" & GVIdEmpresa)
                    Catch ex As Exception

                    End Try

                Next

            End If

        Catch ex As Exception
            If Not dr1 Is Nothing Then
                dr1.Close()
            End If
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Lists operations whose date falls outside the range returned by Rutina.GetDataInici and
    ''' getDataFinal. Both bounds are formatted as yyyyMMdd text, which MySQL compares against the
    ''' cast date. Each operation found is added to the Major table, and an empty row is added to
    ''' MajorAgrupat.
    ''' </summary>
    Private Sub VerificaOperacions()

        Dim dr As MySql.Data.MySqlClient.MySqlDataReader

        Try

            dr = con.executaSelect("SELECT DISTINCT Operacio FROM major WHERE Idempresa=" & GVIdEmpresa & " AND nomexercici='" & EscapaText(GVNomExercici) & "' and cast(concat(substring(dates,7,4),substring(dates,4,2),substring(dates,1,2)) as date) NOT BETWEEN '" & Rutina.GetDataInici.ToString("yyyyMMdd") & "' AND '" & Rutina.getDataFinal.ToString("yyyyMMdd") & "'")

            If dr.HasRows Then

                Do While dr.Read

                    If Not dr.IsDBNull(0) Then

                        'Afegim una fila al DsVerificaMajor amb l'operació que dona problemes
                        DsVerificaMajor.Major.Rows.Add(dr.GetString(0), 0, "", 1, 1, "", "", 0, "", "", "", 0, "", "", 0, "", "", "", 0, 0, "", "", "", 0, "La data de la operació està fora de les dates de l'exercici")
                        DsVerificaMajor.Tables("MajorAgrupat").Rows.Add()

                    End If

                Loop

            End If

        Catch ex As Exception
            ' Unlike the other checks, an error here is shown to the user in a message box.
            MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Clears the whole DsVerificaMajor, then fills MajorAgrupat with operations that are not in
    ''' the Esborrany state and whose debit minus credit is at least 0.01 either way. A total of
    ''' -0.005, for example, counts as balanced. Each listed row is then labelled by FilesDif0.
    ''' </summary>
    Private Sub OmplirDSGrup()

        'Omplim el DataSet del Visor
        DsVerificaMajor.Clear()

        Try

            DtGral = ( _
            New MySql.Data.MySqlClient.MySqlDataAdapter( _
                    "Select Sum(ifnull(debit,0))-sum(ifnull(credit,0)) as Total,operacio,estatoperacio,compte from major Where idempresa=" & GVIdEmpresa & " and nomexercici='" & EscapaText(GVNomExercici) & "' and estatoperacio<>'Esborrany' group  by operacio having (Total<=-0.01 OR Total>=0.01)" _
                    , con.myCon))

            If DtGral.Fill(DsVerificaMajor, "MajorAgrupat") > 0 Then
                'Hi ha operacions amb el DEURE diferent de 0.0
                'Només he de mostrar-hi les que no estiguin bé
                FilesDif0()

                DGVisor.DataMember = "MajorAgrupat"
                DGVisor.Refresh()
            Else
                'Te el deure = HAVER
            End If

        Catch ex As Exception
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Ensures MajorAgrupat has a Problema_detectat column and writes the same "not balanced" text
    ''' into every row, so the grid shows why each operation is listed.
    ''' </summary>
    Private Sub FilesDif0()
        Dim i As Integer = 0

        ' Columns.Add throws if the column already exists; that case is caught, so repeated calls
        ' reuse the existing column.
        Try
            'Afegim una nova columna al MajorAgrupat que es el que es mostra
            DsVerificaMajor.Tables("MajorAgrupat").Columns.Add("Problema_detectat")
        Catch ex As Exception
            'Ens arribara si la columna ja existia
        End Try


        For i = DsVerificaMajor.Tables("MajorAgrupat").Rows.Count - 1 To 0 Step -1
            Try
                'Escribim la operació amb un deure diferent d'HAVER
                DsVerificaMajor.Tables("MajorAgrupat").Rows(i).Item("Problema_detectat") = "Operació no quadrada"
            Catch ex As Exception

            End Try

        Next

        DGVisor.Refresh()

    End Sub

    ''' <summary>
    ''' Fills MajorAgrupat2 with one row per operation, draft rows included, ordered by date and
    ''' then by operation number. This order is the numbering order used by the renumbering
    ''' routines. Returns True only when at least one row was loaded; any error returns False.
    ''' </summary>
    Private Function OmplirDSGrup2() As Boolean

        Try
            ' Clearing is wrapped in Try so that a missing table does not stop the fill.
            DsVerificaMajor.Tables("MajorAgrupat2").Clear()
        Catch ex As Exception

        End Try

        Try


            DtGral = ( _
            New MySql.Data.MySqlClient.MySqlDataAdapter( _
                    "Select Sum(coalesce(debit,0))-sum(coalesce(credit,0)) as Total,operacio,estatoperacio,compte from major Where idempresa=" & GVIdEmpresa & " and nomexercici='" & EscapaText(GVNomExercici) & "' GROUP BY operacio ORDER BY cast(concat(substring(dates,7,4),'/',substring(dates,4,2),'/',substring(dates,1,2)) as date) ASC, operacio ASC" _
                    , con.myCon))

            If DtGral.Fill(DsVerificaMajor, "MajorAgrupat2") > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function

    Private Sub BtRenumerarApunts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtRenumerarApunts.Click

        renumApu()

    End Sub

    Public Sub renumApu()

    End Sub

    ''' <summary>
    ''' Loads the ordered operation list first, because renumerarApuntsOperacions walks
    ''' MajorAgrupat2 and does nothing if it is empty.
    ''' </summary>
    Public Sub renumApuNoPregunta()

        OmplirDSGrup2()

        renumerarApuntsOperacions()

    End Sub

    ''' <summary>
    ''' Renumbers the entries of each operation in turn, reading the operation numbers that
    ''' OmplirDSGrup2 left in MajorAgrupat2.
    ''' </summary>
    Private Sub renumerarApuntsOperacions()
        Dim i As Integer
        For i = 0 To DsVerificaMajor.Tables("MajorAgrupat2").Rows.Count - 1
            renumerarApuntsOperacio(DsVerificaMajor.Tables("MajorAgrupat2").Rows(i)("Operacio"))
        Next
    End Sub


    ''' <summary>
    ''' Loads every major row of one operation, ordered by Apunt, and closes gaps so the numbers run
    ''' from 1. Row i is changed to i+1 only when its Apunt is higher; entries 1, 3, 7 become 1, 2,
    ''' 3. A number that is equal or lower stays as it is, so duplicates such as 1, 1, 2 are left
    ''' unchanged.
    ''' </summary>
    Private Sub renumerarApuntsOperacio(ByVal Op As Integer)
        Dim i As Integer = 0

        Try
            DsVerificaMajor.Tables("MajorApunts").Clear()
        Catch ex As Exception

        End Try

        Try

            Dim MysqlAdapter As MySql.Data.MySqlClient.MySqlDataAdapter


            MysqlAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * from major Where IdEmpresa=" & GVIdEmpresa & " and nomexercici='" & EscapaText(GVNomExercici) & "' and operacio=" & Op & " order by Apunt", con.myCon)

            ' The command builder generates the UPDATE from the SELECT *, which must include the
            ' table key. OverwriteChanges matches rows by key only, so the new Apunt values
            ' overwrite the rows even if they were changed since they were read.
            Dim builder As New MySql.Data.MySqlClient.MySqlCommandBuilder(MysqlAdapter)
            builder.ConflictOption = ConflictOption.OverwriteChanges

            If MysqlAdapter.Fill(DsVerificaMajor, "MajorApunts") > 0 Then

                For i = 0 To DsVerificaMajor.Tables("MajorApunts").Rows.Count - 1

                    ImgRellotge.Refresh()

                    If i + 1 = DsVerificaMajor.Tables("MajorApunts").Rows(i)("Apunt") Then
                    Else
                        If i + 1 < DsVerificaMajor.Tables("MajorApunts").Rows(i)("Apunt") Then
                            DsVerificaMajor.Tables("MajorApunts").Rows(i)("Apunt") = i + 1
                        End If
                    End If
                    DsVerificaMajor.Tables("MajorApunts").Rows(i).EndEdit()
                Next

            End If

            ' HasChanges covers the whole dataset. AcceptChanges then marks every row as
            ' unchanged, so the next operation starts with no pending edits.
            If DsVerificaMajor.HasChanges Then
                MysqlAdapter.Update(DsVerificaMajor, "MajorApunts")
                DsVerificaMajor.AcceptChanges()
            End If

        Catch ex As Exception
            MsgBox("Error al renumerar els apunts, motiu: " & ex.Message)
        End Try

    End Sub

    Private Sub BtRenumerarOperacions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtRenumerarOperacions.Click

        RenumOpes()

    End Sub

    ''' <summary>
    ''' Renumbers operations in MajorAgrupat2 order: from 0 if the smallest existing number is 0,
    ''' otherwise from 1. Operations 5, 2, 9 ordered by date as 2, 5, 9 become 1, 2, 3. Rows are
    ''' matched by the ids saved in the dsMIni snapshot rather than by their old operation number,
    ''' so an operation renumbered earlier is not caught by a later UPDATE. This needs
    ''' omplirdsMajorInicial and OmplirDSGrup2 to have run first.
    ''' </summary>
    Private Sub RenumerarOperacions()

        Dim i As Integer
        Dim o As Object

        If DsVerificaMajor.Tables("MajorAgrupat2").Compute("Min(Operacio)", "") = 0 Then
            For i = 0 To DsVerificaMajor.Tables("MajorAgrupat2").Rows.Count - 1

                con.ExecutaInsert("Update major set Operacio=" & i & " Where (idempresa=" & GVIdEmpresa & " And nomExercici='" & EscapaText(GVNomExercici) & "') And " & RetornarId(DsVerificaMajor.Tables("MajorAgrupat2").Rows(i)("Operacio")))
                o = RetornarIdVenc(DsVerificaMajor.Tables("MajorAgrupat2").Rows(i)("Operacio"))
                ' RetornarIdVenc returns " () " when the operation has no venciment rows; that
                ' case skips the venciment update.
                If o <> " () " Then
                    con.ExecutaInsert("Update venciment set Operacio=" & i & " Where (idempresa=" & GVIdEmpresa & " And nomExercici='" & EscapaText(GVNomExercici) & "') And " & o)
                End If

            Next
        Else
            For i = 0 To DsVerificaMajor.Tables("MajorAgrupat2").Rows.Count - 1

                con.ExecutaInsert("Update major set Operacio=" & i + 1 & " Where (idempresa=" & GVIdEmpresa & " And nomExercici='" & EscapaText(GVNomExercici) & "') And " & RetornarId(DsVerificaMajor.Tables("MajorAgrupat2").Rows(i)("Operacio")))
                o = RetornarIdVenc(DsVerificaMajor.Tables("MajorAgrupat2").Rows(i)("Operacio"))
                If o <> " () " Then
                    con.ExecutaInsert("Update venciment set Operacio=" & i + 1 & " Where (idempresa=" & GVIdEmpresa & " And nomExercici='" & EscapaText(GVNomExercici) & "') And " & o)
                End If

            Next
        End If

    End Sub

    Public Sub RenumOpes()

    End Sub

    ''' <summary>
    ''' Takes a snapshot of this year's major and venciment rows before renumbering, so the row ids
    ''' of each operation are known before any operation number changes.
    ''' </summary>
    Private Sub omplirdsMajorInicial()

        Try
            ' With constraints off, the typed dataset accepts rows that would break its keys or
            ' non-null rules instead of throwing during Fill.
            dsMIni.EnforceConstraints = False
            dsMIni.Major.Clear()
            dsMIni.Venciment.Clear()
        Catch ex As Exception

        End Try

        Try

            dtMIni = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * from major Where idempresa=" & GVIdEmpresa & " AND NomExercici='" & EscapaText(GVNomExercici) & "'", con.myCon)
            ' Errors are ignored, so a failed load leaves the snapshot empty or filled only in
            ' part.
            dtMIni.Fill(dsMIni, "Major")

            dtMIni = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * from venciment Where idempresa=" & GVIdEmpresa & " AND NomExercici='" & EscapaText(GVNomExercici) & "'", con.myCon)
            dtMIni.Fill(dsMIni, "Venciment")

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds an id filter from the snapshot rows of one operation; ids 4 and 9 give " (Id=4 OR
    ''' Id=9) ". With no matching rows the result is " () ".
    ''' </summary>
    Public Function RetornarId(ByVal ope As Integer) As String
        Dim S As String = ""
        Dim r As DataRow

        For Each r In dsMIni.Major.Select("Operacio=" & ope, "")
            If S = "" Then
                S = "Id=" & r("id")
            Else
                S = S & " OR Id=" & r("id")
            End If
        Next
        S = " (" & S & ") "
        Return S
    End Function


    ''' <summary>
    ''' Same as RetornarId, but reads the venciment snapshot.
    ''' </summary>
    Public Function RetornarIdVenc(ByVal ope As Integer) As String
        Dim S As String = ""
        Dim r As DataRow

        For Each r In dsMIni.Venciment.Select("Operacio=" & ope, "")
            If S = "" Then
                S = "Id=" & r("id")
            Else
                S = S & " OR Id=" & r("id")
            End If
        Next
        S = " (" & S & ") "
        Return S
    End Function


    ''' <summary>
    ''' Runs several account checks and adds one row per problem to the unbound DGVComptes grid, as
    ''' operation, account and message. The plan's account list is loaded first into DsComptesPla,
    ''' and the amortitzacions and opepredefi checks look up their accounts in that in-memory list
    ''' rather than querying again.
    ''' </summary>
    Private Sub VerificaComptes()

        Dim dr() As DataRow
        Dim i As Integer
        Dim SCompte As String = ""

        ImgRellotge.Refresh()

        'Omplim el DataSet del Visor
        DsComptes.Clear()
        ' The grid is unbound, so its rows must be cleared by hand before the new results are
        ' added.
        DGVComptes.Rows.Clear()
        DGVComptes.Refresh()

        'Comprovem que els comptes que apareixen al Major també apareixen al Pla de Comptes
        Try
            DtGral = ( _
            New MySql.Data.MySqlClient.MySqlDataAdapter( _
                    "SELECT DISTINCT Compte FROM Placompte WHERE Idempresa=" & GVIdEmpresa & " AND nomexercici='" & EscapaText(GVNomExercici) & "'" _
                    , con.myCon))

            ' Fill without a table name loads the rows into a table named "Table". The lookups
            ' below read Tables(1), so that is the index where this table is expected.
            If DtGral.Fill(DsComptesPla) > 0 Then

            Else

            End If

        Catch ex As Exception

        End Try


        Try
            'Omplim el DataSet del Visor
            DsComptes.Clear()

            ' The left join with c.Compte IS NULL keeps major accounts that have no plan row for
            ' the same company and year, giving one row per account and operation pair.
            SCompte = "SELECT distinct m.Compte, m.Operacio " & _
                    " from major m " & _
                    " left join plaCompte c on c.Compte = m.Compte and c.IdEmpresa = m.IdEmpresa and c.nomexercici = m.nomexercici" & _
                    " where m.idEmpresa = " & GVIdEmpresa & _
                    " and   m.nomexercici = '" & EscapaText(GVNomExercici) & "' " & _
                    " and   c.Compte is null " & _
                    " order by m.Compte, m.Operacio "


            DtGral = ( _
            New MySql.Data.MySqlClient.MySqlDataAdapter( _
                        SCompte _
                        , con.myCon))

            ' Every query here fills the same default table of DsComptes. Clear empties its rows
            ' before each query, and the loops read columns by name.
            If DtGral.Fill(DsComptes) > 0 Then

                For i = 0 To DsComptes.Tables(1).Rows.Count - 1
                    DGVComptes.Rows.Add(DsComptes.Tables(1).Rows(i)("Operacio"), DsComptes.Tables(1).Rows(i)("Compte"), "El compte existeix al Major però no existeix al Pla de comptes")
                Next

            Else
                'No hay problemas en el Mayor
            End If

        Catch ex As Exception

        End Try

        Try
            'Omplim el DataSet del Visor
            DsComptes.Clear()

            ' Accounts that are 0 or null in amortitzacions are treated as unset and are not
            ' checked.
            DtGral = (
            New MySql.Data.MySqlClient.MySqlDataAdapter(
                  "SELECT DISTINCT Compte FROM amortitzacions WHERE Compte<>0 AND Compte IS NOT NULL AND Idempresa=" & GVIdEmpresa & " AND nomexercici='" & EscapaText(GVNomExercici) & "'" _
                  , con.myCon))

            If DtGral.Fill(DsComptes) > 0 Then

                For i = 0 To DsComptes.Tables(1).Rows.Count - 1

                    ' The account value is put into the filter without quotes, so it is compared
                    ' as a number against the plan list. An empty result means the account is not
                    ' in the plan.
                    dr = DsComptesPla.Tables(1).Select("Compte=" & DsComptes.Tables(1).Rows(i)("Compte"))

                    If dr.Length <= 0 Then
                        DGVComptes.Rows.Add("", DsComptes.Tables(1).Rows(i)("Compte"), "El compte existeix a Amortitzacions (despesa) però no existeix al Pla de comptes")
                    End If

                Next

            Else
                'No hay problemas en la dotació de les amortitzacions (Amortitzacio)
            End If

        Catch ex As Exception

        End Try

        Try
            'Ara comprovem els comptes de les amortitzacions (CompteImmobilitzat)
            'Omplim el DataSet del Visor
            DsComptes.Clear()

            DtGral = (
            New MySql.Data.MySqlClient.MySqlDataAdapter(
                  "SELECT DISTINCT CompteImmobilitzat FROM amortitzacions WHERE CompteImmobilitzat<>0 AND CompteImmobilitzat IS NOT NULL AND Idempresa=" & GVIdEmpresa & " AND nomexercici='" & EscapaText(GVNomExercici) & "'" _
                  , con.myCon))

            If DtGral.Fill(DsComptes) > 0 Then

                For i = 0 To DsComptes.Tables(1).Rows.Count - 1

                    dr = DsComptesPla.Tables(1).Select("Compte=" & DsComptes.Tables(1).Rows(i)("CompteImmobilitzat"))

                    If dr.Length <= 0 Then
                        DGVComptes.Rows.Add("", DsComptes.Tables(1).Rows(i)("CompteImmobilitzat"), "El compte existeix a Amortitzacions (immobilitzat) però no existeix al Pla de comptes")
                    End If

                Next

            Else
                'No hay problemes als comptes de les amortitzacions (Immobilitzat)
            End If

        Catch ex As Exception

        End Try

        Try
            'Ara comprovem els comptes de les amortitzacions (Amortitzacio)
            'Omplim el DataSet del Visor
            DsComptes.Clear()

            DtGral = (
            New MySql.Data.MySqlClient.MySqlDataAdapter(
                  "SELECT DISTINCT CompteAmortitzacio FROM amortitzacions WHERE CompteAmortitzacio<>0 AND CompteAmortitzacio IS NOT NULL AND Idempresa=" & GVIdEmpresa & " AND nomexercici='" & EscapaText(GVNomExercici) & "'" _
                  , con.myCon))

            If DtGral.Fill(DsComptes) > 0 Then

                For i = 0 To DsComptes.Tables(1).Rows.Count - 1

                    dr = DsComptesPla.Tables(1).Select("Compte=" & DsComptes.Tables(1).Rows(i)("CompteAmortitzacio"))

                    If dr.Length <= 0 Then
                        DGVComptes.Rows.Add("", DsComptes.Tables(1).Rows(i)("CompteAmortitzacio"), "El compte existeix a Amortitzacions (amortització) però no existeix al Pla de comptes")
                    End If

                Next

            Else
                'No hay problemes als comptes de les amortitzacions (Amortitzacio)
            End If

        Catch ex As Exception

        End Try

        Try
            'Ara comprovem els comptes de les operacions predefinides
            'Omplim el DataSet del Visor
            DsComptes.Clear()

            DtGral = (
            New MySql.Data.MySqlClient.MySqlDataAdapter(
                  "SELECT DISTINCT Compte FROM opepredefi WHERE Compte<>0 AND Compte IS NOT NULL AND Idempresa=" & GVIdEmpresa & " AND nomexercici='" & EscapaText(GVNomExercici) & "'" _
                  , con.myCon))

            If DtGral.Fill(DsComptes) > 0 Then

                For i = 0 To DsComptes.Tables(1).Rows.Count - 1

                    dr = DsComptesPla.Tables(1).Select("Compte=" & DsComptes.Tables(1).Rows(i)("Compte"))

                    If dr.Length <= 0 Then
                        DGVComptes.Rows.Add("", DsComptes.Tables(1).Rows(i)("Compte"), "El compte existeix a Operacions Prdefinides però no existeix al Pla de comptes")
                    End If

                Next

            Else
                'No hay problemes amb les operacions predefinides
            End If

        Catch ex As Exception

        End Try

        ' Lists accounts that appear more than once in the plan for this company and year.
        Try
            'Omplim el DataSet del Visor
            DsComptes.Clear()

            DtGral = ( _
            New MySql.Data.MySqlClient.MySqlDataAdapter( _
                   "SELECT Compte FROM placompte WHERE Idempresa=" & GVIdEmpresa & " and NomExercici='" & EscapaText(GVNomExercici) & "' GROUP BY Compte HAVING Count(*) > 1" _
                    , con.myCon))

            If DtGral.Fill(DsComptes) > 0 Then

                For i = 0 To DsComptes.Tables(1).Rows.Count - 1
                    DGVComptes.Rows.Add("", DsComptes.Tables(1).Rows(i)("Compte"), "El compte està duplicat al Pla de comptes")
                Next


            Else
                'No hay repetats
            End If

        Catch ex As Exception

        End Try

        ImgRellotge.Refresh()

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Each PrintDocument handler prints one grid, titled with the text of the label placed
        ' above that grid.
        imprimirGrid(DGVisor, sender, e, Me.Label1.Text)

    End Sub


    Private Sub PrintDocument2_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage

        imprimirGrid(DGVComptes, sender, e, Me.Label2.Text)

    End Sub

    Private Sub PrintDocument3_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument3.PrintPage

        imprimirGrid(DGVComptesConciliats, sender, e, Me.Label3.Text)

    End Sub

    Private Sub PrintDocument4_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument4.PrintPage

        imprimirGrid(DGVCoherenciaIGI, sender, e, Me.Label4.Text)

    End Sub

    ''' <summary>
    ''' Shows a print dialog and prints for each grid that holds more than one row, in the same
    ''' order as the checks. numPag_i is reset before each job so printing starts at the first row.
    ''' Cancelling a dialog shows the printer error message and moves on to the next grid.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim result

        pWait.Visible = True
        lEspera.Visible = True
        ImgRellotge.Visible = True
        ImgRellotge.Refresh()

        If DGVisor.Rows.Count > 1 Then
            numPag_i = 0
            PrintDialog1.ShowHelp = True
            PrintDialog1.Document = Me.PrintDocument1


            result = PrintDialog1.ShowDialog
            If result = DialogResult.OK Then
                PrintDocument1.Print()
            Else
                MessageBox.Show("No es pot reconèixer l'impresora seleccionada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If

        ImgRellotge.Refresh()

        If DGVComptes.Rows.Count > 1 Then
            numPag_i = 0
            PrintDialog1.ShowHelp = True
            PrintDialog1.Document = Me.PrintDocument2

            result = PrintDialog1.ShowDialog
            If result = DialogResult.OK Then
                PrintDocument2.Print()
            Else
                MessageBox.Show("No es pot reconèixer l'impresora seleccionada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If

        ImgRellotge.Refresh()

        If DGVComptesConciliats.Rows.Count > 1 Then
            numPag_i = 0
            PrintDialog1.ShowHelp = True
            PrintDialog1.Document = Me.PrintDocument3

            result = PrintDialog1.ShowDialog
            If result = DialogResult.OK Then
                PrintDocument3.Print()
            Else
                MessageBox.Show("No es pot reconèixer l'impresora seleccionada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If

        ImgRellotge.Refresh()

        If DGVCoherenciaIGI.Rows.Count > 1 Then
            numPag_i = 0
            PrintDialog1.ShowHelp = True
            PrintDialog1.Document = Me.PrintDocument4

            result = PrintDialog1.ShowDialog
            If result = DialogResult.OK Then
                PrintDocument4.Print()
            Else
                MessageBox.Show("No es pot reconèixer l'impresora seleccionada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If

        ImgRellotge.Refresh()

        pWait.Visible = False
        lEspera.Visible = False
        ImgRellotge.Visible = False

    End Sub

    ''' <summary>
    ''' Draws one page: the title on the first line, the visible column headers four lines down,
    ''' then grid rows from numPag_i until the page is full. The page height is counted in body-font
    ''' lines; a 900-unit margin height with a 15-unit font gives 60 lines, which leaves room for 54
    ''' rows. Each following page repeats the title and headers.
    ''' </summary>
    Private Sub imprimirGrid(ByVal grid As DataGridView, ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal titol As String)

        Dim printFont As New Font("Arial", 10, FontStyle.Regular)   'Font del cos
        Dim printFontCap As New Font("Arial", 16, FontStyle.Bold)   'Font del títol
        Dim printFontBold As New Font("Arial", 10, FontStyle.Bold)   'Font en negreta
        Dim dgvr As DataGridViewRow
        Dim myStr As String
        Dim margeSuperior As Double = e.MarginBounds.Top
        Dim posicioY As Double = 0.0
        Dim lineasPagina As Double = 0.0
        Dim IR As Integer = 0
        Dim sg As String = ""

        Dim I As Integer = numPag_i

        lineasPagina = e.MarginBounds.Height / printFont.GetHeight(e.Graphics)

        Try
            posicioY = margeSuperior + (IR * printFontCap.GetHeight(e.Graphics))
            e.Graphics.DrawString(titol, printFontCap, System.Drawing.Brushes.Black, 100.0F, posicioY)
            IR += 4

            For Each dgvch As DataGridViewColumn In grid.Columns

                If dgvch.HeaderCell.Visible Then
                    Dim dgvhc As DataGridViewHeaderCell = dgvch.HeaderCell
                    ' Headers are joined with tabs. The cells below are also tab-joined, but a
                    ' cell whose value is Nothing is skipped with no tab, which shifts the later
                    ' values one column left.
                    sg = sg & ControlChars.Tab & dgvhc.FormattedValue.ToString & "   "
                End If

            Next

            posicioY = margeSuperior + (IR * printFont.GetHeight(e.Graphics))
            e.Graphics.DrawString(sg, printFontBold, System.Drawing.Brushes.Black, 5.0F, posicioY)
            IR += 2

            Do While ((IR < lineasPagina) AndAlso (I < grid.Rows.Count))

                dgvr = grid.Rows(I)
                myStr = ""

                For Each dgvcc As DataGridViewCell In dgvr.Cells

                    If dgvcc.Value IsNot Nothing Then
                        ' For the IGI title only, texts longer than 35 characters are cut to 33
                        ' characters plus "..", and texts of 16–34 characters are padded to 35 so
                        ' the tab columns line up better. Texts of exactly 35 characters are left
                        ' as they are.
                        If titol = "COHERÈNCIA IGI" And dgvcc.Value.ToString.Length > 35 Then
                            Dim s1 = dgvcc.Value.ToString.Substring(0, 33) & ".."
                            myStr = myStr + ControlChars.Tab + s1
                        Else
                            If titol = "COHERÈNCIA IGI" And dgvcc.Value.ToString.Length < 35 And dgvcc.Value.ToString.Length > 15 Then
                                Dim s1 = dgvcc.Value.ToString.PadRight(35)
                                myStr = myStr + ControlChars.Tab + s1
                            Else
                                myStr = myStr + ControlChars.Tab + dgvcc.Value.ToString
                            End If
                        End If

                    End If

                Next

                posicioY = margeSuperior + (IR * printFont.GetHeight(e.Graphics))
                e.Graphics.DrawString(myStr, printFont, System.Drawing.Brushes.Black, 10.0F, posicioY)

                I += 1
                IR += 1

            Loop

            ' HasMorePages set to True makes the PrintDocument call this handler again, and
            ' numPag_i lets that page resume at the first row not yet printed.
            If I < grid.Rows.Count Then

                numPag_i = I
                e.HasMorePages = True

            Else
                e.HasMorePages = False
                numPag_i = I
                I = 0
            End If

        Catch ex As Exception


            MessageBox.Show("Error generant document impressió. Detall del error:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

        ' The fonts are created for each page and disposed at the end of each call.
        printFont.Dispose()
        printFontCap.Dispose()
        printFontBold.Dispose()

    End Sub

    ''' <summary>
    ''' Copies Designacio from the matching placompte row (same account, company and year) into
    ''' descCompte on every major row of the current year. Rows with no match keep their
    ''' description. This method does not catch errors, so a failing update leaves the Shown handler
    ''' before any check runs.
    ''' </summary>
    Private Sub ActualitzaMajor()

        Dim sql = "UPDATE major m " & _
                  "JOIN placompte p ON m.Compte = p.Compte AND m.IdEmpresa = p.IdEmpresa AND m.NomExercici = p.NomExercici " & _
                  "SET m.descCompte = p.Designacio " & _
                  "WHERE m.NomExercici = '" & EscapaText(GVNomExercici) & "' and m.idEmpresa = " & GVIdEmpresa

        ImgRellotge.Refresh()
        con.ExecutaInsert(sql)

    End Sub

End Class
