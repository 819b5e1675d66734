' Handles printing, export and data entry for the balance-definition form, working on the
' DsGral.Balanc table and the account plan in DsGral.Placompte. Print and export each build a new
' VisorLlistatBalanc on the shared connection and pass its report to the printer or to
' ExportarDadesCRV. Key handlers limit what can be typed and turn a space into a call to the
' account helpers. When focus leaves an account box, a dot is expanded into zeros and the account
' is looked up to fill its description. The cost-centre combo and its code box mirror each other,
' and afegirFila must run before anything writes to Balanc.Rows(0).
Imports ClassesBd
Imports GlobalVars
Imports Log

Partial Public Class CreacioBalanc
    Inherits System.Windows.Forms.Form

#Region "Declaracio de Variables"

#End Region

#Region "Rutina d'impressio"
    ''' <summary>
    ''' Builds a viewer on the shared connection and prints its report through ImprimirRPT; any
    ''' exception from building or printing is discarded, so the call returns silently.
    ''' </summary>
    Sub Imprimir()
        Dim vis As New VisorLlistatBalanc(con)
        Try
            Me.ImprimirRPT(vis)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Exports the report held by a newly built viewer; unlike Imprimir, exceptions from the export
    ''' call reach the caller.
    ''' </summary>
    Sub Exportar()
        Dim vis As New VisorLlistatBalanc(con)
        Call ExportarDadesCRV.exportaReport(vis.CRVisor)
    End Sub

    ''' <summary>
    ''' Prints only if the user confirms the print dialog; cancelling does nothing.
    ''' </summary>
    Private Sub ImprimirRPT(ByRef Visor As VisorLlistatBalanc)
        Try

            If Me.PrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim IsCollate As Boolean
                Dim NomImp As String
                Dim MinNumPage, NumCopies, MaxNumPage As Integer

                ' Copies the printer name, page range, collation and copy count from the dialog
                ' into the Crystal Reports print call, which always uses A4 paper and automatic
                ' paper source.
                NomImp = Me.PrintDialog.PrinterSettings.PrinterName
                MinNumPage = Me.PrintDialog.PrinterSettings.FromPage
                MaxNumPage = Me.PrintDialog.PrinterSettings.ToPage
                IsCollate = Me.PrintDialog.PrinterSettings.Collate
                NumCopies = Me.PrintDialog.PrinterSettings.Copies
                Visor.ImpLlistatBalanc1.PrintOptions.PrinterName() = NomImp
                Visor.ImpLlistatBalanc1.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                Visor.ImpLlistatBalanc1.PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Auto
                Visor.ImpLlistatBalanc1.PrintToPrinter(NumCopies, IsCollate, MinNumPage, MaxNumPage)
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Trigger"
    ''' <summary>
    ''' Ensures Balanc has a row 0 tagged with the current company, so handlers such as
    ''' CBXSaltPagina_CheckedChanged can write Rows(0) without an index error; when a row already
    ''' exists it is left untouched.
    ''' </summary>
    Private Sub afegirFila()
        If Me.DsGral.Balanc.Rows.Count = 0 Then
            Me.DsGral.Balanc.Rows.Add()
            Me.DsGral.Balanc.Rows(0).Item("IdEmpresa") = GV.GVIdEmpresa
            ' EndEdit commits the new row so the company id is stored before other fields are set.
            Me.DsGral.Balanc.Rows(0).EndEdit()
        End If
    End Sub
#End Region

