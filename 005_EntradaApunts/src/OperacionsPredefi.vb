' Code-behind for a Windows Forms screen that edits predefined accounting operations held in the
' OpePredefi table of DsMajorEdit, shown in the DGVEditable grid. The toolbar handlers move a
' BindingSource between operations, and the pending grid (DGVisor) selects one. After either, each
' handler copies the chosen operation into TxtOp and ContOperacio, makes TxtOp editable and runs
' netejaTot followed by MarcaOpePredefi. OmplirDsGrid loads the rows of one operation through a
' MySQL adapter whose command builder can later write edits back. The date pickers push their
' values into every loaded row, and further handlers attach files and open the balance, help and
' calculator dialogs.
Imports ExpandableGridView
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.IO
Imports AjudaRef
Imports Infragistics.Win.UltraWinCalcManager

Partial Public Class OperacionsPredef
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the balances dialog for the active row's account when the Compte cell holds a
    ''' non-empty value. If there is no active row, or the cell is null or empty, the dialog opens
    ''' with no account. A FileNotFoundException here means the DiariMajor assembly could not be
    ''' loaded.
    ''' </summary>
    Private Sub TbtVisualSaldos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbtVisualSaldos.Click
        Try
            Dim obrir As DiariMajor.VisualSaldos
            If Not DGVEditable.ActiveRow Is Nothing Then
                If Not DGVEditable.ActiveRow.Cells("Compte").Value Is DBNull.Value Then
                    If DGVEditable.ActiveRow.Cells("Compte").Value <> "" Then
                        Try
                            ' CInt throws InvalidCastException when the account text is not
                            ' numeric, and the inner Catch reports it without opening the dialog.
                            obrir = New DiariMajor.VisualSaldos(con, CInt(DGVEditable.ActiveRow.Cells("Compte").Value))

                            obrir.ShowDialog()
                        Catch ex As InvalidCastException
                            MsgBox("No es pot visualitzar els saldos perque el compte no esta definit correctament")
                        End Try
                    Else
                        obrir = New DiariMajor.VisualSaldos(con)
                        obrir.ShowDialog()
                    End If
                Else
                    obrir = New DiariMajor.VisualSaldos(con)
                    obrir.ShowDialog()
                End If
            Else
                obrir = New DiariMajor.VisualSaldos(con)
                obrir.ShowDialog()
            End If
        Catch ex As FileNotFoundException
            MsgBox("No s'ha pogut carregar el formulari, Visualitzacio de saldos, perque no es troba la dll següent: DiariMajor")
        End Try
    End Sub

    Private Sub DGVOperacionsInca_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DGVisor.KeyPress
        ' Any control character, such as Enter, Escape or Backspace, hides the pending grid.
        ' Printable keys leave it open.
        If Char.IsControl(e.KeyChar) Then
            DGVisor.Visible = False
        End If
    End Sub

    Private Sub DGVOperacionsInca_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVisor.LostFocus
        ' Returns the button to the closed-state label and height that TBTOpesInca_Click sets when
        ' it hides the grid.
        BtPendents.Text = "Pendents"
        BtPendents.Height = 26
    End Sub


    'Evento Pendiente doble click en el DGVOperacionsInca
    Private Sub DGVOperacionsInca_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGVisor.MouseDoubleClick
        ' Only the first selected row is used. The grid is hidden and DsInca cleared even when
        ' nothing was selected.
        If DGVisor.SelectedRows.Count > 0 Then
            ContOperacio = DGVisor.SelectedRows(0).Cells("OperacioInca").Value
            TxtOp.Text = DGVisor.SelectedRows(0).Cells("OperacioInca").Value
            TxtOp.ReadOnly = False
            netejaTot()
            MarcaOpePredefi()

        End If
        DGVisor.Visible = False
        DsInca.Clear()
    End Sub

    Private Sub TXTSQLCanvi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSqlCanvi.TextChanged
        ' The text box is handed to SeleccioOperacioPredefinides in BtRelacio_Click, so any
        ' non-empty text it receives there refills and shows the pending grid. Empty text is
        ' skipped, which lets BtRelacio_Click clear the box without triggering a load.
        If Not String.IsNullOrEmpty(TxtSqlCanvi.Text) Then
            omplirDsOpesInca(TxtSqlCanvi.Text)
            DGVisor.Visible = True
            DGVisor.Focus()
        End If
    End Sub

    Private Sub TBTOpesInca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTOpesInca.Click
        ' Toggles the pending grid: the first click loads and shows it and enlarges the button,
        ' and the next click hides it and returns focus to the start date.
        If Not DGVisor.Visible Then
            omplirDsOpesInca("")
            DGVisor.Visible = True
            DGVisor.Focus()
            BtPendents.Text = "Tancar pendents"
            BtPendents.Height = 56
        Else
            BtPendents.Text = "Pendents"
            DGVisor.Visible = False
            BtPendents.Height = 26
            DtFecha.Focus()
        End If
    End Sub

    Private Sub BindingNavigatorMoveNextItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTSeguent.Click
        ' When the list is empty or has no Operacio value, the exception is swallowed and TxtOp
        ' keeps its previous text. The refresh steps below still run with that text.
        Try
            BindingSource1.MoveNext()
            TxtOp.Text = DirectCast(BindingSource1(BindingSource1.Position), DataRowView).Row.Item("Operacio")
        Catch ex As Exception
        End Try

        ContOperacio = TxtOp.Text
        TxtOp.ReadOnly = False
        netejaTot()
        MarcaOpePredefi()
    End Sub

    Private Sub BindingNavigatorMovePreviousItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTAnterior.Click
        Try
            ' At the last position, the step back happens only while TxtOp is editable. Otherwise
            ' the current row is reloaded in place, and its start and end dates are copied into
            ' the pickers as well.
            If (BindingSource1.Position() = BindingSource1.List.Count - 1) Then
                If Not TxtOp.ReadOnly Then
                    BindingSource1.MovePrevious()
                End If
            Else
                BindingSource1.MovePrevious()
            End If
            TxtOp.Text = DirectCast(BindingSource1(BindingSource1.Position), DataRowView).Row.Item("Operacio")
            DtFecha.Value = DirectCast(BindingSource1(BindingSource1.Position), DataRowView).Row.Item("Dates")
            DataMax.Value = DirectCast(BindingSource1(BindingSource1.Position), DataRowView).Row.Item("DataMax")

        Catch ex As Exception
        End Try
        ContOperacio = TxtOp.Text
        TxtOp.ReadOnly = False
        netejaTot()
        MarcaOpePredefi()
    End Sub

    Private Sub BindingNavigatorMoveFirstItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTPrimer.Click
        ' Same pattern as the next and previous handlers: failures while reading the row are
        ' ignored and the operation in TxtOp is refreshed anyway.
        Try
            BindingSource1.MoveFirst()
            TxtOp.Text = DirectCast(BindingSource1(BindingSource1.Position), DataRowView).Row.Item("Operacio")
        Catch ex As Exception
        End Try
        ContOperacio = TxtOp.Text
        TxtOp.ReadOnly = False
        netejaTot()
        MarcaOpePredefi()
    End Sub

    Private Sub BindingNavigatorMoveLastItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTUltim.Click
        ' Moves to the final operation in the binding list and refreshes it the same way as the
        ' other navigation handlers.
        Try
            BindingSource1.MoveLast()
            TxtOp.Text = DirectCast(BindingSource1(BindingSource1.Position), DataRowView).Row.Item("Operacio")
        Catch ex As Exception
        End Try
        ContOperacio = TxtOp.Text
        TxtOp.ReadOnly = False
        netejaTot()
        MarcaOpePredefi()
    End Sub


    Private Sub TBTAdjuntarArxiu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTAdjuntarArxiu.Click
        guardarFitxer()
    End Sub

    ''' <summary>
    ''' Copies the chosen file into a FitxersAdjunts folder beside the executable, then records it
    ''' against the current operation, company and exercise. Any failure, including a copy to a name
    ''' that already exists in the folder, is shown as an application error.
    ''' </summary>
    Private Sub guardarFitxer()
        Dim nomS As String = ""
        Try
            If OFDFitxerAdj.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Keeps only the text after the last backslash, so the stored name has no
                ' directory part.
                nomS = OFDFitxerAdj.FileName.Substring(OFDFitxerAdj.FileName.LastIndexOf("\") + 1)
                If Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\FitxersAdjunts") Then
                    My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\FitxersAdjunts")
                End If
                My.Computer.FileSystem.CopyFile(OFDFitxerAdj.FileName, My.Application.Info.DirectoryPath & "\FitxersAdjunts\" & nomS)

                ' Nothing leaves the first column to its default; the row stores the operation,
                ' the file name, the full path, the company and the exercise.
                dsFitx.FitxersOperacions.Rows.Add(Nothing, TxtOp.Text, nomS, My.Application.Info.DirectoryPath & "\FitxersAdjunts\" & nomS, IdEmpresa, GlobalVars.GV.GVNomExercici).EndEdit()
                ' Writes the new attachment row to the database straight away through DtFitx, so
                ' it does not wait for the operation itself to be saved.
                If dsFitx.HasChanges Then
                    DtFitx.Update(dsFitx, "FitxersOperacions")
                    dsFitx.HasChanges()

                End If
            End If
        Catch ex As Exception
            MsgBox("Error d'aplicació: " & ex.Message)
        End Try
    End Sub

    Private Sub DataMax_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataMax.LostFocus
        ' Both dates are formatted as zero-padded year/month/day, so comparing the strings gives
        ' the same order as comparing the dates.
        Dim data As String = DtFecha.Value.ToString("yyyy/MM/dd")
        If data > DataMax.Value.ToString("yyyy/MM/dd") Then
            MsgBox("Data final mes petita que la inicial")
            DataMax.Focus()
        Else
            ' When CBDivB is disabled and the grid has rows, focus moves to the Clau cell of the
            ' first row. Edit mode starts only if the grid already has focus.
            If Not CBDivB.Enabled Then
                If DGVEditable.Rows.Count > 0 Then
                    DGVEditable.Rows(0).Activated = True
                    DGVEditable.Rows(0).Cells("Clau").Activated = True
                    If DGVEditable.Focused Then
                        DGVEditable.PerformAction(UltraGridAction.EnterEditMode, True, True)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub DtFecha_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtFecha.Validated
        Dim nExistei As Integer = 0
        Dim existei As Boolean = False
        ' The scan runs only while the operation is editable. A row's Dates that is null is
        ' skipped, and a deleted row resets the flag. The flag therefore reflects the last row
        ' that was read, not any row: if the last readable row differs from the picker, every row
        ' is re-dated.
        If Not TxtOp.ReadOnly Then
            If DsMajorEdit.OpePredefi.Rows.Count > 0 Then
                For i As Integer = 0 To DsMajorEdit.OpePredefi.Rows.Count - 1

                    Try
                        If Not DsMajorEdit.OpePredefi.Rows(i)("Dates") Is DBNull.Value Then
                            If DtFecha.Value = DsMajorEdit.OpePredefi.Rows(i)("Dates") Then
                                existei = True
                            Else
                                existei = False
                            End If
                        End If
                    Catch ex As DeletedRowInaccessibleException
                        existei = False
                    End Try


                Next
                If Not existei Then
                    posarDates()
                End If
            End If
        End If
        ' The chosen date is stored whether or not the rows were updated.
        FechaTemp = DtFecha.Value
    End Sub

    Private Sub DataMax_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataMax.Validated
        Dim nExistei As Integer = 0
        Dim existei As Boolean = False
        ' Mirrors DtFecha_Validated for the end date. It compares against each row's DataMax and,
        ' when the last readable row differs, calls posarDatesM.
        If Not TxtOp.ReadOnly Then
            If DsMajorEdit.OpePredefi.Rows.Count > 0 Then
                For i As Integer = 0 To DsMajorEdit.OpePredefi.Rows.Count - 1

                    Try
                        If Not DsMajorEdit.OpePredefi.Rows(i)("DataMax") Is DBNull.Value Then
                            If DataMax.Value = DsMajorEdit.OpePredefi.Rows(i)("DataMax") Then
                                existei = True
                            Else
                                existei = False
                            End If
                        End If
                    Catch ex As DeletedRowInaccessibleException
                        existei = False
                    End Try


                Next
                If Not existei Then
                    posarDatesM()
                End If
            End If
        End If
        FechaTemp2 = DataMax.Value
    End Sub

    ''' <summary>
    ''' Stamps the start date onto every row that is not deleted. Deleted rows are skipped because
    ''' writing to them would throw.
    ''' </summary>
    Private Sub posarDates()
        Dim j As Integer = 0
        For i As Integer = 0 To DsMajorEdit.OpePredefi.Rows.Count - 1
            If DsMajorEdit.OpePredefi.Rows(i).RowState = DataRowState.Deleted Then Continue For
            DsMajorEdit.OpePredefi.Rows(i).Item("Dates") = DtFecha.Value
            DsMajorEdit.OpePredefi.Rows(i).EndEdit()

        Next
    End Sub

    ''' <summary>
    ''' Brings each row's DataMax up to the start date when it is earlier than that date. A DataMax
    ''' at or after the start date is kept.
    ''' </summary>
    Private Sub posarDatesM()
        Dim j As Integer = 0


        For i As Integer = 0 To DsMajorEdit.OpePredefi.Rows.Count - 1
            If DsMajorEdit.OpePredefi.Rows(i).RowState = DataRowState.Deleted Then Continue For
            If DsMajorEdit.OpePredefi.Rows.Item(i).Item("DataMax") < DtFecha.Value Then
                DsMajorEdit.OpePredefi.Rows(i).Item("DataMax") = DtFecha.Value
                DsMajorEdit.OpePredefi.Rows(i).EndEdit()
            End If

        Next
    End Sub


    Private Sub DGVEditable_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVEditable.LostFocus
        If Not DGVEditable.ActiveRow Is Nothing Then
            ' When comprovarMoneda accepts the row, its currency is forced to LdivA's text and the
            ' cell is taken out of the tab order. Otherwise the cell stays reachable by Tab.
            If comprovarMoneda(DGVEditable.ActiveRow.Index) Then
                DGVEditable.ActiveRow.Cells("Moneda").TabStop = DefaultableBoolean.False
                DGVEditable.ActiveRow.Cells("Moneda").Value = LdivA.Text
            Else
                DGVEditable.ActiveRow.Cells("Moneda").TabStop = DefaultableBoolean.True
            End If
        End If
    End Sub

    Private Sub BtRefAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtRefAjuda.Click
        ' Opens the reference help for this screen from the named rtf document.
        Dim a As New ReferenciaAplicacio("OperacionsPredefi.rtf")
        a.ShowDialog()
    End Sub

    Private Sub TbTCalculadora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbTCalculadora.Click
        obrirCalc()
    End Sub

    Private Sub BtRelacio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtRelacio.Click
        ' Clearing first means that passing the same query again still raises TextChanged and
        ' reloads the pending grid. Empty text does not load anything.
        TxtSqlCanvi.Text = ""
        DGVisor.Visible = False
        Try
            ' The selection dialog gets the lowest and highest operation numbers as strings. Any
            ' error, from those lookups or from the dialog, is swallowed.
            Dim selOpePredef As New SeleccioOperacioPredefinides(con, TxtSqlCanvi, CStr(obtenirMinOp()), CStr(obtenirMaxOp()))
            selOpePredef.ShowDialog()
        Catch ex As Exception


        End Try
    End Sub


    ''' <summary>
    ''' Fills OperacionsMajor of DsConceptes from the given query and returns True only when at
    ''' least one row came back. A MySqlException shows a message and returns False. Other
    ''' exceptions reach the caller.
    ''' </summary>
    Private Function OmplirDsOperacions(ByVal Consulta As String) As Boolean
        Dim existeix As Boolean = False
        DsConceptes.OperacionsMajor.Clear()
        Try
            DTM = New MySqlDataAdapter(Consulta, con.myCon)
            If DTM.Fill(DsConceptes, "OperacionsMajor") > 0 Then
                existeix = True
            Else
                existeix = False
            End If
        Catch ex As MySqlException
            MsgBox("No s'ha pogut carregar les dades temporals de les operacions")
            existeix = False
        End Try
        Return existeix
    End Function

    Private Sub OmplirDsGrid(ByVal txt As String)
        DsMajorEdit.OpePredefi.Clear()
        DGVEditable.Refresh()
        TBTBorrar.Enabled = True
        ' Appends MySQL's FOR UPDATE so the selected rows stay locked within the current
        ' transaction. The query must therefore end where this clause can follow it.
        txt += " FOR UPDATE"
        Try
            ' On the first call there is no previous adapter, and the NullReferenceException from
            ' disposing it is ignored.
            dtAdapter.Dispose()
        Catch ex As NullReferenceException
        End Try
        Dim a As Integer = 0
        Try
            ' Constraint checks are turned off so partial rows can be filled and blank rows added.
            Me.DsMajorEdit.EnforceConstraints = False

            dtAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter()
            dtAdapter.SelectCommand = New MySql.Data.MySqlClient.MySqlCommand(txt, con.myCon)

            ' The command builder derives the insert, update and delete commands from this select.
            ' SetAllValues makes updates write every column, not only the changed ones.
            cb = New MySqlCommandBuilder(dtAdapter)
            cb.SetAllValues = True

            dtAdapter.Fill(DsMajorEdit, "OpePredefi")

            If DsMajorEdit.OpePredefi.Rows.Count > 0 Then
                ' The first row's EstatOperacio sets the status combo: Esborrany gives index 1 and
                ' an editable TxtOp, Tancat gives 2, Diari gives 0, and any other value or no rows
                ' gives 1. A null status leaves the combo unchanged.
                If Not DsMajorEdit.OpePredefi.Rows(0).Item("EstatOperacio") Is DBNull.Value Then
                    Select Case DsMajorEdit.OpePredefi.Rows(0).Item("EstatOperacio")
                        Case "Esborrany"
                            TxtOp.ReadOnly = False
                            TxtEstat.SelectedIndex = 1
                        Case "Tancat"
                            TxtEstat.SelectedIndex = 2
                        Case "Diari"
                            TxtEstat.SelectedIndex = 0
                        Case Else
                            TxtEstat.SelectedIndex = 1
                    End Select
                End If
            Else
                TxtEstat.SelectedIndex = 1
            End If

            If TxtOp.ReadOnly Then
                If DsMajorEdit.OpePredefi.Rows.Count > 0 Then
                    If Not DsMajorEdit.OpePredefi.Rows(0).Item("EstatOperacio") Is DBNull.Value Then
                        If DsMajorEdit.OpePredefi.Rows(0).Item("EstatOperacio") = "Tancat" Then
                        Else
                        End If
                    Else
                    End If
                End If
                ' While TxtOp is still read-only, two blank rows are appended after the loaded
                ' ones. For example, with 3 loaded rows, a takes the values 3 and 4, which are the
                ' indices of the new rows.
                For a = 0 + DsMajorEdit.OpePredefi.Rows.Count To 1 + DsMajorEdit.OpePredefi.Rows.Count
                    DsMajorEdit.OpePredefi.Rows.Add()
                    altresDadesNouRow(a, True)
                    ini(1, a)
                Next
            Else
                If DsMajorEdit.OpePredefi.Rows.Count > 0 Then
                    ' Totals count only rows of the current company. Compute returns DBNull when
                    ' no row matches, and the text boxes then keep their previous values.
                    If Not DsMajorEdit.OpePredefi.Compute("Sum(Credit)", "IdEmpresa=" & IdEmpresa) Is DBNull.Value Then
                        TxtSumCredit.Text = DsMajorEdit.OpePredefi.Compute("Sum(Credit)", "IdEmpresa=" & IdEmpresa)
                    End If
                    If Not DsMajorEdit.OpePredefi.Compute("Sum(Debit)", "IdEmpresa=" & IdEmpresa) Is DBNull.Value Then
                        TxtSumDebit.Text = DsMajorEdit.OpePredefi.Compute("Sum(Debit)", "IdEmpresa=" & IdEmpresa)
                    End If
                    For i As Integer = 0 To DGVEditable.Rows.Count - 1

                        ' A reconciled line gets its Debit and Credit cells taken out of the tab
                        ' order, and any such line disables the delete button for the whole
                        ' operation.
                        If Not DGVEditable.Rows(i).Cells("Conciliat").Value Is DBNull.Value Then
                            If Not String.IsNullOrEmpty(DGVEditable.Rows(i).Cells("Conciliat").Value) Then
                                DGVEditable.Rows(i).Cells("Debit").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("Credit").TabStop = DefaultableBoolean.False
                                TBTBorrar.Enabled = False
                            End If
                        End If

                        If Not DGVEditable.Rows(i).Cells("Clau").Value Is DBNull.Value Then
                            ' Lines keyed CM or TM have every listed cell taken out of the tab
                            ' order, so Tab passes over them.
                            If DGVEditable.Rows(i).Cells("Clau").Value = "CM" Then
                                DGVEditable.Rows(i).Cells("Clau").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("Compte").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("Concepte").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("DescCompte").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("CentreCost").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("Moneda").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("Conciliat").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("Venciment").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("Debit").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("Credit").TabStop = DefaultableBoolean.False
                            End If
                            If DGVEditable.Rows(i).Cells("Clau").Value = "TM" Then
                                DGVEditable.Rows(i).Cells("Clau").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("Compte").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("Concepte").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("DescCompte").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("CentreCost").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("Moneda").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("Conciliat").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("Venciment").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("Debit").TabStop = DefaultableBoolean.False
                                DGVEditable.Rows(i).Cells("Credit").TabStop = DefaultableBoolean.False
                            End If
                        End If

                    Next
                Else
                    ' An editable operation with no rows starts its line counter at 1 and gets two
                    ' blank rows at indices 0 and 1.
                    ContApunt = 1

                    For a = 0 To 1
                        DsMajorEdit.OpePredefi.Rows.Add()
                        altresDadesNouRow(a, True)
                        ini(1, a)
                    Next
                End If

            End If

        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox("error")
        End Try
    End Sub


End Class
