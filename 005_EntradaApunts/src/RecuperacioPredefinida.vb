Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports DataSetGeneral
Imports DiariMajor.RutinesUtilitaris
Imports GlobalVars

Public Class RecuperacioPredefinida

    ''' <summary>
    ''' Connection utilities set by passarCon. Every adapter, ExecutaInsert call and transaction in
    ''' the form goes through con.myCon.
    ''' </summary>
    Private con As ClassesBd.UtilitatsBD
    Private Rutines As ClassesBd.RutinesUtilitaris
    ''' <summary>
    ''' dt is reused by several loaders (Omplirds, OmplirdsTemp, omplirDsMarcardor, ExerciciTancat).
    ''' dta is the journal adapter: OmplirdsMajor creates it and attaches the command builder, and
    ''' guardarMajor saves through it and then disposes it.
    ''' </summary>
    Private dt, dta As MySqlDataAdapter
    Private cb As MySqlCommandBuilder

    ''' <summary>
    ''' dsAmo holds two tables, Amortitzacions and MarcaAmortitzacions. Both loaders fill into this
    ''' one dataset, which lives as long as the form.
    ''' </summary>
    Dim dsAmo As New DatasetGral, DTAmo, DTMamo As MySqlDataAdapter, CBAmo As MySqlCommandBuilder
    ''' <summary>
    ''' Diferencial is the rounding adjustment that AmorToOp computes for a first recovery and
    ''' subtracts from the amounts.
    ''' </summary>
    Dim numamortitzacio As Integer = 0, Diferencial As Decimal = 0
    ''' <summary>
    ''' Set by RecuperarAmor just before AmorToOp reads it. It selects whether the first-recovery
    ''' adjustment is applied to the line being built.
    ''' </summary>
    Dim EsPrimerRecuperacio As Boolean = False
    ''' <summary>
    ''' Counts amortisations marked for the month; shown in the closing summary message.
    ''' </summary>
    Dim contarAmortitzacio As Integer = 0
    ''' <summary>
    ''' Ope is the predefined operation being handled, shared by RecuperarOp, inici, Marca and
    ''' GuardaActualitzar. MaxOpe and ContOpeMax hold the last operation number given to predefined
    ''' and amortisation lines respectively.
    ''' </summary>
    Private Ope, MaxOpe As Integer, ContOpeMax As Integer = 0, contarOpePredefi As Integer = 0

    ''' <summary>
    ''' Must be the entry point: it stores the connection, builds the utility routines the Shown
    ''' handler needs, and then shows the form.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As ClassesBd.UtilitatsBD)
        con = connectar
        Rutines = New ClassesBd.RutinesUtilitaris(connectar)
        Me.Show()
    End Sub

