' Edits a fixed-asset amortization on a Windows form. It picks the main and imputation accounts
' from the chart of accounts, summarizes what has already been amortized, and lets the user remove
' a month's entry. The account help dialogs search DSGralDades.PlaCompte and accept only accounts
' for which BuscarFill returns False. GraellaResum fills the single ResumAmortitzacio row from
' ledger credits and from the month checkboxes counted in DGMesosRecuperats. Visualitzar, Imprimir
' and Exportar share one pattern: load the report data, detach the month grid, load the
' amortization marks, hand DSGralDades to the report viewer, then clear the marks and reattach the
' grid.
Imports System.Data.SqlClient
Imports ClassesBd.UtilitatsBD
Imports ClassesBd.RutinesUtilitaris
Imports GlobalVars.GV

Imports System.ComponentModel
Imports MySql.Data.MySqlClient

Partial Public Class Amortitzacions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills TxtCompteIm and TXTDescCompteIm from the account help dialog. A typed account number
    ''' takes priority and searches by prefix. If only a description is present, it searches
    ''' Designacio with a substring LIKE. With both fields empty, it lists the whole chart for the
    ''' current exercise and company. Every path then applies the same acceptance check to whatever
    ''' the dialog left in AjudesPetites.Valors.getCompte.
    ''' </summary>
    Private Sub ajudaCompteIm()
        Dim CompteImputacio As String = ""
        Dim ajudaCta As AjudesPetites.AjudaCompte
        Cursor = Cursors.WaitCursor
        ' Runs with an empty filter fragment before any dialog opens; every later lookup of the
        ' chosen account reads DSGralDades.PlaCompte rather than the dialog's own data.
        omplirdsplacompte("")
        ' Spaces are removed before testing, so a field holding only blanks counts as empty and
        ' falls through to the description search.
        If Not String.IsNullOrEmpty(TxtCompteIm.Text.Replace(" ", "")) Then
            'Ha tecleat el compte
            ajudaCta = New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GVNomExercici & "' and idEmpresa=" & GVIdEmpresa & " And cast(Compte as char) like'" & TxtCompteIm.Text.Replace(" ", "").Replace("\", "\\").Replace("'", "''") & "%'", TxtCompteIm.Text.Replace(" ", ""))
            ajudaCta.ShowDialog()

            ' When no PlaCompte row matches the value from getCompte, nothing is written and both
            ' text boxes keep their current contents.
            If DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                CompteImputacio = CType((DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte), String)
                ' An account is accepted only when BuscarFill returns False for it; otherwise the
                ' description is blanked and focus goes back to the account box. CInt needs the
                ' account number to fit in an Integer.
                If Not BuscarFill(CInt(CompteImputacio)) Then
                    TxtCompteIm.Text = CompteImputacio
                    Try
                        ' Only the description lookup is guarded; an exception here leaves the
                        ' account number already written and the old description in place.
                        TXTDescCompteIm.Text = DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                    Catch ex As Exception

                    End Try
                Else
                    MsgBox("Ha de ser un compte fill")
                    TXTDescCompteIm.Text = ""
                    TxtCompteIm.Focus()
                End If
            End If

        Else
            If Not String.IsNullOrEmpty(TXTDescCompteIm.Text) Then
                ajudaCta = New AjudesPetites.AjudaCompte(con)
                ' Backslashes are doubled for the MySQL string literal and single quotes are
                ' doubled, so a description such as O'Brien\x is sent as O''Brien\\x inside the
                ' LIKE pattern.
                ajudaCta.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GVNomExercici & "' and Designacio LIKE'%" & TXTDescCompteIm.Text.Replace("\", "\\").Replace("'", "''") & "%' and idEmpresa=" & GVIdEmpresa)
                ajudaCta.ShowDialog()

                If DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                    CompteImputacio = CType((DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte), String)
                    If Not BuscarFill(CInt(CompteImputacio)) Then
                        TxtCompteIm.Text = CompteImputacio
                        Try
                            TXTDescCompteIm.Text = DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                        Catch ex As Exception

                        End Try
                    Else
                        MsgBox("Ha de ser un compte fill")
                        TXTDescCompteIm.Text = ""
                        TxtCompteIm.Focus()
                    End If
                End If

            Else
                ajudaCta = New AjudesPetites.AjudaCompte(con)
                ' With neither field filled, the only restriction is exercise and company, so the
                ' dialog shows every account of the current chart.
                ajudaCta.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GVNomExercici & "' and idEmpresa=" & GVIdEmpresa)
                ajudaCta.ShowDialog()

                If DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                    CompteImputacio = CType((DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte), String)
                    If Not BuscarFill(CInt(CompteImputacio)) Then
                        TxtCompteIm.Text = CompteImputacio
                        Try
                            TXTDescCompteIm.Text = DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                        Catch ex As Exception

                        End Try
                    Else
                        MsgBox("Ha de ser un compte fill")
                        TXTDescCompteIm.Text = ""
                        TxtCompteIm.Focus()
                    End If
                End If


            End If

        End If
        ' Runs after every branch, so even a rejected or unchanged value ends up without spaces.
        TxtCompteIm.Text = TxtCompteIm.Text.Replace(" ", "")
        TXTDescCompteIm.Text = TXTDescCompteIm.Text
        ' Called on every path, including when nothing was chosen, after the last read of
        ' Valors.getCompte in this method.
        AjudesPetites.Valors.natejarVars()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same three-way search as ajudaCompteIm, applied to TXTCompte and TXTDescCompte, with the
    ''' same acceptance rule through BuscarFill.
    ''' </summary>
    Private Sub ajudaCompte()
        Dim CompteImputacio As String = ""
        Dim ajudaCta As AjudesPetites.AjudaCompte
        Cursor = Cursors.WaitCursor
        omplirdsplacompte("")
        If Not String.IsNullOrEmpty(TXTCompte.Text.Replace(" ", "")) Then
            'Ha tecleat el compte
            ajudaCta = New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GVNomExercici & "' and idEmpresa=" & GVIdEmpresa & " And cast(Compte as char) like'" & TXTCompte.Text.Replace(" ", "").Replace("\", "\\").Replace("'", "''") & "%'", TXTCompte.Text.Replace(" ", ""))
            ajudaCta.ShowDialog()

            If DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                CompteImputacio = CType((DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte), String)
                If Not BuscarFill(CInt(CompteImputacio)) Then
                    TXTCompte.Text = CompteImputacio
                    Try
                        TXTDescCompte.Text = DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                    Catch ex As Exception

                    End Try
                Else
                    MsgBox("Ha de ser un compte fill")
                    TXTDescCompte.Text = ""
                    TXTCompte.Focus()
                End If
            End If

        Else
            If Not String.IsNullOrEmpty(TXTDescCompte.Text) Then
                ajudaCta = New AjudesPetites.AjudaCompte(con)
                ' The description is matched anywhere in Designacio because of the leading and
                ' trailing percent signs, after the same backslash and quote doubling.
                ajudaCta.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GVNomExercici & "' and Designacio LIKE'%" & TXTDescCompte.Text.Replace("\", "\\").Replace("'", "''") & "%' and idEmpresa=" & GVIdEmpresa)
                ajudaCta.ShowDialog()

                If DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                    CompteImputacio = CType((DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte), String)
                    If Not BuscarFill(CInt(CompteImputacio)) Then
                        TXTCompte.Text = CompteImputacio
                        Try
                            TXTDescCompte.Text = DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                        Catch ex As Exception

                        End Try
                    Else
                        MsgBox("Ha de ser un compte fill")
                        TXTDescCompte.Text = ""
                        TXTCompte.Focus()
                    End If
                End If

            Else
                ajudaCta = New AjudesPetites.AjudaCompte(con)
                ajudaCta.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GVNomExercici & "' and idEmpresa=" & GVIdEmpresa)
                ajudaCta.ShowDialog()

                If DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                    CompteImputacio = CType((DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte), String)
                    If Not BuscarFill(CInt(CompteImputacio)) Then
                        TXTCompte.Text = CompteImputacio
                        Try
                            TXTDescCompte.Text = DSGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                        Catch ex As Exception

                        End Try
                    Else
                        MsgBox("Ha de ser un compte fill")
                        TXTDescCompte.Text = ""
                        TXTCompte.Focus()
                    End If
                End If


            End If

        End If
        ' Spaces are removed from the account number whichever branch ran, even when the dialog
        ' was cancelled.
        TXTCompte.Text = TXTCompte.Text.Replace(" ", "")
        AjudesPetites.Valors.natejarVars()
        Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Turns user text into a literal for SQL built by concatenation. A value that parses as a Long
    ''' is written with invariant digits, so "4312" gives 4312. Anything else gives NULL, as with
    ''' "43a" or "1.000" (thousand separators are not accepted). A comparison such as Compte=NULL
    ''' matches no rows, so bad input empties the result instead of breaking the statement.
    ''' </summary>
    Private Function NumeroSql(ByVal text As String) As String
        Dim valor As Long
        If Long.TryParse(text, valor) Then
            Return valor.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "NULL"
    End Function

    ''' <summary>
    ''' Rebuilds the one-row ResumAmortitzacio summary for the amortization in TXTNumAmortitzacio.
    ''' The summary is built from the sum of ledger credits, the form's dates, value and month
    ''' count, and the checked months in DGMesosRecuperats. Nothing is touched when OmplirDsMajor
    ''' returns False.
    ''' </summary>
    Private Sub GraellaResum()
        Dim str As String = ""
        If TXTCompte.Text <> "" Then
            ' The account filter is added only when an account is typed, so an empty account sums
            ' credits for the amortization across every account.
            str = " AND Compte=" & NumeroSql(TXTCompte.Text)
        Else
            str = ""
        End If

        ' Grouping by NumAmortitzacio with that number fixed yields at most one row, which is why
        ' only row 0 of MajorAmortitzacio is read below; Coalesce counts null credits as zero.
        If OmplirDsMajor("Select Sum(Coalesce(Credit,0))as Total From major Where (idempresa=" & GVIdEmpresa & ") And (NumAmortitzacio=" & NumeroSql(TXTNumAmortitzacio.Text.Replace(" ", "")) & str & " ) Group by NumAmortitzacio") Then
            ' The summary table holds a single row; it is created on first use and overwritten
            ' afterwards.
            If DSGralDades.ResumAmortitzacio.Rows.Count = 0 Then DSGralDades.ResumAmortitzacio.Rows.Add()
            DSGralDades.ResumAmortitzacio.Rows(0).Item("DataIni") = DataInicial.Value.ToString("dd/MM/yyyy")
            DSGralDades.ResumAmortitzacio.Rows(0).Item("DataFi") = DataFinal.Value.ToString("dd/MM/yyyy")

            If Not String.IsNullOrEmpty(TXTNumeroMesos.Text.Replace(" ", "")) Then
                DSGralDades.ResumAmortitzacio.Rows(0).Item("NumMesos") = TXTNumeroMesos.Text
            End If
            If Not String.IsNullOrEmpty(TxtValor.Text.Replace(" ", "")) Then
                DSGralDades.ResumAmortitzacio.Rows(0).Item("ImportIni") = TxtValor.Text
            End If

            ' A null total, for example with no credits at all, leaves ImportAmortitzat with its
            ' previous value instead of writing zero.
            If DSGralDades.Tables("MajorAmortitzacio").Rows(0).Item("Total") IsNot DBNull.Value Then
                DSGralDades.ResumAmortitzacio.Rows(0).Item("ImportAmortitzat") = DSGralDades.Tables("MajorAmortitzacio").Rows(0).Item("Total")
            End If

            DSGralDades.ResumAmortitzacio.Rows(0).Item("MesosAmortitzats") = ObtenirMesosAmortitzats()


            If Not String.IsNullOrEmpty(TxtValor.Text.Replace(" ", "")) Then
                If DSGralDades.Tables("MajorAmortitzacio").Rows(0).Item("Total") IsNot DBNull.Value Then
                    ' Relies on implicit conversion of the text box value. For example, a value of
                    ' 12000 with credits totalling 3000 gives a pending amount of 9000. When there
                    ' is no total, or no value, the pending amount is forced to 0 rather than the
                    ' full value.
                    DSGralDades.ResumAmortitzacio.Rows(0).Item("ImportPendent") = TxtValor.Text - DSGralDades.Tables("MajorAmortitzacio").Rows(0).Item("Total")
                Else
                    DSGralDades.ResumAmortitzacio.Rows(0).Item("ImportPendent") = 0
                End If
            Else
                DSGralDades.ResumAmortitzacio.Rows(0).Item("ImportPendent") = 0
            End If

            If Not String.IsNullOrEmpty(TXTNumeroMesos.Text) Then
                If DSGralDades.ResumAmortitzacio.Rows(0).Item("MesosAmortitzats") IsNot DBNull.Value Then
                    ' For example, 60 months with 12 checked month cells gives 48 pending months;
                    ' if TXTNumeroMesos is empty, MesosPendents keeps whatever it held before.
                    DSGralDades.ResumAmortitzacio.Rows(0).Item("MesosPendents") = TXTNumeroMesos.Text - DSGralDades.ResumAmortitzacio.Rows(0).Item("MesosAmortitzats")
                End If
            End If
        Else

        End If


    End Sub
    ''' <summary>
    ''' Counts every cell equal to 1 across all rows of DGMesosRecuperats, skipping the four
    ''' identifying columns by name. A grid with two rows holding 3 and 2 marked months returns 5,
    ''' and an empty grid returns 0.
    ''' </summary>
    Public Function ObtenirMesosAmortitzats() As Integer
        Dim contadorMesosAmortitzats As Integer = 0
        Dim row As Integer = 0
        Dim column As Integer = 0
        For row = 0 To DGMesosRecuperats.Rows.Count - 1
            For column = 0 To DGMesosRecuperats.Rows(row).Cells.Count - 1 'No volem els camps Id Destí
                If DGMesosRecuperats.Columns(column).Name <> "NumAmortitzacioGrid" And DGMesosRecuperats.Columns(column).Name <> "IdEmpresaGrid" And DGMesosRecuperats.Columns(column).Name <> "AnoGrid" And DGMesosRecuperats.Columns(column).Name <> "NomExerciciGrid" Then
                    If DGMesosRecuperats.Rows(row).Cells(column).Value = 1 Then
                        contadorMesosAmortitzats += 1
                    End If
                End If
            Next column
        Next row
        Return contadorMesosAmortitzats

    End Function

    ''' <summary>
    ''' Shows the amortization report in a non-modal viewer built over DSGralDades. The grid's data
    ''' source is saved and detached while the marks table is loaded for the report, and again while
    ''' it is cleared. The same object is reattached at the end.
    ''' </summary>
    Private Sub Visualitzar()
        OmplirDSDadesAmortitzacions()
        Dim data As Object
        data = DGMesosRecuperats.DataSource

        DGMesosRecuperats.DataSource = Nothing

        ' Loads the marks for every amortization of the current company, not only the one on
        ' screen.
        OmplirDsMarques("Select * From marcaamortitzacions Where idEmpresa=" & GVIdEmpresa)

        Dim ImpVisor As New ImpVisorAmortitzacions(con, DSGralDades)

        ImpVisor.Show()

        ' Runs as soon as Show returns, because the viewer is non-modal, not when the viewer is
        ' closed.
        DSGralDades.MarcaAmortitzacions.Clear()

        DGMesosRecuperats.DataSource = data

    End Sub

    ''' <summary>
    ''' Same preparation as Visualitzar, but prints through ImprimirRPT without showing the viewer.
    ''' Any exception is swallowed here, so the marks are always cleared and the grid is always
    ''' rebound.
    ''' </summary>
    Private Sub Imprimir()
        OmplirDSDadesAmortitzacions()
        Dim data As Object
        data = DGMesosRecuperats.DataSource
        DGMesosRecuperats.DataSource = Nothing

        OmplirDsMarques("Select * From marcaamortitzacions Where idEmpresa=" & GVIdEmpresa)

        Dim ImpVisor As New ImpVisorAmortitzacions(con, DSGralDades)
        Try
            ImprimirRPT(ImpVisor)

        Catch ex As Exception

        End Try

        DSGralDades.MarcaAmortitzacions.Clear()

        DGMesosRecuperats.DataSource = data

    End Sub

    ''' <summary>
    ''' Same preparation as Visualitzar, then hands the viewer's report control to
    ''' ExportarDadesCRV.exportaReport. There is no exception handling, so a failure there skips the
    ''' clearing and rebinding below.
    ''' </summary>
    Private Sub Exportar()
        OmplirDSDadesAmortitzacions()
        Dim data As Object
        data = DGMesosRecuperats.DataSource
        DGMesosRecuperats.DataSource = Nothing

        OmplirDsMarques("Select * From marcaamortitzacions Where idEmpresa=" & GVIdEmpresa)

        Dim ImpVisor As New ImpVisorAmortitzacions(con, DSGralDades)
        ExportarDadesCRV.exportaReport(ImpVisor.CRVisor)


        DSGralDades.MarcaAmortitzacions.Clear()

        DGMesosRecuperats.DataSource = data

    End Sub

    ''' <summary>
    ''' Prints only when the user confirms the print dialog. It copies the chosen printer, page
    ''' range, collation and copies into the Crystal report's print options and forces A4 paper with
    ''' automatic paper source. If the range stays at 0 to 0, Crystal Reports prints every page. Any
    ''' failure is reported in a message box instead of propagating.
    ''' </summary>
    Private Sub ImprimirRPT(ByRef Visor As ImpVisorAmortitzacions)

        Try
            If PrintDialog.ShowDialog() = DialogResult.OK Then
                Dim NomImpressora As String = PrintDialog.PrinterSettings.PrinterName
                Dim paginaInici As Integer = PrintDialog.PrinterSettings.FromPage
                Dim paginaFinal As Integer = PrintDialog.PrinterSettings.ToPage
                Dim Intercalar As Boolean = PrintDialog.PrinterSettings.Collate
                Dim numCopies As Integer = PrintDialog.PrinterSettings.Copies

                '** Imprimir per la impresora que es selecciona del PrintDialog.
                Visor.ImpAmortitzacions1.PrintOptions.PrinterName = NomImpressora

                '** Establir DIN-A4, de moment hardcoded
                Visor.ImpAmortitzacions1.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4

                '** Establir l'origen del paper automàtic
                Visor.ImpAmortitzacions1.PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Auto

                ' The argument order of PrintToPrinter is copies, collate, first page, last page.
                Visor.ImpAmortitzacions1.PrintToPrinter(numCopies, Intercalar, paginaInici, paginaFinal)

            End If
        Catch ex As Exception
            MessageBox.Show("No s'ha pogut imprimir." & vbCrLf & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try


    End Sub

    ''' <summary>
    ''' Opens the ImpressionsResum window non-modally on the shared connection, independent of the
    ''' amortization currently loaded.
    ''' </summary>
    Private Sub BTSituacioAmortitzacio_Click(sender As System.Object, e As System.EventArgs) Handles BTSituacioAmortitzacio.Click
        Dim situacio As New ImpressionsResum(con)
        situacio.Show()
    End Sub

    ''' <summary>
    ''' Sets EstatComptes and sends focus back to an account box whenever the amortization grid is
    ''' entered before both accounts pass. No account gives 1. A main account for which
    ''' omplirdsplacompte returns True under a CompteSuperior filter gives 2. An imputation account
    ''' that returns True under that filter gives 3. No imputation account gives 4. Only when all
    ''' checks pass does it set 0 and leave focus on the grid.
    ''' </summary>
    Private Sub UGAmortitzacions_GotFocus(sender As System.Object, e As System.EventArgs) Handles UGAmortitzacions.GotFocus
        If String.IsNullOrEmpty(TXTCompte.Text.Replace(" ", "")) Then
            EstatComptes = 1
            TXTCompte.Focus()
        Else
            ' Spaces, dots and commas are removed before building the filter, so "62.810" becomes
            ' CompteSuperior=62810. The fragment ends in AND so it can be joined to further
            ' conditions.
            If omplirdsplacompte(" CompteSuperior=" & NumeroSql(TXTCompte.Text.Replace(" ", "").Replace(".", "").Replace(",", "")) & " AND ") Then
                EstatComptes = 2
                TXTCompte.Focus()
            Else
                If Not String.IsNullOrEmpty(TxtCompteIm.Text.Replace(" ", "")) Then
                    If omplirdsplacompte(" CompteSuperior=" & NumeroSql(TxtCompteIm.Text.Replace(" ", "").Replace(".", "").Replace(",", "")) & " AND ") Then
                        EstatComptes = 3
                        TxtCompteIm.Focus()
                        Exit Sub
                    End If
                Else
                    EstatComptes = 4
                    TxtCompteIm.Focus()
                    Exit Sub
                End If
                ' Reached only when the main account passes and the imputation account, which must
                ' be present, also passes.
                EstatComptes = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the date from year, month and day so any time of day is ignored. It then compares
    ''' with DateSerial(year, month + 1, 0), where day 0 means the day before the first of the next
    ''' month. In February of a leap year that is the 29th. For December, month 13 rolls into the
    ''' next January and day 0 steps back to the last day of December.
    ''' </summary>
    Private Function ultimDiaMes(ByVal data As DateTime) As Boolean
        Dim NovaData As Date
        Dim UltimDiel As Date
        NovaData = DateSerial(data.Year, data.Month, data.Day)
        UltimDiel = DateSerial(data.Year, data.Month + 1, 0)
        If UltimDiel = NovaData Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Uses the same DateSerial rollover as ultimDiaMes to return the last day of the month of the
    ''' given date; the result carries no time of day.
    ''' </summary>
    Private Function getUltimDiaMes(ByVal data As DateTime) As Date
        Dim UltimDiel As Date

        UltimDiel = DateSerial(data.Year, data.Month + 1, 0)
        Return UltimDiel
    End Function

    ''' <summary>
    ''' Cancelling the Validating event keeps focus on DataFinal until a month-end date is chosen.
    ''' </summary>
    Private Sub DataFinal_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles DataFinal.Validating
        If Not ultimDiaMes(DataFinal.Value) Then
            MsgBox("La data final ha de ser final de mes", MsgBoxStyle.Exclamation, "Atenció")
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Offers deletion of one month's entry when a marked month cell is clicked. Columns 2 to 13
    ''' are the twelve months, and the month number passed on is the column index minus 1, so column
    ''' 2 is month 1 and column 13 is month 12. Position comes from CurrentCell and CurrentRow
    ''' rather than from the event arguments.
    ''' </summary>
    Private Sub DGMesosRecuperats_CellContentClick(ByVal sender As System.Object, ByVal e As DataGridViewCellEventArgs) Handles DGMesosRecuperats.CellContentClick

        Dim columnIndex As Integer = DGMesosRecuperats.CurrentCell.ColumnIndex
        Dim rowIndex As Integer = DGMesosRecuperats.CurrentRow.Index

        'valida que la columna sigui diferent de numAmortitzacio, empresa, nom de l'exercici i que cap exercici estigui tancat -> 0: Exercici obert, 1:Exercici tancat                
        If rowIndex < 0 Then
            Exit Sub
        End If

        If columnIndex > 1 And columnIndex < 14 Then
            'valida que estigui marcat el checkbox
            If DGMesosRecuperats.CurrentCell.Value = 1 Then
                ' Deletion stops here whenever Rutina.EstatExerciciTrueFalse returns False.
                If Not Rutina.EstatExerciciTrueFalse() Then
                    MessageBox.Show("Exercici tancat, no espoden eliminar amortitzacions.", "Atenció", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                ' Column 15 is compared with GVNomExercici, so marks belonging to another exercise
                ' cannot be deleted from here.
                If DGMesosRecuperats.Rows(rowIndex).Cells(15).Value <> GVNomExercici Then
                    MessageBox.Show("L'apunt de l'amortització del mes de " & DGMesosRecuperats.Columns(columnIndex).DataPropertyName & " que ha seleccionat no correspont a l'exercici actual.", "Atenció", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                'Si es troba marcat obre el missatge de confirmació
                Dim resultat = MessageBox.Show("Vol eliminar l'apunt de l'amortització del mes de " & DGMesosRecuperats.Columns(columnIndex).DataPropertyName & "?", "Informació", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If resultat = DialogResult.Yes Then
                    eliminaApuntAmortitzacio(TXTNumAmortitzacio.Text, columnIndex - 1, DGMesosRecuperats.Columns(columnIndex).DataPropertyName)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Deletes a month's ledger entry and then its mark inside one transaction begun on con.myCon.
    ''' The mark is deleted only if the entry deletion succeeded. bool is True on failure, which
    ''' rolls back and shows an error. On success it commits, confirms, and reloads the marks for
    ''' this amortization.
    ''' </summary>
    Private Sub eliminaApuntAmortitzacio(numAmortitzacio As String, mes As Integer, nomMes As String)

        Cursor = Cursors.WaitCursor

        Dim transaccio As MySqlTransaction = con.myCon.BeginTransaction()
        Dim bool As Boolean = False

        bool = Not eliminaApunt(numAmortitzacio, mes)

        If Not bool Then
            bool = Not eliminaMarca(numAmortitzacio, nomMes)
        End If

        If bool Then
            MessageBox.Show("Error al modificar el eliminar l'apunt de l'amortització.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            transaccio.Rollback()
        Else
            transaccio.Commit()
            MessageBox.Show("L'apunt de l'amortització del mes de " & nomMes & " s'ha eliminat correctament.", "Informació", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The reload filters by the field idEmpresa rather than GVIdEmpresa, and by the
            ' amortization number through NumeroSql, so a non-numeric number reloads no rows.
            OmplirDsMarques("Select * From marcaamortitzacions Where NumAmortitzacio=" & NumeroSql(numAmortitzacio.Replace(" ", "")) & " And IdEmpresa=" & idEmpresa)

        End If

        Cursor = Cursors.Default


    End Sub

End Class
