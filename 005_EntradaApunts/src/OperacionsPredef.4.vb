' Event handlers for the form that edits predefined operations. The rows of the current operation
' live in DsMajorEdit.OpePredefi and are shown in DGVEditable. Keystrokes in the grid and in the
' operation-number box are filtered, and the grid summaries keep the debit and credit totals in
' form fields. Saving, line deletion and whole-operation deletion all end in saveActuDel or in
' dtAdapter updates. FlagEliminarLSiNo and FlagBorrarL must be set around saveActuDel for a
' deletion to be saved as one, and TxtEstat is moved to its second entry whenever the operation is
' opened for change.
Imports ClassesBd
Imports Fitxers
Imports MySql.Data.MySqlClient
Imports Ajudes
Imports ExpandableGridView
Imports Infragistics.Win.UltraWinGrid
Imports System.IO

Partial Public Class OperacionsPredef
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region

    ''' <summary>
    ''' Filters keys per grid column. In Compte, DescCompte, Clau and CentreCost, a space opens that
    ''' column's help lookup and is swallowed. Compte accepts digits and a single dot. Debit and
    ''' Credit open the IGI help on charAjuda and turn a dot into a comma.
    ''' </summary>
    Private Sub DGVEditable_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles DGVEditable.KeyPress
        If DGVEditable.ActiveCell IsNot Nothing Then
            Select Case DGVEditable.ActiveCell.Column.Key
                Case "Compte"
                    Select Case e.KeyChar.ToString
                        Case " "
                            Try
                                ajudaCompte(Nothing, Nothing)
                                ' Setting KeyChar to an empty string blanks the key, so nothing is
                                ' typed into the cell.
                                e.KeyChar = ""
                            Catch ex As Exception
                            End Try
                    End Select
                    ' Only one dot is allowed in an account: if the cell already holds "43.",
                    ' another "." is dropped.
                    If DGVEditable.ActiveCell.Value.ToString.Contains(".") And e.KeyChar = "." Then
                        e.KeyChar = ""
                    End If
                    ' And binds tighter than Or, so the "<> ." test applies only to IsPunctuation.
                    ' Letters, symbols and surrogates are always dropped, and every punctuation
                    ' mark except the dot is dropped.
                    If Char.IsLetter(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Or Char.IsSurrogate(e.KeyChar) Or Char.IsPunctuation(e.KeyChar) And e.KeyChar <> "." Then e.KeyChar = ""
                Case "DescCompte"
                    Select Case e.KeyChar.ToString
                        Case " "
                            ajudaCompteKeyPres()
                            e.KeyChar = ""
                    End Select
                Case "Clau"
                    Select Case e.KeyChar.ToString
                        Case " "
                            ajudaConcepte(Nothing, Nothing)
                            e.KeyChar = ""
                    End Select
                Case "CentreCost"
                    Select Case e.KeyChar.ToString
                        Case " "
                            ajudaCentreCost()
                            e.KeyChar = ""
                    End Select
                Case "Debit"
                    ' The help character fills the amount through ajudaIGI. The TAB then moves on
                    ' to the next cell, and the character itself is never typed.
                    If e.KeyChar = charAjuda Then
                        ajudaIGI("Debit")
                        e.KeyChar = ""
                        SendKeys.Send("{TAB}")
                    ElseIf Char.IsSymbol(e.KeyChar) Or Char.IsLetter(e.KeyChar) Or Char.IsSurrogate(e.KeyChar) Then
                        e.KeyChar = ""
                    End If
                    ' A dot becomes a comma, so a keypad dot enters the comma decimal separator
                    ' used elsewhere on the form.
                    If e.KeyChar = "." Then e.KeyChar = ","
                Case "Credit"
                    If e.KeyChar = charAjuda Then
                        ajudaIGI("Credit")
                        e.KeyChar = ""
                        SendKeys.Send("{TAB}")
                    ElseIf Char.IsSymbol(e.KeyChar) Or Char.IsLetter(e.KeyChar) Or Char.IsSurrogate(e.KeyChar) Then
                        e.KeyChar = ""
                    End If
                    If e.KeyChar = "." Then e.KeyChar = ","
                Case "Moneda"
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Keeps the summary row readable and records totals. DifDebit (summary index 2) is shown under
    ''' Debit when negative and under Credit otherwise. For example, -12.5 appears under Debit and
    ''' 12.5 under Credit.
    ''' </summary>
    Private Sub DGVEditable_SummaryValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.SummaryValueChangedEventArgs) Handles DGVEditable.SummaryValueChanged
        Try
            If e.SummaryValue.Value < 0 And e.SummaryValue.Key = "DifDebit" Then
                DGVEditable.DisplayLayout.Bands(0).Summaries(2).SummaryPositionColumn = DGVEditable.Rows(0).Cells("Debit").Column
            ElseIf e.SummaryValue.Key = "DifDebit" Then
                DGVEditable.DisplayLayout.Bands(0).Summaries(2).SummaryPositionColumn = DGVEditable.Rows(0).Cells("Credit").Column
            End If
            ' Totals are stored as absolute values and only when non-zero, so a zero recalculation
            ' keeps the last figure. A TotalDebit of -300 stores 300.
            If e.SummaryValue.Key = "TotalDebit" Then
                If e.SummaryValue.Value <> 0 Then
                    TotalDebitSumary = Math.Abs(e.SummaryValue.Value)
                End If
            ElseIf e.SummaryValue.Key = "TotalCredit" Then
                If e.SummaryValue.Value <> 0 Then
                    TotalCreditSumary = Math.Abs(e.SummaryValue.Value)
                End If
            End If
            ' This runs for every summary key, DifDebit included, so TotalSumary and TotalSumaryOk
            ' end up holding whichever summary changed last.
            TotalSumary = Math.Abs(e.SummaryValue.Value)
            Me.TotalSumaryOk = Me.TotalSumary
        Catch ex As System.IndexOutOfRangeException
        End Try
    End Sub

    ''' <summary>
    ''' Saves a line deletion only when FlagEliminarLSiNo was raised beforehand. FlagBorrarL is held
    ''' True just for the saveActuDel call, and both flags are cleared afterwards so the next row
    ''' removal does not save by itself.
    ''' </summary>
    Private Sub DGVEditable_AfterRowsDeleted(ByVal sender As Object, ByVal e As EventArgs) Handles DGVEditable.AfterRowsDeleted
        If FlagEliminarLSiNo Then
            Me.FlagBorrarL = True
            TxtEstat.SelectedIndex = 1
            Me.saveActuDel()
            Me.FlagBorrarL = False
            Me.FlagEliminarLSiNo = False
        End If
    End Sub


    Private Sub TBTGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTGuardar.Click
        guardarOperacio()
    End Sub
    ''' <summary>
    ''' Focus goes to the toolbar first, so a grid cell still in edit can leave edit mode before
    ''' saveActuDel reads the rows. The form is cleared only if the save left err False.
    ''' </summary>
    Private Sub guardarOperacio()
        Me.TBEines.Focus()
        saveActuDel()
        Me.blockControls()
        If err = False Then
            netejaTot()
        End If
    End Sub

    ''' <summary>
    ''' Both Click and MouseDown unlock the operation number, so any mouse entry allows typing a
    ''' number to open.
    ''' </summary>
    Private Sub txtOp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtOp.Click
        Me.TxtOp.ReadOnly = False
        Me.TxtEstat.SelectedIndex = 1
    End Sub

    Private Sub TxtOp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TxtOp.MouseDown
        Me.TxtOp.ReadOnly = False
        TxtEstat.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' The letter and punctuation cases are covered by the final test as well. Only digits and
    ''' control keys such as Backspace survive, which includes letters missing from the lists, like
    ''' "E" or "y".
    ''' </summary>
    Private Sub txtOp_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOp.KeyPress
        Select Case e.KeyChar
            Case "q", "w", "e", "r", "t", "u", "i", "o", "p", "a", "s", "d", "f", "g", "h", "j", "k", "l", "z", "x", "c", "v", "b", "n", "m", "ñ"
                e.KeyChar = ""
            Case "A", "B", "C", "D", "F", "G", "H", "I", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "Ñ"
                e.KeyChar = ""
            Case "'", ",", ".", ":", ";", "`", "¨", "´"
                e.KeyChar = ""
        End Select
        If (Not Char.IsNumber(e.KeyChar)) And (Not Char.IsControl(e.KeyChar)) Then
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' Opens an existing operation when the box loses focus while unlocked. A number up to
    ''' obtenirMaxOp positions BindingSource1 on that Operacio and reloads the form and its marks.
    ''' With a maximum of 40, typing 41 clears the box and shows the message instead.
    ''' </summary>
    Private Sub txtOp_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtOp.LostFocus
        If TxtOp.ReadOnly = False Then
            If Me.TxtOp.Text <> "" Then
                Me.ContOperacio = Me.TxtOp.Text
                If Me.ContOperacio <= obtenirMaxOp() Then
                    Try
                        Me.BindingSource1.Position = BindingSource1.Find("Operacio", Me.TxtOp.Text)
                    Catch ex As Exception
                        MsgBox("Error de l'aplicació: " & ex.Message)
                    End Try
                    netejaTot()
                    MarcaOpePredefi()
                Else 'si es mes gran a la última noguardada
                    Me.TxtOp.Text = ""
                    MsgBox("No es pot ficar una operació mes gran que l'última en mode modificació")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting all means the next typed number replaces the old one instead of being appended to
    ''' it.
    ''' </summary>
    Private Sub TxtOp_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtOp.GotFocus
        If TxtOp.ReadOnly = False Then
            Try
                TxtOp.SelectAll()
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub TBTNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTNou.Click
        novaOperacio()
    End Sub
    ''' <summary>
    ''' Starts a new operation. The controls are reset, both currency combos are set to id 1, and
    ''' two blank lines are added to OpePredefi. The mark table is then emptied.
    ''' </summary>
    Private Sub novaOperacio()
        Dim Cont As Integer = 0
        Me.TxtSqlCanvi.Text = ""
        Dim Final As Integer
        Me.DGVisor.Visible = False
        blockControls()
        IniNou()
        Try
            ' Selecting id 1 raises SelectedIndexChanged, which disables TxtValor and loads that
            ' currency's rate. The Try ignores a combo whose data is not ready.
            CbDivisa.SelectedValue = 1L
            Me.CbDivisa.Refresh()
        Catch ex As Exception
        End Try
        Try
            Me.CBDivB.SelectedValue = 1L
            Me.CBDivB.Refresh()
        Catch ex As Exception
        End Try
        ' With N rows in the table after IniNou, Final is N+1 and Cont runs from N to N+1. Exactly
        ' two rows are therefore added, and each one is initialised by altresDadesNouRow and ini
        ' at its own index.
        Final = DsMajorEdit.OpePredefi.Rows.Count + 1
        For Cont = Cont + DsMajorEdit.OpePredefi.Rows.Count To Final
            DsMajorEdit.OpePredefi.Rows.Add()
            altresDadesNouRow(Cont, True)
            ini(1, Cont)
        Next
        DsPlaCompte.MarcaOpePredefi.Clear()
    End Sub
    ''' <summary>
    ''' Opens the account statement form for the active line's account when it has one, and the
    ''' unfiltered statement form otherwise. The InvalidCastException handler covers a non-numeric
    ''' account, and the FileNotFoundException handler covers a DiariMajor assembly that cannot be
    ''' loaded.
    ''' </summary>
    Private Sub TBTExtractes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTExtractes.Click
        Dim eExtractes As DiariMajor.Extractes
        Try
            ' AndAlso keeps Cells from being read when no row is active.
            If Me.DGVEditable.ActiveRow IsNot Nothing AndAlso DGVEditable.ActiveRow.Cells("Compte").Value IsNot DBNull.Value Then
                If DGVEditable.ActiveRow.Cells("Compte").Value <> "" Then
                    Try
                        eExtractes = New DiariMajor.Extractes(con, CInt(DGVEditable.ActiveRow.Cells("Compte").Value), False, Nothing)
                        eExtractes.ShowDialog()
                        eExtractes.Dispose()
                    Catch exception As InvalidCastException
                        MsgBox("No es pot visualitzar aquest extracte perque el compte no esta definit correctament")
                    End Try
                Else
                    eExtractes = New DiariMajor.Extractes(con)
                    eExtractes.ShowDialog()
                    eExtractes.Dispose()
                End If
            Else
                eExtractes = New DiariMajor.Extractes(con)
                eExtractes.ShowDialog()
                eExtractes.Dispose()
            End If
        Catch exception As NullReferenceException
            MsgBox("No s'ha pogut carregar el formulari de extractes per que: " & exception.Message)
        Catch exception As FileNotFoundException
            MsgBox("No s'ha pogut carregar el formulari, Diari, perque no es troba la dll següent: DiariMajor")
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the whole open operation after confirmation. It walks the lines from last to first,
    ''' removing each one by SQL and then through the adapter. Afterwards it reloads the operation
    ''' list, and drops the operation's marks if none of its lines remain.
    ''' </summary>
    Private Sub TBTBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTBorrar.Click
        Dim Resp As Integer = 0, Cont As Integer = 0
        ' A line marked to generate its due date (True/1/X, as RecuperacioPredefinida reads it).
        Dim FlagHiHaVenc As Boolean = DsMajorEdit.OpePredefi.Select("Venciment In ('True','1','X')").Length > 0
        Dim Avis As String = ""
        Dim Operacio As Integer = 0

        If FlagHiHaVenc = True Then
            Avis = "Aquesta operació té un venciment lligat, desitja eliminar la operació igualment?"
        Else
            Avis = "Desitja borrar la operació."
        End If
        ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
        Resp = MsgBox(Avis, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
        ' With ContinueUpdateOnError, a row that fails to update gets a RowError and the update
        ' goes on instead of throwing. It is set once the question is answered: the focus the
        ' question takes from the operation's number reloads the operation with a new adapter.
        dtAdapter.ContinueUpdateOnError = True
        If Resp = MsgBoxResult.Yes Then
            Cont = Me.DsMajorEdit.OpePredefi.Rows.Count - 1
            ' The loop walks backwards because AcceptChanges removes each deleted row from the
            ' table. The indices still to be visited, all lower, stay valid.
            While Cont >= 0
                Try
                    If DsMajorEdit.OpePredefi.Rows(Cont).Item("EstatOperacio") IsNot DBNull.Value Then
                        ' The first row met, counting from the end, whose state is Tancat stops
                        ' the loop. Rows already handled by then stay deleted.
                        If DsMajorEdit.OpePredefi.Rows(Cont).Item("EstatOperacio") = "Tancat" Then
                            MsgBox("No es pot borrar aquesta operació perque el seu estat és: TANCAT")
                            Exit While
                        End If
                    Else

                    End If
                    Operacio = CInt(DsMajorEdit.OpePredefi.Rows(Cont)("Operacio"))
                    Try
                        ' The line is removed in the database by company, operation and line
                        ' number. Any error here is ignored, and the adapter update below runs
                        ' anyway.
                        con.ExecutaInsert("Delete From opepredefi Where IdEmpresa=" & CInt(IdEmpresa) & " And Operacio=" & CInt(DsMajorEdit.OpePredefi.Rows(Cont)("Operacio")) & " And Apunt=" & CInt(DsMajorEdit.OpePredefi.Rows(Cont)("Apunt")))
                    Catch ex As Exception
                        'Masomenos que a l'executarse ja sortirà que la clau es incorrecta o similar
                    End Try
                    DsMajorEdit.OpePredefi.Rows(Cont).Delete()
                    Try
                        Me.dtAdapter.Update(DsMajorEdit, "OpePredefi")
                        DsMajorEdit.OpePredefi.AcceptChanges()
                    Catch exception As DBConcurrencyException
                        MsgBox("No es pot borrar")
                    End Try
                Catch ex As IndexOutOfRangeException
                    ' Resp is changed here so the earlier Yes answer is not kept once the index
                    ' runs past the table.
                    Resp = 5
                    Exit While
                End Try
                Cont = Cont - 1
            End While
        End If
        ' Reloads one row per operation for the current company, so the navigator reflects the
        ' removal.
        OmplirDsOperacions("Select Operacio,IdEmpresa,EstatOperacio,Usuari,Dates,DataMax From opepredefi Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " Group by operacio")
        Try
            Me.BindingSource1.MoveLast()
        Catch ex As Exception
        End Try
        ' Operacio holds the number of the last line processed. The marcaopepredefi rows are
        ' deleted only when no OpePredefi row of that operation remains in the reloaded data.
        If Me.DsMajorEdit.OpePredefi.Select("Operacio=" & Operacio & " And IdEmpresa=" & IdEmpresa, "").Length = 0 Then
            Try
                Me.con.ExecutaInsert("Delete From marcaopepredefi Where idEmpresa=" & IdEmpresa & " And Operacio=" & Operacio)
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Currency id 1 needs no exchange rate, so the rate box is locked for it.
    ''' </summary>
    Private Sub CbDivisa_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbDivisa.LostFocus
        If Me.CbDivisa.SelectedValue = 1 Then
            Me.TxtValor.Enabled = False
        Else
            Me.TxtValor.Enabled = True
        End If
    End Sub

    Private Sub CbDivisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbDivisa.SelectedIndexChanged
        If Me.CbDivisa.SelectedValue = 1 Then
            Me.TxtValor.Enabled = False
        Else
            Me.TxtValor.Enabled = True
        End If
        Me.LdivA.Text = Me.CbDivisa.SelectedValue.ToString
        ' The rate shown is the Valor of the selected currency's row in DsDivA.Divises.
        Me.TxtValor.Text = Me.DsDivA.Divises.FindByid(CStr(Me.CbDivisa.SelectedValue.ToString))("Valor")
    End Sub

    ''' <summary>
    ''' A dot is converted only when no comma is present. The text is then parsed and shown with
    ''' five decimals: "1.2" becomes "1,2", which under a comma-decimal culture parses to 1.2 and
    ''' displays as "1,20000".
    ''' </summary>
    Private Sub TxtValor_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtValor.LostFocus
        If Not Me.TxtValor.Text.Contains(",") Then
            Me.TxtValor.Text = Me.TxtValor.Text.Replace(".", ",")
        End If
        Dim valor As Double
        If Not String.IsNullOrEmpty(Me.TxtValor.Text) AndAlso Double.TryParse(Me.TxtValor.Text, valor) Then
            Me.TxtValor.Text = valor.ToString("#0.00000")
        End If
    End Sub

    ''' <summary>
    ''' Normalises the second rate the same way as TxtValor. It then puts the first grid row's Clau
    ''' cell in focus, entering edit mode only if the grid already has focus.
    ''' </summary>
    Private Sub TxtValorB_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtValorB.LostFocus
        If Not Me.TxtValorB.Text.Contains(",") Then
            Me.TxtValorB.Text = Me.TxtValorB.Text.Replace(".", ",")
        End If
        Dim valorB As Double
        If Not String.IsNullOrEmpty(Me.TxtValorB.Text) AndAlso Double.TryParse(Me.TxtValorB.Text, valorB) Then
            Me.TxtValorB.Text = valorB.ToString("#0.00000")
        End If
        If Me.DGVEditable.Rows.Count > 0 Then
            Me.DGVEditable.Rows(0).Activated = True
            Me.DGVEditable.Rows(0).Cells("Clau").Activated = True
            If Me.DGVEditable.Focused Then
                Me.DGVEditable.PerformAction(UltraGridAction.EnterEditMode, True, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the second currency equals the first, its rate is copied from the first and locked. The
    ''' grid is then activated at the first row's Clau, as after editing the rate.
    ''' </summary>
    Private Sub CBDivB_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBDivB.LostFocus
        If Me.CBDivB.SelectedValue = Me.CbDivisa.SelectedValue Then
            Me.TxtValorB.Text = Me.TxtValor.Text
            Me.TxtValorB.Enabled = False
            If Me.DGVEditable.Rows.Count > 0 Then
                Me.DGVEditable.Rows(0).Activated = True
                Me.DGVEditable.Rows(0).Cells("Clau").Activated = True
                If Me.DGVEditable.Focused Then
                    Me.DGVEditable.PerformAction(UltraGridAction.EnterEditMode, True, True)
                End If
            End If

        Else
            Me.TxtValorB.Enabled = True
        End If
    End Sub

    Private Sub CBDivB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBDivB.SelectedIndexChanged
        If Me.CBDivB.SelectedValue = Me.CbDivisa.SelectedValue Then
            Me.TxtValorB.Text = Me.TxtValor.Text
            Me.TxtValorB.Enabled = False
        Else
            Me.TxtValorB.Enabled = True
        End If
        Me.LDivB.Text = Me.CBDivB.SelectedValue.ToString
        ' This runs after the copy above, so TxtValorB ends up showing Divises2's Valor for the
        ' selected id.
        Me.TxtValorB.Text = Me.DsDivA.Divises2.FindByid(CStr(Me.CBDivB.SelectedValue.ToString))("Valor")
    End Sub

    ''' <summary>
    ''' Throws away every unsaved change in DsMajorEdit, not just the current line.
    ''' </summary>
    Private Sub TBTDesfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTDesfer.Click
        If Me.DsMajorEdit.HasChanges Then
            Me.DsMajorEdit.RejectChanges()
        End If
    End Sub

    Private Sub DGVEditable_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
    End Sub

    ''' <summary>
    ''' ObjArgs must hold a DataGridViewCellEventArgs, whose RowIndex picks the grid row. The line's
    ''' due date is handled through VencimentApunt with its Apunt before saveActuDel persists the
    ''' change.
    ''' </summary>
    Private Sub BorrarApuntToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BorrarApuntToolStripMenuItem.Click
        Dim iAvis As Integer = 0, fila As Integer = 0
        fila = CType(Me.ObjArgs, DataGridViewCellEventArgs).RowIndex
        iAvis = MsgBox("Vol borrar Aquest línia de l'apunt?", MsgBoxStyle.YesNo)
        If iAvis = MsgBoxResult.Yes Then
            Me.VencimentApunt(DGVEditable.Rows(fila).Cells("Apunt").Value)
            saveActuDel()
        End If
    End Sub

    ''' <summary>
    ''' Opens the journal form modally whether or not an operation number is typed. A DiariMajor
    ''' assembly that cannot be found is reported instead of raised.
    ''' </summary>
    Private Sub TBTDiari_Click(sender As Object, e As System.EventArgs) Handles TBTDiari.Click
        Dim eDiari As DiariMajor.Diari
        Try
            If Me.TxtOp.Text <> "" Then
                eDiari = New DiariMajor.Diari(con)
                eDiari.ShowDialog()
            Else
                eDiari = New DiariMajor.Diari(con)
                eDiari.ShowDialog()
            End If
        Catch exception As FileNotFoundException
            MsgBox("No s'ha pogut carregar el formulari, Diari, perque no es troba la dll següent: DiariMajor")
        End Try
    End Sub
End Class
