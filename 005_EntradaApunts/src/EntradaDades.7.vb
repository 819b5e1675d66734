Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports GlobalVars
Imports DataSetGeneral
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.IO

Partial Public Class EntradaDades
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The menu hands the connection here before Show: the data sets, the configuration and the
    ''' lists are loaded and a new operation is opened.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As UtilitatsBD)
        ' The connection is stored first because RutinesUtilitaris and every loader below read
        ' con.myCon.
        con = connectar
        Rutines = New RutinesUtilitaris(con)
        DsExer = New DsMajorSp
        dsFitx = New DatasetGral
        dsAllFitx = New DatasetGral
        ' DtDiv is sized before OmplirDivises fills its slots 0 and 1.
        ReDim DtDiv(3)
        ' A space typed in a Debit or Credit cell opens the IGI lookup (see DGVEditable_KeyPress).
        charAjuda = " "c
        Config()
        OmplirDivises()
        OmplirConceptes()
        ' The date is set before ini(0) because OmplirDsGrid, reached through novaOperacio, copies
        ' DtFecha.Value into the default date of new lines.
        DtFecha.Value = GV.GVDates
        FechaTemp = GV.GVDates
        ' Leaves the form on a blank operation numbered after the highest one saved.
        ini(0)
    End Sub

    ''' <summary>
    ''' Starts over on a new operation, with the operations list reloaded (after a payment or a
    ''' collection has posted its own operations, the next number moves on).
    ''' </summary>
    Private Sub ini(ByVal modus As Integer)
        ' Also called after TBTBorrar deletes an operation, so the form never stays on an
        ' operation that no longer exists.
        blockControls()
        novaOperacio()
        mostraResumIGI()
    End Sub

    ''' <summary>
    ''' These four wrappers pass straight through to the RutinesUtilitaris built in passarCon, so
    ''' they can only be used after passarCon has run.
    ''' </summary>
    Private Function GetNvlUsr() As Integer
        Return Rutines.GetNvlUsr()
    End Function

    Private Function GetNomUsr() As String
        Return Rutines.GetNomUsr()
    End Function

    Private Function getEstatCC() As Boolean
        Return Rutines.getEstatCC()
    End Function

    Private Function GetIsMultiMoneda() As Boolean
        Return Rutines.GetIsMultiMoneda()
    End Function

#Region "Omplir"
    Private Function OmplirDivises() As Boolean
        ' Constraints are off so that filling the typed data set does not throw on rows that break
        ' its declared keys or relations.
        DsDivA.EnforceConstraints = False
        DtDiv(0) = New MySqlDataAdapter("Select * from moneda Where NomExercici=@NomExercici and IdEmpresa=@IdEmpresa Order By id", con.myCon)
        DtDiv(0).SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        DtDiv(0).SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        ' A second adapter with a cloned command, parameters included, fills Divises2 separately;
        ' CBDivB looks its currencies up there, and CbDivisa looks them up in Divises.
        DtDiv(1) = New MySqlDataAdapter(DtDiv(0).SelectCommand.Clone())
        DtDiv(1).Fill(DsDivA, "Divises2")
        ' The result only reports whether Divises got at least one row; the row count of Divises2
        ' is not checked.
        Return DtDiv(0).Fill(DsDivA, "Divises") > 0
    End Function

    Private Function OmplirConceptes() As Boolean
        ' Cleared first so that a reload replaces the concepts instead of adding them a second
        ' time.
        DsConceptes.Conceptes.Clear()
        DsConceptes.EnforceConstraints = False
        DtConcepte = New MySqlDataAdapter("Select * from concepte Where NomExercici=@NomExercici And idEmpresa=@IdEmpresa", con.myCon)
        DtConcepte.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        DtConcepte.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        Return DtConcepte.Fill(DsConceptes, "Conceptes") > 0
    End Function

    Private Function OmplirDsOperacions(ByVal Consulta As String) As Boolean
        DsConceptes.OperacionsMajor.Clear()
        Try
            DTM = New MySqlDataAdapter(Consulta, con.myCon)
            DTM.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            DTM.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            ' TBTPrimer and TBTUltim call this before moving BindingSource1, so first and last
            ' work from a fresh list of operations.
            Return DTM.Fill(DsConceptes, "OperacionsMajor") > 0
        Catch ex As MySqlException
            MsgBox("No s'ha pogut carregar les dades temporals de les operacions")
            Return False
        End Try
    End Function

    Private Sub OmplirDsCentreCost()
        DsPlaCompte.CentreCost.Clear()
        DsPlaCompte.EnforceConstraints = False
        ' Cost centres are filtered by company only, not by exercise.
        DtPlCompte = New MySqlDataAdapter("Select * From centrecostos Where IdEmpresa=@IdEmpresa", con.myCon)
        DtPlCompte.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        DtPlCompte.Fill(DsPlaCompte, "CentreCost")
    End Sub

    ''' <summary>
    ''' The drafts of the exercise, or the lines the given query returns, into the journal viewer.
    ''' </summary>
    Private Sub omplirDsOpesInca(Optional ByVal sqlTxt As String = "")
        DsInca.Llibre.Clear()
        DsInca.EnforceConstraints = False
        ' An empty query means the default: all drafts (Esborrany) of the exercise, ordered by
        ' operation and then by line.
        If sqlTxt = "" Then
            sqlTxt = "Select * From major Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici And EstatOperacio='Esborrany' Order by Operacio, Apunt"
        End If
        Try
            Dim da As New MySqlDataAdapter(sqlTxt, con.myCon)
            ' Both parameters are added even when a query from TXTSQLCanvi is passed, so such a
            ' query may use them.
            da.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            da.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            da.Fill(DsInca, "Llibre")
            ' The balance and the row painting run only after a successful fill; on an error the
            ' viewer is hidden, so the next BtPendents click tries to load it again.
            calculsaldo()
            DGVisor.Visible = True
            paintRowWithFitxers()
            paintRowTancament()
        Catch ex As MySqlException
            MsgBox("Erro  SQL: " & ex.Message)
            DGVisor.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Loads the lines of operation op into the entry grid, with the adapter and command builder
    ''' that saveActuDel writes them back through.
    ''' </summary>
    Private Sub OmplirDsGrid(ByVal op As Integer)
        ' A new operation calls this with -1 to prepare the adapter, the schema and the column
        ' defaults, not to load lines.
        DsMajorEdit.LlibreMajor.Clear()
        DsMajorEdit.EnforceConstraints = False
        dtAdapter = New MySqlDataAdapter("Select * From major Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici And Operacio=@Operacio Order by Apunt", con.myCon)
        dtAdapter.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        dtAdapter.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        dtAdapter.SelectCommand.Parameters.AddWithValue("@Operacio", op)
        ' The command builder derives INSERT, UPDATE and DELETE from this SELECT; with
        ' SetAllValues every column is written on update, not only the changed ones.
        cb = New MySqlCommandBuilder(dtAdapter)
        cb.SetAllValues = True
        dtAdapter.Fill(DsMajorEdit, "LlibreMajor")
        ' A line the user adds carries the operation's date (the date picker is bound to it).
        DsMajorEdit.LlibreMajor.Columns("Dates").DefaultValue = DtFecha.Value.ToString("dd/MM/yyyy")
        ' A line typed with no concept key carries the free concept's key (a line with no key is
        ' taken for an unsaved one and left out of the save, treureFilesCMTM).
        DsMajorEdit.LlibreMajor.Columns("Clau").DefaultValue = ConceptFree
    End Sub
#End Region

#Region "Operacio"
    ''' <summary>
    ''' A blank operation with the next free number and two empty lines.
    ''' </summary>
    Private Sub novaOperacio()
        ' Passing -1 gives the grid its adapter and schema before the two blank lines are added.
        OmplirDsGrid(-1)
        ' The number is the highest one plus one, e.g. 57 gives 58; it is rechecked by
        ' VerificarNumOp at save time.
        TxtOp.Text = getMaxOper() + 1
        TxtOp.ForeColor = Color.Black
        ' ReadOnly marks a new operation: VerificarNumOp renumbers only such an operation,
        ' TBTBorrar refuses to delete it, and TxtOp_LostFocus loads a typed number only once
        ' TxtOp_Click has made the box editable.
        TxtOp.ReadOnly = True
        ' Index 0 is Diari in the mapping used by carregaOperacio.
        TxtEstat.SelectedIndex = 0
        posarUsuari()
        ' Two lines, one per side of the entry.
        For i As Integer = 0 To 1
            afegirLinia()
        Next
        omplirFitxers()
        calculaTotals()
    End Sub

    ''' <summary>
    ''' A new empty line in the operation's currency.
    ''' </summary>
    Private Sub afegirLinia()
        Dim fila As DataRow = DsMajorEdit.LlibreMajor.NewRow()
        ' An empty currency label falls back to currency "1".
        fila("Moneda") = If(LdivA.Text = "", "1", LdivA.Text)
        ' A rate that is not numeric is stored as 1, e.g. TxtValor "" or "abc".
        fila("Canvi") = If(IsNumeric(TxtValor.Text), TxtValor.Text, 1)
        ' The default cost centre is applied only when one is set.
        If CCostDefecte <> "" Then fila("CentreCost") = CCostDefecte
        DsMajorEdit.LlibreMajor.Rows.Add(fila)
    End Sub

    ''' <summary>
    ''' Loads operation op of the exercise for editing.
    ''' </summary>
    Private Sub carregaOperacio(ByVal op As Integer)
        OmplirDsGrid(op)
        TxtOp.Text = op
        ' A number with no saved lines is treated as a new operation: it can be renumbered at save
        ' time and cannot be deleted.
        TxtOp.ReadOnly = DsMajorEdit.LlibreMajor.Rows.Count = 0
        If DsMajorEdit.LlibreMajor.Rows.Count > 0 Then
            Dim fila As DataRow = DsMajorEdit.LlibreMajor.Rows(0)
            ' The status comes from the first line only; any value other than Diari or Tancat,
            ' such as Esborrany, selects index 1.
            Select Case fila("EstatOperacio").ToString
                Case "Diari" : TxtEstat.SelectedIndex = 0
                Case "Tancat" : TxtEstat.SelectedIndex = 2
                Case Else : TxtEstat.SelectedIndex = 1
            End Select
            If Not fila("Usuari") Is DBNull.Value Then posarUsuari(fila("Usuari"))
            Dim d As Date
            ' If the stored date does not parse, the form keeps its previous date.
            If Date.TryParse(fila("Dates").ToString, d) Then
                FechaTemp = d
                DtFecha.Value = d
            End If
            CanviMonedaCombos()
        End If
        omplirFitxers()
        calculaTotals()
        mostraResumIGI()
    End Sub

    ''' <summary>
    ''' True when the operation goes to the journal (Diari): its debit equals its credit. An
    ''' unbalanced operation is kept as a draft (Esborrany).
    ''' </summary>
    Private Function estatOp() As Boolean
        ' Totals are recomputed first so that the check never uses amounts from before the last
        ' edit.
        calculaTotals()
        ' TotalSumary is rounded to two decimals, so debit 100.004 against credit 100.00 gives 0
        ' and counts as balanced.
        If TotalSumary = 0 Then Return True
        MsgBox("L'operació no quadra (diferència " & Format(TotalSumary, "#,##0.00") & "), es desa com a esborrany")
        ' Index 1 is the draft status in the mapping of carregaOperacio.
        TxtEstat.SelectedIndex = 1
        Return False
    End Function

    ''' <summary>
    ''' Sums the debit and credit of the lines; TotalSumary is debit less credit.
    ''' </summary>
    Private Sub calculaTotals()
        TotalDebitSumary = 0
        TotalCreditSumary = 0
        For Each fila As DataRow In DsMajorEdit.LlibreMajor.Rows
            ' Deleted rows are skipped because reading their current values throws, and removed
            ' rows no longer belong to the operation.
            If fila.RowState <> DataRowState.Deleted AndAlso fila.RowState <> DataRowState.Detached Then
                If Not fila("Debit") Is DBNull.Value Then TotalDebitSumary += CDec(fila("Debit"))
                If Not fila("Credit") Is DBNull.Value Then TotalCreditSumary += CDec(fila("Credit"))
            End If
        Next
        ' E.g. debit 150.00 and credit 120.50 give 29.50; a negative value means credit exceeds
        ' debit.
        TotalSumary = Math.Round(TotalDebitSumary - TotalCreditSumary, 2)
        TxtSumDebit.Text = Format(TotalDebitSumary, "#,##0.00")
        TxtSumCredit.Text = Format(TotalCreditSumary, "#,##0.00")
        txtSaldo.Text = Format(TotalSumary, "#,##0.00")
    End Sub

    ''' <summary>
    ''' Lines with no account and no amount are left out of the save.
    ''' </summary>
    Private Sub TreureFilesKO2()
        ' The loop runs backwards because RemoveAt shifts the indexes of the rows after the one
        ' removed.
        For i As Integer = DsMajorEdit.LlibreMajor.Rows.Count - 1 To 0 Step -1
            Dim fila As DataRow = DsMajorEdit.LlibreMajor.Rows(i)
            ' The fields of a deleted row cannot be read, so such rows are skipped.
            If fila.RowState = DataRowState.Deleted Then Continue For
            ' Val treats DBNull, which ToString turns into "", as 0, and it stops at the first
            ' character that is not part of a number, so "0,00" also counts as 0.
            If String.IsNullOrEmpty(fila("Compte").ToString.Trim) AndAlso Microsoft.VisualBasic.Val(fila("Debit").ToString) = 0 AndAlso Microsoft.VisualBasic.Val(fila("Credit").ToString) = 0 Then
                ' A row added in this session is simply dropped because it was never saved; a
                ' loaded row is marked deleted so the adapter sends a DELETE.
                If fila.RowState = DataRowState.Added Then DsMajorEdit.LlibreMajor.Rows.RemoveAt(i) Else fila.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' A new operation takes the next free number if its own was taken meanwhile.
    ''' </summary>
    Private Sub VerificarNumOp()
        ' Only a new operation is renumbered, when its number is empty or was taken by another
        ' save since it was proposed; OrElse skips the lookup when the text is empty.
        If TxtOp.ReadOnly AndAlso (TxtOp.Text = "" OrElse operExisteix(TxtOp.Text)) Then TxtOp.Text = getMaxOper() + 1
        For Each fila As DataRow In DsMajorEdit.LlibreMajor.Rows
            ' Only added lines need the number; loaded lines already carry it.
            If fila.RowState = DataRowState.Added Then fila("Operacio") = TxtOp.Text
        Next
    End Sub

    ''' <summary>
    ''' With two currencies on the operation, the exchange lines (TM/CM) are added.
    ''' </summary>
    Private Sub ApuntsMultimoneda()
        ' Exchange lines are added only when the company works with several currencies, the two
        ' currencies differ, and at least one line uses currency B.
        If Rutines.GetIsMultiMoneda() AndAlso LdivA.Text <> LDivB.Text AndAlso DsMajorEdit.LlibreMajor.Select("Moneda='" & LDivB.Text & "'").Length > 0 Then
            ' The argument tells AfegirApuntsMultimoneda whether currency A is currency "1".
            AfegirApuntsMultimoneda(LdivA.Text = "1")
        End If
    End Sub

    Private Sub netejaTot2()
        ' Clears the IGI details before starting the blank operation.
        infoIGI(False, 0)
        novaOperacio()
    End Sub

    ''' <summary>
    ''' Any failure, a missing concept or a null amount returns 0.
    ''' </summary>
    Private Function ImportConcepte(ByVal idx As Integer) As Decimal
        Try
            ' Looks the concept up by the key typed in the line's Clau cell.
            Dim c As DsMajor.ConceptesRow = DsConceptes.Conceptes.FindByClau(DGVEditable.Rows(idx).Cells("Clau").Value)
            If c IsNot Nothing AndAlso Not c("Imports") Is DBNull.Value Then Return CDec(c("Imports"))
        Catch ex As Exception
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' True when some account of the chart names this account as its CompteSuperior, i.e. it has
    ''' sub-accounts.
    ''' </summary>
    Private Function teFills(ByVal compte As Object) As Boolean
        Dim cmd As New MySqlCommand("Select count(*) From placompte Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici And CompteSuperior=@Compte", con.myCon)
        cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        cmd.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        cmd.Parameters.AddWithValue("@Compte", compte)
        Return CInt(cmd.ExecuteScalar()) > 0
    End Function

    ''' <summary>
    ''' Account of the line: its description from the chart, or the unknown-account placeholder
    ''' that keeps the operation a draft.
    ''' </summary>
    Private Sub AfegirDescCompte(ByVal idx As Integer)
        ' Spaces are removed, so "43 00" is looked up as "4300".
        Dim compte As String = DGVEditable.Rows(idx).Cells("Compte").Value.ToString.Replace(" ", "")
        If compte = "" Then Exit Sub
        Dim cmd As New MySqlCommand("Select Designacio From placompte Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici And Compte=@Compte", con.myCon)
        cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        cmd.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        cmd.Parameters.AddWithValue("@Compte", compte)
        Dim desc As Object = cmd.ExecuteScalar()
        ' Nothing (no such account) and DBNull (an account with no designation) both show the
        ' placeholder.
        DGVEditable.Rows(idx).Cells("DescCompte").Value = If(desc Is Nothing OrElse desc Is DBNull.Value, "**Compte desconegut**", desc)
    End Sub

    ''' <summary>
    ''' Entering the concept: a concept key fills the line's concept text, account and IGI rate.
    ''' </summary>
    Private Sub afegirConcepte(ByVal idx As Integer)
        ' The editor with the lookup button is attached only the first time, so handlers are not
        ' added again on each activation.
        If DGVEditable.Rows(idx).Cells("Concepte").EditorControl Is Nothing Then
            ' The concept is typed in an editor whose button opens the concepts lookup.
            UltraMask2 = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
            AddHandler UltraMask2.EditorButtonClick, AddressOf ajudaConcepte
            CB3 = New Infragistics.Win.UltraWinEditors.EditorButton
            UltraMask2.ButtonsRight.Add(CB3)
            DGVEditable.Rows(idx).Cells("Concepte").EditorControl = UltraMask2
        End If
        Dim c As DsMajor.ConceptesRow = Nothing
        Try
            ' A key the lookup cannot take leaves c as Nothing, and the line is not changed.
            c = DsConceptes.Conceptes.FindByClau(DGVEditable.Rows(idx).Cells("Clau").Value)
        Catch ex As Exception
        End Try
        If c Is Nothing Then Exit Sub
        ' The free concept's line is written by the user (OperacionsPredef leaves it blank too).
        If DGVEditable.Rows(idx).Cells("Concepte").Value Is DBNull.Value AndAlso Not c("Concepte") Is DBNull.Value AndAlso c("Clau").ToString <> ConceptFree Then DGVEditable.Rows(idx).Cells("Concepte").Value = c.Concepte
        ' The account is copied only into an empty cell and only when the concept has one; its
        ' description is then looked up.
        If DGVEditable.Rows(idx).Cells("Compte").Value Is DBNull.Value AndAlso Not c("Compte") Is DBNull.Value AndAlso c("Compte").ToString <> "" Then
            DGVEditable.Rows(idx).Cells("Compte").Value = c("Compte")
            AfegirDescCompte(idx)
        End If
        ' Unlike the concept text and the account, the IGI rate replaces whatever the line already
        ' held.
        If Not c("IGIValor") Is DBNull.Value Then DGVEditable.Rows(idx).Cells("IGIValor").Value = c("IGIValor")
    End Sub

    Private Sub ajudaCompte()
        Dim compte As String = ""
        If Not DGVEditable.ActiveRow.Cells("Compte").Value Is DBNull.Value Then compte = DGVEditable.ActiveRow.Cells("Compte").Value.ToString.Replace(" ", "")
        ' The lookup lists the accounts of the exercise whose text starts with what was typed,
        ' e.g. "43" lists 4300, 4301 and so on; the prefix is escaped before it goes into the
        ' query text.
        AjudPlC = New AjudaCompte(con, "Select * From placompte Where NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "' and idEmpresa=" & GV.GVIdEmpresa & _
                                  " And cast(Compte as char) like '" & MySqlHelper.EscapeString(compte) & "%'", CInt(Microsoft.VisualBasic.Val(compte)))
        AjudPlC.ShowDialog()
        ' An empty ajuda(0) after the lookup closes means nothing was chosen, and the line is left
        ' as it was.
        If Not ajuda(0) = "" Then
            DGVEditable.ActiveRow.Cells("Compte").Value = ajuda(0)
            DGVEditable.ActiveRow.Cells("DescCompte").Value = ajuda(1)
        End If
    End Sub
#End Region

#Region "Graella"
    Private Sub DGVEditable_BeforeCellActivate(ByVal sender As Object, ByVal e As CancelableCellEventArgs) Handles DGVEditable.BeforeCellActivate
        ' Totals are refreshed on every cell activation, before the proposal helpers below run.
        calculaTotals()
        Select Case e.Cell.Column.Key
            Case "Apunt"
                ' The line number column cannot be activated.
                e.Cancel = True
            Case "Concepte"
                afegirConcepte(e.Cell.Row.Index)
            Case "DescCompte"
                AfegirDescCompte(e.Cell.Row.Index)
            Case "Debit"
                proposaDebit(e.Cell.Row.Index, e)
            Case "Credit"
                proposaCredit(e.Cell.Row.Index, e)
        End Select
    End Sub

    Private Sub DGVEditable_AfterCellUpdate(ByVal sender As Object, ByVal e As CellEventArgs) Handles DGVEditable.AfterCellUpdate
        ' While proposantImport is set, updates are ignored, so an amount written by a proposal
        ' does not start the IGI review.
        If proposantImport Then Exit Sub
        Select Case e.Cell.Column.Key
            Case "Compte"
                AfegirDescCompte(e.Cell.Row.Index)
            Case "Debit"
                ' The review receives the index of the line after the one edited.
                revisaDebitImportIGI(e.Cell.Row.Index + 1)
            Case "Credit"
                revisaCreditImportIGI(e.Cell.Row.Index + 1)
            Case "Venciment"
                obrirVenciment(e.Cell.Row)
        End Select
        ' Every completed cell edit refreshes the totals.
        calculaTotals()
    End Sub

    Private Sub DGVEditable_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles DGVEditable.KeyPress
        If DGVEditable.ActiveCell Is Nothing Then Exit Sub
        Select Case DGVEditable.ActiveCell.Column.Key
            Case "Compte", "DescCompte"
                ' The space is swallowed so it is not typed into the cell, and the lookup opens
                ' instead.
                If e.KeyChar = " "c Then
                    e.KeyChar = ""
                    ajudaCompte()
                End If
            Case "Clau"
                If e.KeyChar = " "c Then
                    e.KeyChar = ""
                    ajudaConcepte(Nothing, Nothing)
                End If
            Case "CentreCost"
                If e.KeyChar = " "c Then
                    e.KeyChar = ""
                    ajudaCentreCost()
                End If
            Case "Debit", "Credit"
                ' charAjuda (a space, set in passarCon) opens the IGI lookup for the side being
                ' typed.
                If e.KeyChar = charAjuda Then
                    e.KeyChar = ""
                    ajudaIGI(DGVEditable.ActiveCell.Column.Key)
                ElseIf e.KeyChar = "." Then
                    e.KeyChar = ","
                End If
        End Select
    End Sub

    Private Sub DGVEditable_AfterRowsDeleted(ByVal sender As Object, ByVal e As EventArgs) Handles DGVEditable.AfterRowsDeleted
        calculaTotals()
    End Sub
#End Region

#Region "Botons"
    Private Sub TBTGuardar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTGuardar.Click
        ' Moving focus to the toolbar takes it off the grid, which ends any cell edit still open
        ' before the save.
        TBEines.Focus()
        If Not VerificarOp0() Then
            MsgBox("No té permís per desar l'operació 0")
            Exit Sub
        End If
        ' The toolbar is locked again after the save.
        saveActuDel()
        blockControls()
    End Sub

    Private Sub TBTNou_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTNou.Click
        novaOperacio()
    End Sub

    Private Sub TBTDesfer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTDesfer.Click
        ' Rejecting changes returns every line to its last loaded or saved state and drops lines
        ' added since then.
        If DsMajorEdit.HasChanges Then DsMajorEdit.RejectChanges()
        calculaTotals()
    End Sub

    ''' <summary>
    ''' Deletes the whole operation with its due dates, unless a line is closed or reconciled.
    ''' </summary>
    Private Sub TBTBorrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTBorrar.Click
        ' A new or empty operation has nothing saved to delete.
        If TxtOp.ReadOnly Then Exit Sub
        ' In a DataTable filter a null Conciliat compares as false, so only a non-empty
        ' reconciliation mark blocks the delete.
        If DsMajorEdit.LlibreMajor.Select("EstatOperacio='Tancat' Or Conciliat<>''").Length > 0 Then
            MsgBox("No es pot borrar aquesta operació perque està tancada o conciliada")
            Exit Sub
        End If
        ' DefaultButton2 makes No the default answer.
        If MsgBox("Desitja borrar la operació.", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) <> MsgBoxResult.Yes Then Exit Sub
        ' Select() returns a separate array of the current rows, and each one is marked deleted.
        For Each fila As DataRow In DsMajorEdit.LlibreMajor.Select()
            fila.Delete()
        Next
        ' The command builder turns the marked rows into DELETE statements.
        dtAdapter.Update(DsMajorEdit, "LlibreMajor")
        ' Due dates are stored in their own table and are deleted by operation number.
        Dim cmd As New MySqlCommand("Delete From venciment Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici And Operacio=@Operacio", con.myCon)
        cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        cmd.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        cmd.Parameters.AddWithValue("@Operacio", TxtOp.Text)
        cmd.ExecuteNonQuery()
        Log.escriuLiniaLog("DELOP", "Operacio " & TxtOp.Text)
        ini(0)
    End Sub

    ''' <summary>
    ''' -2 goes to the first operation, -1 to the previous, 1 to the next and 2 to the last; any
    ''' other value reloads the current one.
    ''' </summary>
    Private Sub mouOperacio(ByVal pas As Integer)
        ' With an empty list there is no current row to read.
        If BindingSource1.Count = 0 Then Exit Sub
        Select Case pas
            Case -2 : BindingSource1.MoveFirst()
            Case -1 : BindingSource1.MovePrevious()
            Case 1 : BindingSource1.MoveNext()
            Case 2 : BindingSource1.MoveLast()
        End Select
        ' The operation number is read from the current row of BindingSource1.
        carregaOperacio(CInt(DirectCast(BindingSource1.Current, DataRowView)("Operacio")))
    End Sub

    Private Sub TBTPrimer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTPrimer.Click
        ' Grouping by operation gives one row per operation; previous and next move through this
        ' list without reloading it.
        OmplirDsOperacions("Select Operacio,IdEmpresa,EstatOperacio,Usuari From major Where NomExercici=@NomExercici and IdEmpresa=@IdEmpresa Group by operacio order by operacio")
        mouOperacio(-2)
    End Sub

    Private Sub TBTAnterior_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTAnterior.Click
        mouOperacio(-1)
    End Sub

    Private Sub TBTSeguent_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTSeguent.Click
        mouOperacio(1)
    End Sub

    Private Sub TBTUltim_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTUltim.Click
        OmplirDsOperacions("Select Operacio,IdEmpresa,EstatOperacio,Usuari From major Where NomExercici=@NomExercici and IdEmpresa=@IdEmpresa Group by operacio order by operacio")
        mouOperacio(2)
    End Sub

    Private Sub TxtOp_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtOp.LostFocus
        ' Loads only when the user has made the box editable and typed the number of an existing
        ' operation.
        If Not TxtOp.ReadOnly AndAlso IsNumeric(TxtOp.Text) AndAlso operExisteix(TxtOp.Text) Then carregaOperacio(CInt(TxtOp.Text))
    End Sub

    Private Sub TxtOp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TxtOp.Click
        TxtOp.ReadOnly = False
    End Sub

    Private Sub DtFecha_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles DtFecha.Validated
        ' Only lines added after this pick up the new date; lines already in the grid keep theirs.
        FechaTemp = DtFecha.Value
        DsMajorEdit.LlibreMajor.Columns("Dates").DefaultValue = DtFecha.Value.ToString("dd/MM/yyyy")
    End Sub

    Private Sub CbDivisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CbDivisa.SelectedIndexChanged
        ' A value that is not in the Divises table is ignored.
        If CbDivisa.SelectedValue Is Nothing OrElse DsDivA.Divises.FindByid(CbDivisa.SelectedValue) Is Nothing Then Exit Sub
        ' The rate can be edited only when the combo is enabled and the currency is not 1.
        TxtValor.Enabled = CbDivisa.Enabled And CbDivisa.SelectedValue <> 1
        LdivA.Text = CbDivisa.SelectedValue.ToString
        TxtValor.Text = DsDivA.Divises.FindByid(CbDivisa.SelectedValue)("Valor")
    End Sub

    Private Sub CBDivB_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CBDivB.SelectedIndexChanged
        If CBDivB.SelectedValue Is Nothing OrElse DsDivA.Divises2.FindByid(CBDivB.SelectedValue) Is Nothing Then Exit Sub
        ' The B rate can be edited only when currency B differs from currency A.
        TxtValorB.Enabled = CBDivB.Enabled And CBDivB.SelectedValue <> CbDivisa.SelectedValue
        LDivB.Text = CBDivB.SelectedValue.ToString
        TxtValorB.Text = DsDivA.Divises2.FindByid(CBDivB.SelectedValue)("Valor")
    End Sub

    Private Sub TBTAdjuntarArxiu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTAdjuntarArxiu.Click
        guardarFitxer()
    End Sub

    Private Sub CbFitxAd_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles CbFitxAd.SelectionChangeCommitted
        ObrirFitxerSel(CInt(CbFitxAd.SelectedValue))
    End Sub

    Private Sub BtBorrarFitxerAdjunt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtBorrarFitxerAdjunt.Click
        If CbFitxAd.SelectedValue Is Nothing Then Exit Sub
        If MsgBox("Vol treure el fitxer adjunt seleccionat?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The attachment row is found by its id, marked deleted, written back through DtFitx,
            ' and the list is then reloaded.
            dsFitx.FitxersOperacions.Select("id=" & CInt(CbFitxAd.SelectedValue))(0).Delete()
            DtFitx.Update(dsFitx, "FitxersOperacions")
            omplirFitxers()
        End If
    End Sub

    Private Sub TBTCalculadora_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTCalculadora.Click
        obrirCalc()
    End Sub

    ''' <summary>
    ''' The drafts list (and the journal of the drafts); a double click loads the operation.
    ''' </summary>
    Private Sub BtPendents_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtPendents.Click, TBTOpesInca.Click
        ' The same button opens and closes the drafts viewer.
        If DGVisor.Visible Then
            tancarVisorPendents()
        Else
            omplirDsOpesInca("")
            BtPendents.Text = "Tancar &Pendents"
            ' The button is made taller when the viewer opens.
            BtPendents.Height = 56
            ' tancarVisorPendents hides them again.
            BtVisualitzar.Visible = True
            BtImprimir.Visible = True
            BtExportar.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The drafts list in the report of the journal's pending operations (ImpOpMajorPendents).
    ''' </summary>
    Private Sub BtVisualitzar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtVisualitzar.Click
        ' The report is built from DsInca as it is currently loaded in the viewer.
        Dim imp As New ImpVisorOpPendents(con, DsInca, 1)
        imp.Show()
    End Sub

    Private Sub BtImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtImprimir.Click
        Dim imp As New ImpVisorOpPendents(con, DsInca, 1)
        ' The report is printed only after the print dialog is confirmed, with its printer, copies
        ' and page range.
        If PrintDialog.ShowDialog() = DialogResult.OK Then
            With PrintDialog.PrinterSettings
                imp.ImpOpMajorPendents1.PrintOptions.PrinterName = .PrinterName
                imp.ImpOpMajorPendents1.PrintToPrinter(.Copies, .Collate, .FromPage, .ToPage)
            End With
        End If
    End Sub

    Private Sub BtExportar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtExportar.Click
        Dim imp As New ImpVisorOpPendents(con, DsInca, 1)
        imp.CRVisor.ExportReport()
    End Sub

    Private Sub DGVisor_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGVisor.CellDoubleClick
        ' A double click on the header row gives index -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        Dim op As Integer = CInt(DGVisor.Rows(e.RowIndex).Cells("OperacioInca").Value)
        ' The viewer is closed before the operation is loaded into the entry grid.
        tancarVisorPendents()
        carregaOperacio(op)
    End Sub

    Private Sub TBTDiari_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTDiari.Click, BTDiari.Click
        Dim eDiari As New DiariMajor.Diari(con)
        eDiari.ShowDialog()
    End Sub

    Private Sub TBTExtractes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTExtractes.Click, BTExtracte.Click
        Dim compte As Integer = 0
        ' The current line's account is passed only when it is numeric; otherwise 0 is passed.
        If DGVEditable.ActiveRow IsNot Nothing AndAlso IsNumeric(DGVEditable.ActiveRow.Cells("Compte").Value) Then compte = CInt(DGVEditable.ActiveRow.Cells("Compte").Value)
        ' The two text boxes are handed over so the extracts window can write a query back into
        ' them, which TXTSQLCanvi_TextChanged then loads.
        Dim eExtractes As New DiariMajor.Extractes(con, compte, True, TXTSQLCanvi, TXTSQLCanviSaldo)
        eExtractes.ShowDialog()
        ' The extracts window is disposed once it closes.
        eExtractes.Dispose()
    End Sub

    Private Sub TbtVisualSaldos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TbtVisualSaldos.Click, BtSaldo.Click
        Dim obrir As DiariMajor.VisualSaldos
        If DGVEditable.ActiveRow IsNot Nothing AndAlso IsNumeric(DGVEditable.ActiveRow.Cells("Compte").Value) Then
            obrir = New DiariMajor.VisualSaldos(con, CInt(DGVEditable.ActiveRow.Cells("Compte").Value))
        Else
            obrir = New DiariMajor.VisualSaldos(con)
        End If
        obrir.ShowDialog()
    End Sub

    ''' <summary>
    ''' The extracts window hands back the query of the lines to review: they open in the viewer.
    ''' </summary>
    Private Sub TXTSQLCanvi_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TXTSQLCanvi.TextChanged
        ' Clearing the box does not reload the viewer.
        If String.IsNullOrEmpty(TXTSQLCanvi.Text) Then Exit Sub
        FlagDiariG = True
        omplirDsOpesInca(TXTSQLCanvi.Text)
    End Sub

    ''' <summary>
    ''' Marking a line's Venciment opens its due dates for the line's amount and side.
    ''' </summary>
    Private Sub obrirVenciment(ByVal fila As UltraGridRow)
        ' A blank Venciment means the line has no due dates to manage.
        If fila.Cells("Venciment").Value.ToString = "" Then Exit Sub
        ' A null amount is taken as 0.
        Dim debit As Decimal = If(fila.Cells("Debit").Value Is DBNull.Value, 0D, CDec(fila.Cells("Debit").Value))
        Dim credit As Decimal = If(fila.Cells("Credit").Value Is DBNull.Value, 0D, CDec(fila.Cells("Credit").Value))
        ' The debit is used when it is non-zero, with side 1; otherwise the credit is used, with
        ' side 2; e.g. debit 0 and credit 250 give 250 on side 2, and the line number is its grid
        ' index plus one.
        GestVenciment = New Venciment(con, If(debit <> 0, debit, credit), CInt(TxtOp.Text), fila.Index + 1, If(debit <> 0, 1, 2), fila.Cells("Compte").Value.ToString, _
                                      fila.Cells("DescCompte").Value.ToString, fila.Cells("Concepte").Value.ToString, fila.Cells("Clau").Value.ToString, -1, fila.Cells("Moneda").Value.ToString)
        GestVenciment.ShowDialog()
    End Sub
#End Region

End Class