#Region "Amortitzacions"

    ''' <summary>
    ''' Loads the company's amortisations with parada=0, ordered by NumAmortitzacio so all rows of
    ''' one amortisation sit together, which RecuperarAmor relies on. Returns True only when at
    ''' least one row was read; any error gives False.
    ''' </summary>
    Private Function omplirDSAmo() As Boolean
        Dim r As Boolean = False
        Try
            dsAmo.EnforceConstraints = False
            DTAmo = New MySqlDataAdapter("Select * From amortitzacions Where IdEmpresa=@IdEmpresa AND parada=0 Order by NumAmortitzacio", con.myCon)
            DTAmo.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            r = DTAmo.Fill(dsAmo, "Amortitzacions") > 0
        Catch ex As Exception
            r = False
        End Try
        Return r
    End Function

    ''' <summary>
    ''' Loads the company's month marks for amortisations. The result is True only if any mark
    ''' exists, and the click handler passes it to RecuperarAmor as opc. It is called again after
    ''' every mark write so later Select calls see the new mark.
    ''' </summary>
    Private Function omplirdsMarcaAmo() As Boolean
        Dim r As Boolean = False
        Try
            DTMamo = New MySqlDataAdapter("Select * From marcaamortitzacions Where idempresa=@IdEmpresa", con.myCon)
            DTMamo.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            r = DTMamo.Fill(dsAmo, "MarcaAmortitzacions") > 0
        Catch ex As Exception
            r = False
        End Try
        Return r
    End Function

    ''' <summary>
    ''' Walks every amortisation row in order. For each amortisation whose Dates..DataMax window
    ''' holds the chosen date and whose month is not yet marked, it writes the month mark and then
    ''' posts the row through AmorToOp. opc False means no marks existed, so the first match is
    ''' inserted without checks and opc then becomes True.
    ''' </summary>
    Private Sub RecuperarAmor(ByVal opc As Boolean)
        Dim i As Integer = 0
        Dim result As Boolean = False
        ' Tracks the amortisation number of the current group; result is reset only when the
        ' number changes. For rows numbered 5, 5, 7, result is reset at the first 5 and at 7, not
        ' at the second 5.
        Dim contarnummamortitzacions As Long = 0
        For i = 0 To dsAmo.Amortitzacions.Rows.Count - 1
            If contarnummamortitzacions <> dsAmo.Amortitzacions.Rows(i).Item("NumAmortitzacio") Then
                contarnummamortitzacions = CLng(dsAmo.Amortitzacions.Rows(i).Item("NumAmortitzacio"))
                result = False
            End If
            ' The dates are compared as zero-padded year-first text, so text order matches date
            ' order and any time of day is ignored.
            If CDate(dsAmo.Amortitzacions.Rows(i).Item("Dates")).ToString("yyyy/MM/dd") <= Dates.Value.ToString("yyyy/MM/dd") And CDate(dsAmo.Amortitzacions.Rows(i).Item("DataMax")).ToString("yyyy/MM/dd") >= Dates.Value.ToString("yyyy/MM/dd") Then
                If opc Then
                    ' A mark row for this year and amortisation whose current-month column is 1
                    ' means the month was already recovered. In that case the row writes nothing
                    ' new.
                    If dsAmo.MarcaAmortitzacions.Select("(Ano=" & Dates.Value.Year & " and NumAmortitzacio=" & dsAmo.Amortitzacions.Rows(i).Item("NumAmortitzacio") & ") And " & SeleccioMes(Dates.Value.Month) & "=1").Length <= 0 Then
                        ' No mark row for the year yet means a new row is inserted with only this
                        ' month set; otherwise the existing row's month column is updated.
                        If dsAmo.MarcaAmortitzacions.Select("Ano=" & Dates.Value.Year & " and NumAmortitzacio=" & dsAmo.Amortitzacions.Rows(i).Item("NumAmortitzacio")).Length <= 0 Then
                            con.ExecutaInsert("Insert into marcaamortitzacions (NumAmortitzacio,IdEmpresa,Ano,NomExercici," & SeleccioMes(Dates.Value.Month) & ") Values(" & dsAmo.Amortitzacions.Rows(i).Item("NumAmortitzacio") & "," & GV.GVIdEmpresa & "," & Dates.Value.Year & ",'" & GV.GVNomExercici & "',1)")
                            Try
                                ' Runs against marks loaded before the insert. If this
                                ' amortisation has no mark in any year, this is its first
                                ' recovery, and AmorToOp applies the rounding adjustment.
                                If dsAmo.MarcaAmortitzacions.Select("NumAmortitzacio='" & dsAmo.Amortitzacions.Rows(i).Item("NumAmortitzacio") & "'").Length <= 0 Then
                                    EsPrimerRecuperacio = True
                                Else
                                    EsPrimerRecuperacio = False
                                End If
                            Catch ex As Exception

                            End Try
                        Else
                            con.ExecutaInsert("Update marcaamortitzacions set " & SeleccioMes(Dates.Value.Month) & "=1 Where (NumAmortitzacio=" & dsAmo.Amortitzacions.Rows(i).Item("NumAmortitzacio") & " And IdEmpresa=" & GV.GVIdEmpresa & ") And Ano=" & Dates.Value.Year)
                            EsPrimerRecuperacio = False
                        End If
                        ' ContOpeMax rises once per amortisation. The reload below makes the next
                        ' row of the same number find its month already marked, but result stays
                        ' True, so every row of one amortisation is posted under one shared
                        ' operation number.
                        ContOpeMax += 1
                        contarAmortitzacio += 1
                        result = True
                        omplirdsMarcaAmo()
                    End If
                Else

                    ' Path taken when the company had no marks at all: the insert is unconditional
                    ' and the row counts as a first recovery.
                    con.ExecutaInsert("Insert into marcaamortitzacions (NumAmortitzacio,IdEmpresa,Ano,NomExercici," & SeleccioMes(Dates.Value.Month) & ") Values(" & dsAmo.Amortitzacions.Rows(i).Item("NumAmortitzacio") & "," & GV.GVIdEmpresa & "," & Dates.Value.Year & ",'" & GV.GVNomExercici & "',1)")
                    result = True
                    EsPrimerRecuperacio = True
                    omplirdsMarcaAmo()
                    ContOpeMax += 1
                    contarAmortitzacio += 1
                    opc = True
                End If
            Else
                ' Outside the date window: nothing is posted, and the first-recovery flag is
                ' cleared for the next row.
                result = False
                EsPrimerRecuperacio = False
            End If
            ' Posts the row that wrote the mark and every following row of the same amortisation
            ' number while result stays True.
            If result Then
                AmorToOp(i)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds one new LlibreMajor row from amortisation row idx, using operation ContOpeMax and the
    ''' chosen date. The row is added in the Added state, so the next guardarMajor inserts it into
    ''' major.
    ''' </summary>
    Private Sub AmorToOp(ByVal idx As Integer)
        Dim cont As Integer = 0
        If dsAmo.Amortitzacions.Rows.Count > 0 Then
            Dim llip As DataRow = Nothing
            llip = DsGralMajor.LlibreMajor.NewRow
            llip("Operacio") = ContOpeMax
            llip("Apunt") = dsAmo.Amortitzacions.Rows(idx).Item("Apunt")
            llip("Dates") = Dates.Value.ToShortDateString
            ' A null or blank key becomes "V", the same rule RecuperarOperacions applies to
            ' predefined lines.
            If Not dsAmo.Amortitzacions.Rows(idx).Item("Clau") Is DBNull.Value Then
                If String.IsNullOrEmpty(dsAmo.Amortitzacions.Rows(idx).Item("Clau").ToString.Replace(" ", "")) Then
                    llip("Clau") = "V"
                Else
                    llip("Clau") = dsAmo.Amortitzacions.Rows(idx).Item("Clau")
                End If
            Else
                llip("Clau") = "V"
            End If
            llip("Concepte") = dsAmo.Amortitzacions.Rows(idx).Item("Concepte")
            llip("Compte") = dsAmo.Amortitzacions.Rows(idx).Item("Compte")
            llip("DescCompte") = dsAmo.Amortitzacions.Rows(idx).Item("DescCompte")
            llip("EstatOperacio") = dsAmo.Amortitzacions.Rows(idx).Item("EstatOperacio")
            llip("NomExercici") = GV.GVNomExercici
            llip("CentreCost") = dsAmo.Amortitzacions.Rows(idx).Item("CentreCost")
            llip("Usuari") = dsAmo.Amortitzacions.Rows(idx).Item("Usuari")
            llip("IdEmpresa") = GV.GVIdEmpresa
            ' On first recovery, Diferencial is the sum of monthly quotas minus the value, rounded
            ' to 2 decimals through "N2" text. Example: quota 33.34 × 3 months − 100 = 0.02, so a
            ' 33.34 line posts 33.32. Each of Imports, Debit and Credit is reduced only when
            ' nonzero. Any conversion error leaves that field unset.
            If EsPrimerRecuperacio Then
                Diferencial = (dsAmo.Amortitzacions.Rows(idx).Item("CuotaMensual") * dsAmo.Amortitzacions.Rows(idx).Item("QuantitatMesos")) - dsAmo.Amortitzacions.Rows(idx).Item("Valor")
                Try
                    If Diferencial <> 0 Then
                        Diferencial = CDec(Diferencial.ToString("N2"))
                    End If
                Catch ex As Exception

                End Try
                Try
                    If dsAmo.Amortitzacions.Rows(idx).Item("Imports") <> 0 Then
                        llip("Import") = dsAmo.Amortitzacions.Rows(idx).Item("Imports") - Diferencial
                    End If

                Catch ex As Exception

                End Try
                Try
                    If dsAmo.Amortitzacions.Rows(idx).Item("Debit") <> 0 Then
                        llip("Debit") = dsAmo.Amortitzacions.Rows(idx).Item("Debit") - Diferencial
                        ' The adjusted debit also becomes Import; a nonzero credit below
                        ' overwrites it.
                        llip("Import") = llip("Debit")
                    End If

                Catch ex As Exception

                End Try
                Try
                    If dsAmo.Amortitzacions.Rows(idx).Item("Credit") <> 0 Then
                        llip("Credit") = dsAmo.Amortitzacions.Rows(idx).Item("Credit") - Diferencial
                        llip("Import") = llip("Credit")
                    End If

                Catch ex As Exception

                End Try
                If idx = 1 Then
                    EsPrimerRecuperacio = False
                End If
            Else
                ' Without the adjustment the amounts are copied as they are. Import is then
                ' replaced by a nonzero Debit and after that by a nonzero Credit, so the credit
                ' wins when both are set.
                Try
                    llip("Import") = dsAmo.Amortitzacions.Rows(idx).Item("Imports")
                Catch ex As Exception

                End Try
                Try
                    llip("Debit") = dsAmo.Amortitzacions.Rows(idx).Item("Debit")
                    If llip("Debit") <> 0 Then llip("Import") = llip("Debit")
                Catch ex As Exception

                End Try
                Try
                    llip("Credit") = dsAmo.Amortitzacions.Rows(idx).Item("Credit")
                    If llip("Credit") <> 0 Then llip("Import") = llip("Credit")
                Catch ex As Exception

                End Try
            End If
            ' The amortisation number is carried onto the journal line, along with currency and
            ' exchange rate.
            llip("NumAmortitzacio") = dsAmo.Amortitzacions.Rows(idx).Item("NumAmortitzacio")
            llip("Moneda") = dsAmo.Amortitzacions.Rows(idx).Item("Moneda")
            llip("Canvi") = dsAmo.Amortitzacions.Rows(idx).Item("Canvi")
            llip.EndEdit()
            DsGralMajor.LlibreMajor.Rows.Add(llip)
        End If
        
    End Sub
#End Region

#Region "Operacions Predefinides"


    ''' <summary>
    ''' The order matters. The first reload and inici create year-mark rows for operations in their
    ''' window, and the second reload makes them visible. RecuperarOperacions then posts and saves
    ''' the lines, selecting operations through those mark rows. Finally Marca sets the month column
    ''' for each selected row, but only if the save succeeded.
    ''' </summary>
    Private Function RecuperarOp() As Boolean
        Dim i As Integer = 0
        Dim result As Boolean = False
        omplirDsMarcardor()
        inici()
        omplirDsMarcardor()
        result = RecuperarOperacions()
        For Each fila As Windows.Forms.DataGridViewRow In DgOperacions.SelectedRows


            ' The first grid cell holds the operation number.
            Ope = CInt(fila.Cells.Item(0).Value)
            'Totes les condicions per validar que es pot recuperar la linia correctament.
            If Dates.Value.ToString("yyyy/MM/dd") >= CDate(DsGral.OpePredefi.Select("Operacio=" & Ope, "Compte")(0).Item("Dates")).ToString("yyyy/MM/dd") And Dates.Value.ToString("yyyy/MM/dd") <= CDate(DsGral.OpePredefi.Select("Operacio=" & Ope, "Compte")(0).Item("DataMax")).ToString("yyyy/MM/dd") Then
                If Ope > 0 And result Then Marca()
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Reloads every predefined line into DsGralTemp and the journal into DsGralMajor. Each
    ''' selected operation with an unmarked month mark row for the year gets the next operation
    ''' number; its lines get due dates where flagged and are copied column by column into new
    ''' journal rows. The result is the outcome of guardarMajor.
    ''' </summary>
    Private Function RecuperarOperacions() As Boolean
        Dim Opes As Object()
        Dim LinietxtMajor As DataRow
        Dim i As Integer = 0, j As Integer = 0, PosCamp As Integer = 0, c As Integer = 0
        Dim res As Boolean = False
        Dim cont As Integer = 0
        Dim z As Boolean = False
        Dim noderecuperrtota As Boolean = False
        OmplirdsTemp()
        OmplirdsMajor()

        Try
            ' On an empty journal Compute yields DBNull; the conversion fails, and MaxOpe keeps
            ' its earlier value (0 on the first run).
            MaxOpe = DsGralMajor.LlibreMajor.Compute("Max(Operacio)", "IdEmpresa=" & GV.GVIdEmpresa)
        Catch ex As Exception

        End Try
        ' Opes is sized to the journal's column count and reused for every line. Slots a later
        ' line does not assign keep the previous line's values.
        Array.Resize(Opes, DsGralMajor.LlibreMajor.Columns.Count)
        For i = 0 To DgOperacions.SelectedRows.Count - 1
            If DsGral.MarcaOpePredefi.Rows.Count > 0 Then
                ' The operation is handled only when a mark row exists for the year and company
                ' with this month's column equal to 0.
                If DsGral.MarcaOpePredefi.Select("(Operacio=" & DgOperacions.SelectedRows(i).Cells.Item(0).Value & " And Ano=" & Dates.Value.Year & ") And (IdEmpresa=" & GV.GVIdEmpresa & " And " & SeleccioMes(Dates.Value.Month) & "=0)", "Ano").Length > 0 Then

                    If DsGralTemp.OpePredefi.Select("Operacio=" & DgOperacions.SelectedRows(i).Cells.Item(0).Value & " And IdEmpresa=" & GV.GVIdEmpresa, "Compte").Length > 0 Then
                        ' MaxOpe is incremented once per operation before its lines, so all its
                        ' lines share one new number.
                        MaxOpe += 1
                        contarOpePredefi += 1
                    End If
                    For Each LinietxtTemp As DataRow In DsGralTemp.OpePredefi.Select("Operacio=" & DgOperacions.SelectedRows(i).Cells.Item(0).Value & " And IdEmpresa=" & GV.GVIdEmpresa, "Compte")

                        Console.WriteLine(DsGralTemp.OpePredefi.Select("Operacio=" & DgOperacions.SelectedRows(i).Cells.Item(0).Value & " And IdEmpresa=" & GV.GVIdEmpresa, "Compte").Length)
                        ' The window is read from the first line of this operation, so every line
                        ' of one operation passes or fails together.
                        If (Dates.Value.ToString("yyyy/MM/dd") >= CDate(DsGralTemp.OpePredefi.Select("Operacio=" & LinietxtTemp.Item("Operacio"), "Compte")(0).Item("Dates")).ToString("yyyy/MM/dd")) And Dates.Value.ToString("yyyy/MM/dd") <= CDate(DsGralTemp.OpePredefi.Select("Operacio=" & LinietxtTemp.Item("Operacio"), "Compte")(0).Item("DataMax")).ToString("yyyy/MM/dd") Then
                            ' The date and new number are written on the DsGralTemp row itself, so
                            ' afegirVencimentPredefinit reads them.
                            LinietxtTemp.Item("Dates") = Dates.Value.ToShortDateString
                            LinietxtTemp.Item("Operacio") = MaxOpe

                            Try
                                ' A due date is written when Venciment is "True", "1" or "X". A
                                ' null Venciment throws, and the error is swallowed, so no due
                                ' date is written.
                                If LinietxtTemp.Item("Venciment") = "True" OrElse LinietxtTemp.Item("Venciment") = "1" OrElse LinietxtTemp.Item("Venciment") = "X" Then
                                    afegirVencimentPredefinit(LinietxtTemp)
                                End If
                            Catch ex As Exception

                            End Try
                            LinietxtTemp.Item("NomExercici") = GV.GVNomExercici
                            LinietxtTemp.Item("IdEmpresa") = GV.GVIdEmpresa

                            'Assegurem que tingui un carácter per la clau.
                            If LinietxtTemp.Item("Clau") Is DBNull.Value Then
                                LinietxtTemp.Item("Clau") = "V"
                            Else
                                If String.IsNullOrEmpty(LinietxtTemp.Item("Clau").ToString.Replace(" ", "")) Then
                                    LinietxtTemp.Item("Clau") = "V"
                                Else

                                End If
                            End If
                            LinietxtTemp.EndEdit()

                            ' Mapping into the journal row: column index 3 is skipped, and
                            ' igivalor and baseimponible go to fixed slots 24 and 25 without
                            ' advancing PosCamp. Every other column fills the next slot in order.
                            ' The remaining OpePredefi columns must therefore line up with the
                            ' LlibreMajor column order.
                            PosCamp = 0
                            For c = 0 To DsGralTemp.OpePredefi.Columns.Count - 1
                                If c <> 3 Then 'No afegim la columna Id al datagrid
                                    Try
                                        If DsGralTemp.OpePredefi.Columns(c).ColumnName.ToLower = "venciment" Then
                                            Try
                                                If LinietxtTemp.Item("Venciment") = "True" OrElse LinietxtTemp.Item("Venciment") = "1" OrElse LinietxtTemp.Item("Venciment") = "X" Then
                                                    ' A flagged due date is always stored as "X" in the
                                                    ' journal, whatever spelling the template used.
                                                    Opes(PosCamp) = "X"
                                                    PosCamp += 1
                                                Else
                                                    If LinietxtTemp.Item(c) Is DBNull.Value Then
                                                        Opes(PosCamp) = ""
                                                    Else
                                                        Opes(PosCamp) = LinietxtTemp(c)
                                                    End If
                                                    PosCamp += 1
                                                End If
                                            Catch ex As Exception

                                                Opes(PosCamp) = ""
                                                PosCamp += 1
                                            End Try


                                        ElseIf DsGralTemp.OpePredefi.Columns(c).ColumnName.ToLower = "igivalor" Then
                                            Opes(24) = LinietxtTemp(c)
                                        ElseIf DsGralTemp.OpePredefi.Columns(c).ColumnName.ToLower = "baseimponible" Then
                                            Opes(25) = LinietxtTemp(c)
                                        Else
                                            Opes(PosCamp) = LinietxtTemp(c)
                                            PosCamp += 1
                                        End If
                                    Catch ex As Exception
                                        MsgBox(ex.Message)
                                    End Try


                                End If
                            Next
                            Try
                                ' Rows.Add with an object array creates an Added row. If a value
                                ' does not fit its column, the line is dropped silently.
                                DsGralMajor.LlibreMajor.Rows.Add(Opes).EndEdit()

                            Catch ex As Exception

                            End Try
                            LinietxtTemp.RejectChanges() ' Back to its own number, which a later predefined operation may be given.
                        Else
                            ' Reached for every line of an operation outside its window. The
                            ' increment made for it is then undone below, so the next operation
                            ' reuses the number.
                            noderecuperrtota = True
                        End If
                    Next
                    If noderecuperrtota Then
                        MaxOpe -= 1
                        contarOpePredefi -= 1
                        noderecuperrtota = False
                    End If

                End If
            End If
        Next


        Try
            ' Every row added or changed since the journal reload gets "Predefinides" as its user
            ' before saving.
            For cont = 0 To DsGralMajor.LlibreMajor.Rows.Count - 1
                If (DsGralMajor.LlibreMajor.Rows(cont).RowState = DataRowState.Added) Or (DsGralMajor.LlibreMajor.Rows(cont).RowState = DataRowState.Modified) Then
                    DsGralMajor.LlibreMajor.Rows(cont).Item("Usuari") = "Predefinides"
                End If

                DsGralMajor.LlibreMajor.Rows(cont).EndEdit()
            Next
        Catch ex As Exception

        End Try

        'Ficar el nom de l'usuari.

        res = guardarMajor()
        Return res
    End Function


    ''' <summary>
    ''' Needs Ope to be a known predefined operation. An existing year mark whose month is False is
    ''' updated; a missing year mark gets a new row; a month already True is left alone.
    ''' </summary>
    Private Sub Marca()
        Dim i As Integer = 0
        If DsGral.OpePredefi.Rows.Count > 0 And Ope > 0 Then
            If DsGral.OpePredefi.Select("Operacio=" & CStr(Ope), "Operacio").Length > 0 Then
                If DsGral.MarcaOpePredefi.Select("(Operacio=" & CStr(Ope) & " And IdEmpresa=" & GV.GVIdEmpresa & ") And Ano=" & Dates.Value.Year, "Operacio").Length > 0 Then
                    If DsGral.MarcaOpePredefi.Select("(Operacio=" & CStr(Ope) & " And IdEmpresa=" & GV.GVIdEmpresa & ") And Ano=" & Dates.Value.Year, "Operacio")(0).Item(SeleccioMes(Dates.Value.Month)) = False Then
                        GuardaActualitzar(Dates.Value.Month, True)

                    Else
                    End If

                Else
                    GuardaActualitzar(Dates.Value.Month, False)
                End If
            Else
            End If
        Else
        End If

    End Sub

    ''' <summary>
    ''' Takes the debit when it is present and nonzero, otherwise the credit. It inserts a due-date
    ''' row with that amount in the matching column. The connection is opened only if it was closed
    ''' and is closed again after, so an already open connection and its transaction are left as
    ''' they were. Any error just skips the due date.
    ''' </summary>
    Private Sub afegirVencimentPredefinit(ByRef r As DataRow)
        Dim deb_o_cre As Integer = 0
        Dim Im As Decimal
        Try
            If r.Item("Debit") IsNot DBNull.Value Then
                If r.Item("Debit") <> 0 Then
                    Im = r.Item("Debit")
                    deb_o_cre = 1
                Else
                    If r.Item("Credit") IsNot DBNull.Value Then
                        Im = r.Item("Credit")
                        deb_o_cre = 2
                    End If
                End If
            Else
                If r.Item("Credit") IsNot DBNull.Value Then
                    Im = r.Item("Credit")
                    deb_o_cre = 2
                End If
            End If
        Catch ex As Exception
            deb_o_cre = 0
        End Try
        Try

            If deb_o_cre = 1 OrElse deb_o_cre = 2 Then
                Dim obert As Boolean = (con.myCon.State = ConnectionState.Open)
                Using cmd As New MySqlCommand("Insert Into venciment (id, compte, Data, Operacio, Apunt, Concepte, Debit, Credit, Xec, Clau, DescCompte, Divisa, Import, IdEmpresa, FormaPagament, NomExercici) Values(NULL,@Compte,@Data,@Operacio,@Apunt,@Concepte,@Debit,@Credit,NULL,@Clau,@DescCompte,@Divisa,@Import,@IdEmpresa,NULL,@NomExercici)", con.myCon)
                    cmd.Parameters.AddWithValue("@Compte", r.Item("Compte"))
                    ' The due date is sent as dd/MM/yyyy text, not as a date value.
                    cmd.Parameters.AddWithValue("@Data", CDate(r.Item("Dates")).ToString("dd/MM/yyyy"))
                    cmd.Parameters.AddWithValue("@Operacio", r.Item("Operacio"))
                    cmd.Parameters.AddWithValue("@Apunt", r.Item("Apunt"))
                    cmd.Parameters.AddWithValue("@Concepte", r.Item("Concepte"))
                    cmd.Parameters.AddWithValue("@Debit", If(deb_o_cre = 1, CObj(Im), DBNull.Value))
                    cmd.Parameters.AddWithValue("@Credit", If(deb_o_cre = 2, CObj(Im), DBNull.Value))
                    cmd.Parameters.AddWithValue("@Clau", r.Item("Clau"))
                    cmd.Parameters.AddWithValue("@DescCompte", r.Item("DescCompte"))
                    cmd.Parameters.AddWithValue("@Divisa", r.Item("Moneda"))
                    cmd.Parameters.AddWithValue("@Import", Im)
                    cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
                    cmd.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
                    If Not obert Then con.myCon.Open()
                    Try
                        cmd.ExecuteNonQuery()
                    Finally
                        If Not obert Then con.myCon.Close()
                    End Try
                End Using
            End If
        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Clears and reloads the predefined-operation marks for the current exercise and company.
    ''' inici and RecuperarOp call it repeatedly so Select calls see rows just written.
    ''' </summary>
    Private Sub omplirDsMarcardor()
        DsGral.MarcaOpePredefi.Clear()
        DsGral.EnforceConstraints = False
        dt = New MySqlDataAdapter("Select * From marcaopepredefi Where NomExercici=@NomExercici And IdEmpresa=@IdEmpresa", con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        dt.Fill(DsGral, "MarcaOpePredefi")
    End Sub


    ''' <summary>
    ''' For every predefined operation with no mark row for the company and year, it inserts an
    ''' empty mark row when the chosen date is inside the operation's window. It returns True if any
    ''' row was inserted and False on any error. Marks are reloaded after each operation.
    ''' </summary>
    Private Function inici() As Boolean
        Dim contarLiniesMarcapredefi As Integer = 0
        Dim c As Boolean = False
        Try
            For contarLiniesMarcapredefi = 0 To DsGral.OpePredefi.Rows.Count - 1
                If DsGral.MarcaOpePredefi.Select("Operacio=" & DsGral.OpePredefi.Rows(contarLiniesMarcapredefi).Item("Operacio") & " And IdEmpresa=" & GV.GVIdEmpresa & " And Ano=" & Dates.Value.Year, "Operacio").Length <= 0 Then
                    Ope = DsGral.OpePredefi.Rows(contarLiniesMarcapredefi).Item("Operacio")
                    If Dates.Value.ToString("yyyy/MM/dd") >= CDate(DsGral.OpePredefi.Select("Operacio=" & Ope, "Compte")(0).Item("Dates")).ToString("yyyy/MM/dd") And Dates.Value.ToString("yyyy/MM/dd") <= CDate(DsGral.OpePredefi.Select("Operacio=" & Ope, "Compte")(0).Item("DataMax")).ToString("yyyy/MM/dd") Then
                        con.ExecutaInsert("Insert into marcaopepredefi(Operacio,IdEmpresa,Ano,NomExercici) Values(" & DsGral.OpePredefi.Rows(contarLiniesMarcapredefi).Item("Operacio") & "," & DsGral.OpePredefi.Rows(contarLiniesMarcapredefi).Item("IdEmpresa") & "," & Dates.Value.Year & ",'" & GV.GVNomExercici & "')")
                        c = True
                    End If
                End If
                omplirDsMarcardor()
            Next
        Catch ex As Exception
            c = False
        End Try

        Return c
    End Function

    ''' <summary>
    ''' LiniaExist True updates the month column, matching on exercise name rather than year. False
    ''' inserts a year row with only that month set to 1.
    ''' </summary>
    Private Sub GuardaActualitzar(ByVal NumMes As Integer, ByVal LiniaExist As Boolean)
        'Assegurem que guardi les marques al mes seleccionat.
        If LiniaExist Then
            con.ExecutaInsert("Update marcaopepredefi set " & SeleccioMes(NumMes) & "=1 Where NomExercici='" & GV.GVNomExercici & "' And Operacio=" & Ope & " And IdEmpresa=" & GV.GVIdEmpresa)
        ElseIf Not LiniaExist Then
            con.ExecutaInsert("Insert into marcaopepredefi (Operacio,IdEmpresa,Ano," & SeleccioMes(NumMes) & ",NomExercici) Values(" & Ope & "," & GV.GVIdEmpresa & "," & Dates.Value.Year & ",1,'" & GV.GVNomExercici & "')")
        End If
    End Sub

    ''' <summary>
    ''' Fills the grid's source with one row per operation (Group By Operacio) and returns whether
    ''' any exist.
    ''' </summary>
    Private Function Omplirds() As Boolean
        Dim cont As Boolean = False
        DsGral.OpePredefi.Clear()
        DsGral.EnforceConstraints = False

        dt = New MySqlDataAdapter("Select * from opepredefi Where IdEmpresa=@IdEmpresa Group By Operacio", con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        If dt.Fill(DsGral, "OpePredefi") <= 0 Then
            cont = False
        Else
            cont = True
        End If
        Return cont
    End Function

    ''' <summary>
    ''' Loads every line of every predefined operation for the company, ordered by operation, as the
    ''' source RecuperarOperacions copies from.
    ''' </summary>
    Private Sub OmplirdsTemp()
        DsGralTemp.OpePredefi.Clear()
        DsGralTemp.EnforceConstraints = False

        dt = New MySqlDataAdapter("Select * from opepredefi Where  idEmpresa=@IdEmpresa Order by operacio", con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        dt.Fill(DsGralTemp, "OpePredefi")

        Console.WriteLine(DsGralTemp.OpePredefi.Rows)
    End Sub

    ''' <summary>
    ''' Maps a month number to the month column name used in both mark tables. Any value outside 1
    ''' to 12 gives an empty string.
    ''' </summary>
    Public Function SeleccioMes(ByVal x As Integer) As String
        Select Case x
            Case 1
                Return "Gener"
            Case 2
                Return "Febrer"
            Case 3
                Return "Marc"
            Case 4
                Return "Abril"
            Case 5
                Return "Maig"
            Case 6
                Return "Juny"
            Case 7
                Return "Juliol"
            Case 8
                Return "Agost"
            Case 9
                Return "Setembre"
            Case 10
                Return "Octubre"
            Case 11
                Return "Novembre"
            Case 12
                Return "Desembre"
            Case Else
                Return ""
        End Select
    End Function

#End Region

#Region "Rutines"
    ''' <summary>
    ''' Clears and reloads the journal for the exercise and company, and rebuilds dta with a command
    ''' builder so guardarMajor can insert the Added rows. OverwriteChanges makes generated update
    ''' and delete commands match on the key only; SetAllValues False updates only changed columns.
    ''' Returns whether the journal had rows.
    ''' </summary>
    Private Function OmplirdsMajor() As Boolean
        Dim cont As Boolean = False
        DsGralMajor.LlibreMajor.Clear()
        DsGralMajor.EnforceConstraints = False

        dta = New MySqlDataAdapter("Select * from major Where NomExercici=@NomExercici And IdEmpresa=@IdEmpresa Order by operacio", con.myCon)
        dta.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        dta.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        cb = New MySqlCommandBuilder(dta)
        cb.ConflictOption = ConflictOption.OverwriteChanges
        cb.SetAllValues = False
        If dta.Fill(DsGralMajor, "LlibreMajor") <= 0 Then
            cont = False
        Else
            cont = True
        End If
        Return cont
    End Function

    ''' <summary>
    ''' Saves pending journal changes through dta and accepts them. It returns False when there was
    ''' nothing to save or the update failed. dta is disposed either way, so OmplirdsMajor must run
    ''' again before the next save.
    ''' </summary>
    Private Function guardarMajor() As Boolean
        Dim g As Boolean = False
        If DsGralMajor.HasChanges Then
            Try
                dta.Update(DsGralMajor, "LlibreMajor")
                DsGralMajor.AcceptChanges()
                g = True
            Catch ex As Exception
                g = False
            End Try
        Else
            g = False
        End If
        dta.Dispose()
        Return g
    End Function

    ''' <summary>
    ''' True only when the exercise's EstatExercici is "tancat", compared case-insensitively. A
    ''' missing exercise or any error gives False.
    ''' </summary>
    Private Function ExerciciTancat() As Boolean
        Dim dsex As New DsMajorSp, e As String
        dsex.EnforceConstraints = False
        dsex.Exercicis.Clear()
        Try

            dt = New MySqlDataAdapter("Select * from exercicis Where idEmpresa=@IdEmpresa and nomexercici=@NomExercici", con.myCon)
            dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            If dt.Fill(dsex, "Exercicis") > 0 Then
                e = dsex.Exercicis.Rows(0).Item("EstatExercici").ToString.ToLower
                If e = "tancat" Then
                    Return True
                Else
                    Return False
                End If

            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Only the first periodes row of the exercise is checked. The date blocks recovery when it
    ''' lies between DataInici and DataFinal, both inclusive. When the date is outside, the function
    ''' ends without a Return and so gives False.
    ''' </summary>
    Private Function BlocPeriodesRecuperacio(ByVal d As Date) As Boolean
        Dim dts As New DatasetGral, dt As MySqlDataAdapter
        Try
            dt = New MySqlDataAdapter("Select * from periodes where idempresa=@IdEmpresa AND NomExercici=@NomExercici", con.myCon)
            dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            If dt.Fill(dts, "Periodes") > 0 Then
                If CDate(dts.Periodes.Rows(0).Item("DataInici")) <= d And CDate(dts.Periodes.Rows(0).Item("DataFinal")) >= d Then
                    Return True
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

#End Region

#Region "Events"

    Private Sub RecuperacioPredefinida_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            GC.Collect()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' With no exercise the form closes. Otherwise the title gets the company name, and the date is
    ''' set to the last day of the global month (a 30-day month gives day 30). All grid rows are
    ''' preselected, so by default every operation is recovered.
    ''' </summary>
    Private Sub RecuperacioPredefinida_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Not Rutines.HiHaExercici Then
            MsgBox("No hi ha Exercicis.")
            Me.Close()
        Else

            Try
                Me.Text = Me.Text & " - " & con.getNomEmpresa()
                Dates.Value = CDate(New Date(GV.GVDates.Year, GV.GVDates.Month, Date.DaysInMonth(GV.GVDates.Year, GV.GVDates.Month)))
            Catch ex As Exception

            End Try
            If Omplirds() = False Then
            End If
            DgOperacions.SelectAll()
            Try
                Dates.Value = CDate(New Date(GV.GVDates.Year, GV.GVDates.Month, Date.DaysInMonth(GV.GVDates.Year, GV.GVDates.Month)))
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Refuses dates outside the exercise, closed exercises and dates inside a blocked period, in
    ''' that order. It then runs predefined operations and amortisations, each in its own
    ''' transaction, shows a summary of both results, and closes the form.
    ''' </summary>
    Private Sub TBTRecuperarOp_Click(sender As Object, e As EventArgs) Handles BTOk.Click, TBTRecuperarOp.Click
        Dim resultat(2) As Boolean
        resultat(0) = False
        resultat(1) = False
        ' Round-tripping the date through yyyy/MM/dd text drops the time part before comparing.
        If Not (Rutines.GetDataInici <= CDate(Dates.Value.ToString("yyyy/MM/dd")) And Rutines.getDataFinal >= CDate(Dates.Value.ToString("yyyy/MM/dd"))) Then
            MsgBox("Data fora d'exercici.")
            Exit Sub
        End If
        If ExerciciTancat() Then
            MsgBox("No es pot recuperar operacions o amortitzacions quan un exercici està tancat.")
            Exit Sub
        End If
        If BlocPeriodesRecuperacio(CDate(Dates.Value.ToString("yyyy/MM/dd"))) Then
            MsgBox("No es pot recuperar operacions o amortizacions per aquesta data ja que pertany a un període.")
            Exit Sub
        End If
        If CBRecuperarOperacions.Checked Then
            Cursor.Current = Cursors.WaitCursor
            ' The due dates are written before the lines: both stay only when the journal takes the lines.
            Dim trOp As MySqlTransaction = con.myCon.BeginTransaction()
            Try
                resultat(0) = RecuperarOp()
            Finally
                If resultat(0) Then trOp.Commit() Else trOp.Rollback()
            End Try
            Cursor.Current = Cursors.Default
        Else
            resultat(0) = False
        End If
        If CbRecuperarAmortitzacions.Checked Then
            Cursor.Current = Cursors.WaitCursor
            If omplirDSAmo() Then
                If Not OmplirdsMajor() Then
                    ContOpeMax = 0
                Else
                    ' Amortisation numbers continue from the journal's highest operation, since
                    ' RecuperarAmor increments ContOpeMax before posting. An empty journal starts
                    ' from 0.
                    ContOpeMax = DsGralMajor.LlibreMajor.Compute("MAX(Operacio)", "")
                End If
                ' The month marks are written before the lines: both stay only when the journal takes the lines.
                Dim tr As MySqlTransaction = con.myCon.BeginTransaction()
                Try
                    ' The reload of month marks returns whether any exist, which selects
                    ' RecuperarAmor's first-run path.
                    RecuperarAmor(omplirdsMarcaAmo())
                    resultat(1) = guardarMajor()
                Finally
                    If resultat(1) Then tr.Commit() Else tr.Rollback()
                End Try

            End If
            Cursor.Current = Cursors.Default
        Else
            resultat(1) = False
        End If

        ' The counters include everything marked during this click; the form closes right after,
        ' so they are not reused.
        If resultat(0) = True And resultat(1) = True Then
            MsgBox("S'ha recuperat informació d'amortitzacions i d'operacions predefinides." & vbNewLine & "Total recuperat: " & contarOpePredefi & " operacions predefinides, " & contarAmortitzacio & " amortitzacions.")
        ElseIf resultat(0) = True And resultat(1) = False Then
            If contarOpePredefi > 0 Then
                MsgBox("S'ha recuperat informació d'operacions predefinides." & vbNewLine & "Total recuperat: " & contarOpePredefi)
            Else
                MsgBox("S'ha recuperat informació d'operacions predefinides.")
            End If
        ElseIf resultat(0) = False And resultat(1) = True Then
            If contarAmortitzacio > 0 Then
                MsgBox("S'ha recuperat informació d'amortitzacions." & vbNewLine & "Total recuperat: " & contarAmortitzacio)
            Else
                MsgBox("S'ha recuperat informació d'amortitzacions.")
            End If
        ElseIf resultat(0) = False And resultat(1) = False Then
            MsgBox("No s'ha recuperat informació.")
        End If
        Close()


    End Sub
#End Region

    Private Sub BtRefAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtRefAjuda.Click
        ' Opens the help document for this screen as a modal dialog.
        Dim frm As New AjudaRef.ReferenciaAplicacio("RecuperacioPredefi.rtf")
        frm.ShowDialog()
    End Sub


    
End Class