#Region "Eventhandlers"
    ''' <summary>
    ''' Setting KeyChar to ChrW(0) swallows the keystroke, so letters and symbol characters such as
    ''' + or $ never reach the mask box, while digits and punctuation pass through.
    ''' </summary>
    Private Sub txtMascara_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMascara.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.KeyChar = ChrW(0)
        ElseIf Char.IsSymbol(e.KeyChar) Then
            If e.KeyChar <> "?" Then
                e.KeyChar = ChrW(0)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Delete or Backspace on the chained-balance combo clears the linked code box, which is the
    ''' only way to remove the link, since KeyPress blocks typed characters.
    ''' </summary>
    Private Sub CBBalancEncadenat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBBalancEncadenat.KeyDown
        If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then
            TxtCadena.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Only control keys get through, so the combo can be changed by selection but not by typing.
    ''' </summary>
    Private Sub CBBalancEncadenat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CBBalancEncadenat.KeyPress
        If Char.IsControl(e.KeyChar) = False Then
            e.KeyChar = ChrW(0)
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the selected value into TxtCadena; if the value cannot be converted to a string, the
    ''' box is cleared instead.
    ''' </summary>
    Private Sub CBBalancEncadenat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBBalancEncadenat.SelectedIndexChanged
        Try
            Me.TxtCadena.Text = CStr(CBBalancEncadenat.SelectedValue)
        Catch ex As Exception
            Me.TxtCadena.Text = ""
        End Try

    End Sub
    Private Sub CBBalanc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsControl(e.KeyChar) = False Then
            e.KeyChar = ChrW(0)
        End If
    End Sub
    ''' <summary>
    ''' Shows the list of existing balances; CBBalanc_LostFocus hides it again.
    ''' </summary>
    Private Sub BtAjudaBalanc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAjudaBalanc.Click
        Me.CbBalanc.Visible = True
    End Sub
    Private Sub CBBalanc_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbBalanc.LostFocus
        Me.CbBalanc.Visible = False
    End Sub

    Private Sub CBBalanc_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub
    ''' <summary>
    ''' Picking a balance copies its name into txtNom, hides the list and loads that balance through
    ''' omplirBalanc. The name is upper-cased, with backslashes and single quotes doubled, before it
    ''' goes into the SQL text.
    ''' </summary>
    Private Sub CBBalanc_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbBalanc.SelectedValueChanged
        Me.CbBalanc.SelectionMode = SelectionMode.One
        Me.txtNom.Text = Me.CbBalanc.Text
        Me.CbBalanc.Visible = False
        Me.txtNom.Focus()
        If Me.txtNom.Text <> "" Then
            Me.omplirBalanc("Select * From balanc Where IdEmpresa=" & GV.GVIdEmpresa & " And Balanc='" & Me.txtNom.Text.ToUpper.Replace("\", "\\").Replace("'", "''") & "'")
        End If
    End Sub
    ''' <summary>
    ''' Letters and symbols are discarded; the dot expansion on leaving works from the box's text.
    ''' </summary>
    Private Sub TxtCompteMin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCompteMin.KeyPress
        If Char.IsLetter(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Then e.KeyChar = ChrW(0)

        ' A space is swallowed and opens the helper for the lower account instead.
        If e.KeyChar = " " Then
            e.KeyChar = ChrW(0)
            ajudacompteMin()
        End If
    End Sub
    Private Sub TxtCompteMin_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompteMin.LostFocus
        ' Expands the dot shorthand in the box's text into zeros.
        Me.txttemp1 = Me.TxtCompteMin.Text.Replace(".", Me.establirZeros(Me.TxtCompteMin.Text.Replace(" ", "")))

        ' The expanded text replaces the box content only when something other than spaces
        ' remains, so an empty box stays empty.
        If Not String.IsNullOrEmpty(Me.txttemp1.Replace(" ", "")) Then
            TxtCompteMin.Text = Me.txttemp1.Replace(" ", "")
        End If
        Me.txttemp1 = ""
        TxtDescComp1.Text = ""

        If Not String.IsNullOrEmpty(Me.TxtCompteMin.Text.Replace(" ", "")) Then TxtCompteMin.Text = Me.TxtCompteMin.Text.Replace(" ", "")
        If Me.TxtCompteMin.Text.Replace(" ", "") <> "" Then
            ' IsNumeric runs first, and AndAlso keeps CLng from running on non-numeric text. A
            ' number not found in Placompte also counts as nonexistent.
            If IsNumeric(Me.TxtCompteMin.Text.Replace(" ", "")) AndAlso Me.DsGral.Placompte.FindByCompte(CLng(Me.TxtCompteMin.Text.Replace(" ", ""))) IsNot Nothing Then
                ' When the upper bound is empty it takes the lower account, giving a one-account
                ' range by default; an upper bound already entered is kept.
                If String.IsNullOrEmpty(Me.TxtCompteMax.Text.Replace(" ", "")) Then
                    Me.TxtCompteMax.Text = Me.TxtCompteMin.Text.Replace(" ", "")
                Else
                End If
                Me.TxtDescComp1.Text = CStr(Me.DsGral.Placompte.FindByCompte((CLng(Me.TxtCompteMin.Text.Replace(" ", ""))))("Designacio"))
            Else
                ' On failure the box is cleared and focus returned to it, so the user cannot leave
                ' it with an invalid account.
                MsgBox("Compte inexistent")
                Me.TxtCompteMin.Text = ""
                Me.TxtCompteMin.Focus()
            End If
        End If
    End Sub

    Private Sub TxtCompteMax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCompteMax.KeyPress
        If Char.IsLetter(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Then e.KeyChar = ChrW(0)

        If e.KeyChar = " " Then
            e.KeyChar = ChrW(0)
            ajudacompteMax()
        End If
    End Sub


    ''' <summary>
    ''' Same expansion and check as for the lower account, except that nothing is copied to the
    ''' other box. OrElse keeps CLng from running when the text is not numeric.
    ''' </summary>
    Private Sub TxtCompteMax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompteMax.LostFocus

        Me.txttemp2 = Me.TxtCompteMax.Text.Replace(".", Me.establirZeros(Me.TxtCompteMax.Text.Replace(" ", "")))
        If Not String.IsNullOrEmpty(Me.txttemp2.Replace(" ", "")) Then
            TxtCompteMax.Text = Me.txttemp2.Replace(" ", "")
        End If
        Me.txttemp2 = ""
        Me.TxtDescComp2.Text = ""

        If Not String.IsNullOrEmpty(Me.TxtCompteMax.Text.Replace(" ", "")) Then TxtCompteMax.Text = Me.TxtCompteMax.Text.Replace(" ", "")
        If Me.TxtCompteMax.Text.Replace(" ", "") <> "" Then
            If Not IsNumeric(Me.TxtCompteMax.Text.Replace(" ", "")) OrElse Me.DsGral.Placompte.FindByCompte(CLng(Me.TxtCompteMax.Text.Replace(" ", ""))) Is Nothing Then
                MsgBox("Compte inexistent")
                Me.TxtCompteMax.Text = ""
                Me.TxtCompteMax.Focus()
            Else
                Me.TxtDescComp2.Text = CStr(Me.DsGral.Placompte.FindByCompte((CLng(Me.TxtCompteMax.Text.Replace(" ", ""))))("Designacio"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns 9 minus the text length in zeros, at least one. For "43.1" the length is 4,
    ''' Long_Zeros is 3, and the loop adds four zeros to "0", giving "00000", so "43.1" becomes
    ''' "43000001". Any text of length 8 or more gets a single "0".
    ''' </summary>
    Private Function establirZeros(ByVal txt As String) As String
        Dim zeros As String
        Dim Long_Zeros As Integer
        Dim x As Integer

        zeros = "0"
        Long_Zeros = 7 - txt.Length
        For x = 0 To Long_Zeros
            zeros &= "0"
        Next
        Return zeros
    End Function

    ''' <summary>
    ''' Opens the reference page for this form as a modal dialog.
    ''' </summary>
    Private Sub BTRefAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTRefAjuda.Click
        Dim tall As New AjudaRef.ReferenciaAplicacio("CreacioBalanc.rtf")
        tall.ShowDialog()
    End Sub
#End Region

#Region "AutoCompletar"

#Region "CentreCostos"
    ''' <summary>
    ''' Shows each cost centre as "code - description", or the code followed by two spaces when the
    ''' description is DBNull. If reading the row fails, the default display text is kept.
    ''' </summary>
    Private Sub CbCentreCost_Format(ByVal sender As Object, ByVal e As System.Windows.Forms.ListControlConvertEventArgs) Handles CbCentreCost.Format
        If TypeOf (e.ListItem) Is DataRowView Then
            Dim view1 As DataRowView = CType(e.ListItem, DataRowView)
            If TypeOf (view1.Row) Is DsGeneral.CentreCostosRow Then
                Try
                    Dim c As DsGeneral.CentreCostosRow = CType(view1.Row, DsGeneral.CentreCostosRow)
                    If (CObj(c.Designacio) Is System.DBNull.Value) Then
                        e.Value = (CStr(c.Codi) & "  ")
                    Else
                        e.Value = (CStr(c.Codi & " - " & c.Designacio))
                    End If
                Catch ex As Exception

                End Try
            End If

        End If

    End Sub

    ''' <summary>
    ''' Typing is blocked so a cost centre can only be chosen from the list.
    ''' </summary>
    Private Sub CbCentreCost_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CbCentreCost.KeyPress
        If Char.IsControl(e.KeyChar) = False Then
            e.KeyChar = ChrW(0)
        End If
    End Sub
    ''' <summary>
    ''' Copies the chosen code into TXTCodiCCost and stores it in the CentreCost column of the
    ''' Balanc row that matches the current name and company. If no row matches, indexing (0)
    ''' throws, the exception is swallowed and nothing is stored.
    ''' </summary>
    Private Sub CbCentreCost_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbCentreCost.SelectedValueChanged
        Try
            If Not Me.CbCentreCost.SelectedValue Is Nothing Then
                Me.TXTCodiCCost.Text = CStr(Me.CbCentreCost.SelectedValue)
                If Me.DsGral.Balanc.Rows.Count > 0 Then
                    Try
                        Me.DsGral.Balanc.Select("Balanc='" & Me.txtNom.Text.Replace("'", "''") & "' And idEmpresa=" & GV.GVIdEmpresa)(0).Item("CentreCost") = Me.TXTCodiCCost.Text
                    Catch ex As Exception
                    End Try
                Else
                End If
            Else
                Me.TXTCodiCCost.Text = Nothing
            End If
        Catch ex As Exception
            Me.TXTCodiCCost.Text = Nothing
        End Try
    End Sub

#End Region

#Region "Controls"
    ''' <summary>
    ''' afegirFila runs first so row 0 exists, then the check state is stored as 1 or 0.
    ''' </summary>
    Private Sub CBXSaltPagina_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBXSaltPagina.CheckedChanged
        Call afegirFila()
        If Me.CBXSaltPagina.Checked = True Then
            Me.DsGral.Balanc.Rows(0).Item("SaltPagina") = 1
        Else
            Me.DsGral.Balanc.Rows(0).Item("SaltPagina") = 0
        End If
    End Sub
    ''' <summary>
    ''' Keeps the combo in step with a typed or loaded code; a code not in the list is ignored by
    ''' the empty Catch.
    ''' </summary>
    Private Sub TXTCodiCCost_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXTCodiCCost.TextChanged
        If String.IsNullOrEmpty(Me.TXTCodiCCost.Text.Replace(" ", "")) = False Then
            Try
                Me.CbCentreCost.SelectedValue = Me.TXTCodiCCost.Text
            Catch ex As Exception
            End Try

        End If

    End Sub
    ''' <summary>
    ''' A space in either description box opens the same helper as in the matching account box.
    ''' </summary>
    Private Sub TxtDescComp1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescComp1.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ChrW(0)
            ajudacompteMin()
        End If
    End Sub
    Private Sub TxtDescComp2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescComp2.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ChrW(0)
            ajudacompteMax()

        End If
    End Sub
    ''' <summary>
    ''' The name is stored upper-cased, so loading on leaving the box matches the upper-cased name
    ''' used when a balance is picked from the list.
    ''' </summary>
    Private Sub txtNom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNom.LostFocus
        Me.txtNom.Text = Me.txtNom.Text.ToUpper
        If Me.txtNom.Text <> "" Then
            Me.omplirBalanc("Select * From balanc Where IdEmpresa=" & GV.GVIdEmpresa & " And Balanc='" & Me.txtNom.Text.ToUpper.Replace("\", "\\").Replace("'", "''") & "'")
        End If
    End Sub

#End Region
#End Region
End Class
