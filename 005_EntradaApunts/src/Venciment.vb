''' <summary>
''' Windows form for editing the due-date rows of one accounting entry line, identified by
''' operation, entry, company and fiscal year. The rows are loaded through a MySQL data adapter into
''' the typed table DsVenciment.Venciments. On load, it reads the stored rows whose xec is null or
''' 0. If there are none, it seeds one row carrying the whole amount on the debit or credit side.
''' Each time the user leaves the last grid row, AfegirFila adds up the Saldo column. If the total
''' falls short of the amount, it appends a row holding the remainder; once the total matches,
''' guardar writes everything back and the row-leave handler closes the form. WndProc records
''' whether the close came from the window's system close command, and FormClosing reads that flag.
''' </summary>
Public Class Venciment
    ''' <summary>
    ''' Set by WndProc: True when the last WM_SYSCOMMAND was SC_CLOSE, False after any other system
    ''' command. When it is True, FormClosing does nothing.
    ''' </summary>
    Dim cierraVentana As Boolean
    Private con As ClassesBd.UtilitatsBD
    ''' <summary>
    ''' Created in omplirDsVenciment and used by guardar for Update, so guardar only works after the
    ''' form has loaded its rows.
    ''' </summary>
    Private dt As MySql.Data.MySqlClient.MySqlDataAdapter
    Private cb As MySql.Data.MySqlClient.MySqlCommandBuilder
    ''' <summary>
    ''' Becomes True after AfegirFila calls guardar. From then on AfegirFila returns at once, and
    ''' DGVenciments_RowLeave closes the form.
    ''' </summary>
    Dim guardat As Boolean = False
    ''' <summary>
    ''' Set by omplirDsVenciment. Load uses it to decide whether to seed a first row.
    ''' </summary>
    Dim hiHaFiles As Boolean

    Dim op As Integer
    ''' <summary>
    ''' -1 means no reference. Any other value makes guardar fill an empty NumXec with "Op."
    ''' followed by this number.
    ''' </summary>
    Dim refOpAux As Integer = -1
    Dim dataOp As String = "1900-01-01"
    Dim ap As Integer
    Dim Import As Double
    ''' <summary>
    ''' Only the values 1 and 2 are acted on by the shown code. Any other value leaves Debit and
    ''' Credit untouched.
    ''' </summary>
    Dim costatDbCd As Integer  '1Debe 2Haber 3 Deve 4 Veure
    Dim cmp As String = ""
    Dim Dcmp As String = ""
    Dim ConcX As String = ""
    Dim ClX As String = ""
    ''' <summary>
    ''' Converted with CInt in guardar. The constructor's default of "" makes that conversion throw,
    ''' so such rows get Divisa 1 from the catch.
    ''' </summary>
    Dim monedax As String = "1"
    Dim exercici As String

    ''' <summary>
    ''' Only stores the caller's values and shows the amount and account description. No database
    ''' query runs until the Load event.
    ''' </summary>
    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD, ByVal imp As Decimal, ByVal oper As Integer, _
               ByVal apnt As Integer, ByVal costat As Integer, ByVal compte As String, ByVal descompte As String, _
               ByVal concepteX As String, ByVal clauX As String, ByVal operAux As Integer, Optional ByVal divisaX As String = "", Optional ByVal dataOper As String = "")

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        con = connectar
        Import = imp
        op = oper
        Try
            ' If reading the global date throws, the fixed fallback date below is used instead.
            dataOp = GlobalVars.GV.GVDates
        Catch ex As Exception
            dataOp = "1900-01-01"
        End Try
        refOpAux = operAux
        ap = apnt
        costatDbCd = costat

        TxtImport.Text = Import.ToString("N")
        cmp = compte
        Dcmp = descompte
        lblCompte.Text = Dcmp
        ConcX = concepteX
        ClX = clauX
        monedax = divisaX

    End Sub

    ''' <summary>
    ''' Clears the table before filling, so a second call replaces the earlier rows rather than
    ''' adding to them. It also leaves behind the adapter and command builder that guardar needs.
    ''' </summary>
    Public Sub omplirDsVenciment(ByVal txt As String)
        DsVenciment.Venciments.Clear()
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter(txt, con.myCon)
        cb = New MySql.Data.MySqlClient.MySqlCommandBuilder(dt)
        cb.SetAllValues = False
        dt.Fill(DsVenciment, "Venciments")
        If DsVenciment.Venciments.Rows.Count = 0 Then
            hiHaFiles = False
        Else
            hiHaFiles = True
        End If
    End Sub

    ''' <summary>
    ''' ix is the grid row being left. The method totals Saldo over all grid rows and compares the
    ''' total with Import. For example, with Import 1000 and a single Saldo of 600, it adds a row
    ''' with Import 400 and saves nothing. When a later total reaches 1000, it calls guardar.
    ''' </summary>
    Public Sub AfegirFila(ByVal ix As Integer)
        Dim i As Integer = 0
        Dim quedaImport As Decimal = 0
        Dim ffix As Integer

        DGVenciments.EndEdit()
        If DGVenciments.CurrentRow Is DBNull.Value Then
            Exit Sub
        Else
            If guardat Then
                Exit Sub
            Else
                ' Cells whose Saldo is DBNull are skipped, so blank rows count as zero.
                While i <= DGVenciments.RowCount - 1
                    If DGVenciments.Rows(i).Cells("Saldo").Value IsNot DBNull.Value Then
                        quedaImport += Double.Parse(DGVenciments.Rows(i).Cells("Saldo").Value)
                    End If
                    i += 1
                End While
                If quedaImport <> Import Then
                    DsVenciment.Venciments.Rows.Add()
                    ' Rows.Add appends at the end of the table. RowLeave calls this method only
                    ' when the last grid row is left, so CurrentRow.Index + 1 points at the new
                    ' row.
                    ffix = DGVenciments.CurrentRow.Index + 1
                    DsVenciment.Venciments.Rows(ffix).Item("Operacio") = op
                    DsVenciment.Venciments.Rows(ffix).Item("Apunt") = ap
                    DsVenciment.Venciments.Rows(ffix).Item("IdEmpresa") = GlobalVars.GV.GVIdEmpresa
                    DsVenciment.Venciments.Rows(ffix).Item("NomExercici") = GlobalVars.GV.GVNomExercici
                    ' The new row takes its date from the first row, not from the global date.
                    DsVenciment.Venciments.Rows(ffix).Item("Data") = DsVenciment.Venciments.Rows(0).Item("Data")
                    DsVenciment.Venciments.Rows(ffix).Item("Import") = Import - quedaImport
                    Select Case costatDbCd
                        Case 1
                            DsVenciment.Venciments.Rows(ffix).Item("Debit") = DsVenciment.Venciments.Rows(ffix).Item("Import")
                            ' Both the new row and the row just left get their debit or credit
                            ' mirrored from Import.
                            DsVenciment.Venciments.Rows(ix).Item("Debit") = DsVenciment.Venciments.Rows(ix).Item("Import")
                        Case 2
                            DsVenciment.Venciments.Rows(ffix).Item("Credit") = DsVenciment.Venciments.Rows(ffix).Item("Import")
                            DsVenciment.Venciments.Rows(ix).Item("Credit") = DsVenciment.Venciments.Rows(ix).Item("Import")
                    End Select
                    DGVenciments.EndEdit()
                    ' Moves focus on to the next cell so entry can continue in the new row.
                    SendKeys.Send("{Tab}")
                End If
                ' After a remainder row has been added, the total is still short. Execution
                ' therefore takes the Else branch and guardat stays False.
                If quedaImport = Import Then
                    Try
                        guardar()
                        guardat = True
                    Catch ex As Exception
                        ' If saving throws, the form closes without setting guardat.
                        Close()
                    End Try


                Else
                    guardat = False
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Works in two passes. The first pass removes rows whose grid Saldo is empty or zero. The
    ''' second fills blank columns with the constructor's values and aligns Debit or Credit with
    ''' Import. Pending changes are then sent through the adapter.
    ''' </summary>
    Public Sub guardar()
        Dim ii As Integer = DGVenciments.Rows.Count - 1
        ' Walks backwards because Delete on a newly added row removes it from the collection.
        ' Going from the end keeps the lower indices still to be visited valid. Grid row ii is
        ' assumed to match table row ii.
        While ii >= 0
            If DGVenciments.Rows(ii).Cells("Saldo").Value Is DBNull.Value Then
                DsVenciment.Venciments.Rows(ii).Delete()
            Else
                If DGVenciments.Rows(ii).Cells("Saldo").Value = 0 Then
                    DsVenciment.Venciments.Rows(ii).Delete()
                End If
            End If
            ii -= 1
        End While

        For i As Integer = 0 To DsVenciment.Venciments.Rows.Count - 1
            ' Any exception in this block, including one from reading a row already marked
            ' deleted, skips the remaining defaults for that row only.
            Try
                If refOpAux <> -1 Then
                    If DsVenciment.Venciments.Rows(i).Item("NumXec") Is DBNull.Value Then
                        DsVenciment.Venciments.Rows(i).Item("NumXec") = "Op." & refOpAux
                    End If
                End If
                If DsVenciment.Venciments.Rows(i).Item("Compte") Is DBNull.Value Then
                    DsVenciment.Venciments.Rows(i).Item("Compte") = cmp
                End If
                If DsVenciment.Venciments.Rows(i).Item("DescCompte") Is DBNull.Value Then
                    DsVenciment.Venciments.Rows(i).Item("DescCompte") = Dcmp
                End If
                If DsVenciment.Venciments.Rows(i).Item("Clau") Is DBNull.Value Then
                    DsVenciment.Venciments.Rows(i).Item("Clau") = ClX
                End If
                If DsVenciment.Venciments.Rows(i).Item("Concepte") Is DBNull.Value Then
                    DsVenciment.Venciments.Rows(i).Item("Concepte") = ConcX
                End If
                Try
                    If DsVenciment.Venciments.Rows(i).Item("Divisa") Is DBNull.Value Then
                        ' Divisa is set when it is DBNull or an empty string. If monedax does not
                        ' convert to an integer, the catch stores 1.
                        DsVenciment.Venciments.Rows(i).Item("Divisa") = CInt(monedax)
                    Else
                        If DsVenciment.Venciments.Rows(i).Item("Divisa").ToString = "" Then
                            DsVenciment.Venciments.Rows(i).Item("Divisa") = CInt(monedax)
                        End If
                    End If
                Catch ex As Exception
                    DsVenciment.Venciments.Rows(i).Item("Divisa") = 1
                End Try

            Catch ex As Exception
            End Try

            Try
                Select Case costatDbCd
                    Case 1
                        ' Debit is forced to equal Import whenever it is missing or differs.
                        ' Credit is handled the same way for side 2.
                        If DsVenciment.Venciments.Rows(i).Item("Debit") Is DBNull.Value OrElse DsVenciment.Venciments.Rows(i).Item("Debit") <> DsVenciment.Venciments.Rows(i).Item("Import") Then
                            DsVenciment.Venciments.Rows(i).Item("Debit") = DsVenciment.Venciments.Rows(i).Item("Import")
                        End If
                    Case 2
                        If DsVenciment.Venciments.Rows(i).Item("Credit") Is DBNull.Value OrElse DsVenciment.Venciments.Rows(i).Item("Credit") <> DsVenciment.Venciments.Rows(i).Item("Import") Then
                            DsVenciment.Venciments.Rows(i).Item("Credit") = DsVenciment.Venciments.Rows(i).Item("Import")
                        End If

                End Select
            Catch ex As Exception
            End Try

            DsVenciment.Venciments.Rows(i).EndEdit()
        Next i
        DGVenciments.EndEdit()
        ' If Update fails, the message is shown and the method returns before AcceptChanges. The
        ' rows stay pending, so HasChanges remains True. The method returns normally, so
        ' AfegirFila still sets guardat.
        If DsVenciment.HasChanges Then
            Try
                dt.Update(DsVenciment, "Venciments")
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            DsVenciment.Venciments.AcceptChanges()
        End If
    End Sub


    ''' <summary>
    ''' Watches for WM_SYSCOMMAND (&amp;H112). The flag is True only when the command is SC_CLOSE
    ''' (&amp;HF060). Other messages leave the flag as it is, and every message still goes to the
    ''' base handler.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg

            'WM_SYSCOMMAND
            Case &H112

                'SC_CLOSE
                If m.WParam.ToInt32 = &HF060 Then
                    cierraVentana = True
                Else
                    cierraVentana = False
                End If

        End Select

        MyBase.WndProc(m)
    End Sub
    ''' <summary>
    ''' When the close did not come from the system close command, focus moves out of the grid,
    ''' which can run its leave handlers before HasChanges is checked. The user's answer becomes the
    ''' form's DialogResult: No, or OK for Yes or when there are no changes.
    ''' </summary>
    Private Sub Venciment_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If cierraVentana Then

        Else
            Me.TxtImport.Focus()
            If DsVenciment.HasChanges Then
                Dim Msg As Integer
                Msg = MsgBox("Guardar venciment abans de sortir?", MsgBoxStyle.YesNo)
                ' Both answers only set DialogResult for the caller; nothing is written here.
                If Msg = MsgBoxResult.No Then
                    'No
                    DialogResult = DialogResult.No
                    ' Answering No returns here, so the GC.Collect below runs only on the OK
                    ' paths.
                    Exit Sub
                Else
                    'si
                    DialogResult = DialogResult.OK
                End If
            Else
                DialogResult = DialogResult.OK
            End If

            Try
                GC.Collect()
            Catch ex As Exception

            End Try
        End If
    End Sub


    ''' <summary>
    ''' Letters, symbols, surrogates and spaces are replaced by Chr(0) so they are not typed. A
    ''' period becomes a comma, the decimal separator expected here. Char.IsSymbol does not cover
    ''' punctuation such as '-', so those characters pass through.
    ''' </summary>
    Private Sub Venciment_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If Char.IsSymbol(e.KeyChar) Or Char.IsLetter(e.KeyChar) Or Char.IsSurrogate(e.KeyChar) Then
            e.KeyChar = Chr(0)
        End If
        If e.KeyChar = "." Then
            e.KeyChar = ","
        End If
        If e.KeyChar = " " Then
            e.KeyChar = Chr(0)
        End If

    End Sub

    Private Sub Venciment_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Venciments de la operació " & op
        Dim selvc As String
        ' op and ap are concatenated as numbers. The fiscal-year name is escaped with
        ' MySqlHelper.EscapeString, and appending "" turns Nothing into an empty string first.
        selvc = "Select * from venciment Where Operacio=" & op & " And Apunt=" & ap & " and IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " and NomExercici = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(GlobalVars.GV.GVNomExercici & "") & "' and (xec is null or xec=0) "
        Log.Log.escriuLiniaLog("OMPVT", selvc)
        omplirDsVenciment(selvc)
        ' With no stored rows, one row is seeded with the full amount. On side 1 it goes to Import
        ' and Debit, and on side 2 to Import and Credit.
        If Not hiHaFiles Then
            DsVenciment.Venciments.Rows.Add()
            DsVenciment.Venciments.Rows(0).Item("Operacio") = op
            DsVenciment.Venciments.Rows(0).Item("Apunt") = ap
            DsVenciment.Venciments.Rows(0).Item("IdEmpresa") = GlobalVars.GV.GVIdEmpresa
            DsVenciment.Venciments.Rows(0).Item("NomExercici") = GlobalVars.GV.GVNomExercici
            DsVenciment.Venciments.Rows(0).Item("Data") = GlobalVars.GV.GVDates
            Select Case costatDbCd
                Case 1
                    DsVenciment.Venciments.Rows(0).Item("Import") = Import
                    DsVenciment.Venciments.Rows(0).Item("Debit") = Import
                Case 2
                    DsVenciment.Venciments.Rows(0).Item("Credit") = Import
                    DsVenciment.Venciments.Rows(0).Item("Import") = Import
            End Select
            ' Puts the cursor in the second column of the seeded row so the user can start typing
            ' there.
            DGVenciments.CurrentCell = DGVenciments.Rows(0).Cells(1)

        End If


    End Sub


    Private Sub DGVenciments_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVenciments.CellLeave
        If DGVenciments.CurrentCell IsNot Nothing Then
            ' The column is taken from CurrentCell, while the row comes from e.RowIndex.
            Select Case DGVenciments.CurrentCell.OwningColumn.Name

                Case "Fecha"
                    If Me.DGVenciments.Rows(e.RowIndex).Cells("Fecha").Value Is DBNull.Value Then
                        Try
                            ' A DBNull or empty Fecha is filled from the text being edited, parsed
                            ' with CDate and stored as a dd/MM/yyyy string. Text that cannot be
                            ' parsed falls back to today's date.
                            Me.DGVenciments.Rows(e.RowIndex).Cells("Fecha").Value = CDate(DGVenciments.Rows(e.RowIndex).Cells("Fecha").EditedFormattedValue).ToString("dd/MM/yyyy")
                        Catch ex As Exception
                            Me.DGVenciments.Rows(e.RowIndex).Cells("Fecha").Value = Date.Today.ToString("dd/MM/yyyy")
                        End Try
                    Else
                        If Me.DGVenciments.Rows(e.RowIndex).Cells("Fecha").Value = "" Then
                            Try
                                Me.DGVenciments.Rows(e.RowIndex).Cells("Fecha").Value = CDate(DGVenciments.Rows(e.RowIndex).Cells("Fecha").EditedFormattedValue).ToString("dd/MM/yyyy")
                            Catch ex As Exception
                                Me.DGVenciments.Rows(e.RowIndex).Cells("Fecha").Value = Date.Today.ToString("dd/MM/yyyy")
                            End Try
                        End If
                    End If

                    ' Makes the grid redraw the cell so it shows the value just written.
                    DGVenciments.UpdateCellValue(e.ColumnIndex, e.RowIndex)

            End Select
        End If
    End Sub

    Private Sub DGVenciments_RowLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVenciments.RowLeave
        ' This first check closes the form when a save has already happened in an earlier leave.
        If guardat Then
            DGVenciments.EndEdit()
            Close()
            Exit Sub
        End If
        ' Only leaving the last grid row can add a remainder row or trigger a save.
        If e.RowIndex = DGVenciments.RowCount - 1 Then
            AfegirFila(e.RowIndex)
        End If
        ' The second check catches a save that AfegirFila has just made during this same leave.
        If guardat Then
            'Si s'ha guardat apart de fer una sortida de tecles també entro aquí.
            DGVenciments.EndEdit()
            Close()
        End If

    End Sub


End Class
