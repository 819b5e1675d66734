' Handles the amortisation form's events. Numeric boxes are reformatted when they lose focus, and
' the second currency value follows the main currency. Record navigation through BindingSource1
' reloads the mark rows for the chosen number. Start and end dates are pushed into the
' DSAmortitzacions rows, account codes are checked against the chart of accounts, and toolbar
' buttons open help, the calculator and the print, preview and export actions.
' TXTNumAmortitzacio.ReadOnly works as a shared mode flag: navigation clears it, and while it is
' set, Previous jumps to the last record and the purchase date is copied into the start date.
Imports System.Math
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
Imports ClassesBd
Imports Fitxers
Imports GlobalVars
Imports Ajudes

Partial Public Class Amortitzacions
    Inherits System.Windows.Forms.Form

#Region "Events"

    ''' <summary>
    ''' CDec throws on text that is not a number, and that text is left as typed. A number is
    ''' rewritten with two decimals and group separators from the current culture.
    ''' </summary>
    Private Sub TXTCuotaMensual_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTCuotaMensual.TextChanged
        Try
            TXTCuotaMensual.Text = CDec(TXTCuotaMensual.Text).ToString("N2")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TxtValorB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtValorB.LostFocus
        ' With no comma present, each dot becomes a comma, so "1.5" turns into "1,5" and is then
        ' shown as "1,50000" with five decimals. Text that already has a comma is left as typed,
        ' and so is text that is not a number.
        If Me.TxtValorB.Text.Contains(",") = False Then
            TxtValorB.Text = Me.TxtValorB.Text.Replace(".", ",")
        End If

        If String.IsNullOrEmpty(Me.TxtValorB.Text) = False Then
            Try
                Me.TxtValorB.Text = CDbl(Me.TxtValorB.Text).ToString("#0.00000")
            Catch ex As Exception

            End Try
        End If

        ' After formatting, the first grid row and its Clau cell become active. Edit mode starts
        ' only if the grid already has focus, so leaving the box never pulls focus into the grid.
        If UGAmortitzacions.Rows.Count > 0 Then
            UGAmortitzacions.Rows(0).Activated = True
            UGAmortitzacions.Rows(0).Cells("Clau").Activated = True

            If UGAmortitzacions.Focused Then
                Me.UGAmortitzacions.PerformAction(UltraGridAction.EnterEditMode, True, True)
            End If

        End If

    End Sub

    ''' <summary>
    ''' When the second currency matches the main one, the second value mirrors the main value and
    ''' is locked. If the grid has rows, its first Clau cell is activated as in the other focus-loss
    ''' handlers.
    ''' </summary>
    Private Sub CBDivB_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBDivB.LostFocus
        If Me.CBDivB.SelectedValue = Me.CbDivisa.SelectedValue Then
            Me.TxtValorB.Text = Me.TxtValor.Text
            Me.TxtValorB.Enabled = False
            If UGAmortitzacions.Rows.Count > 0 Then
                UGAmortitzacions.Rows(0).Activated = True
                UGAmortitzacions.Rows(0).Cells("Clau").Activated = True

                If UGAmortitzacions.Focused Then
                    Me.UGAmortitzacions.PerformAction(UltraGridAction.EnterEditMode, True, True)
                End If

            End If

        Else
            Me.TxtValorB.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Applies the same mirror-and-lock rule as on focus loss, and shows the selected code in
    ''' LDivB.
    ''' </summary>
    Private Sub CBDivB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBDivB.SelectedIndexChanged

        If Me.CBDivB.SelectedValue = Me.CbDivisa.SelectedValue Then
            Me.TxtValorB.Text = Me.TxtValor.Text
            Me.TxtValorB.Enabled = False
        Else
            Me.TxtValorB.Enabled = True
        End If

        Me.LDivB.Text = CBDivB.SelectedValue.ToString

        ' Looks up the Moneda row by the main currency id (CbDivisa) and puts its Valor column
        ' into TxtValorB. This replaces whatever text the branch above set.
        Me.TxtValorB.Text = Me.DSGralDades2.Moneda.FindByid((CbDivisa.SelectedValue.ToString))("Valor")

    End Sub

    Private Sub UGamortitzacions_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
    End Sub

    ''' <summary>
    ''' Keeps the description text in the descriptiu field, so other code can read it without
    ''' touching the control.
    ''' </summary>
    Private Sub TXTDescriptiu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXTDescriptiu.LostFocus
        Try
            Me.descriptiu = TXTDescriptiu.Text
        Catch ex As Exception
            Me.descriptiu = ""
        End Try
    End Sub

    ''' <summary>
    ''' MoveNext does nothing past the last record. Any error here, such as an empty source, is
    ''' swallowed and TXTNumAmortitzacio keeps its old text.
    ''' </summary>
    Private Sub BindingNavigatorMoveNextItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTSeguent.Click

        Try
            BindingSource1.MoveNext()
            TXTNumAmortitzacio.Text = CType(BindingSource1(BindingSource1.Position), DataRowView).Row("NumAmortitzacio")

        Catch ex As Exception

        End Try

        ' This conversion sits outside the Try, so text that is not a number throws here. The
        ' number then drives the clear-and-reload that follows: natejaTot, then the mark rows for
        ' this number and company.
        contOperacio = CInt(Me.TXTNumAmortitzacio.Text)
        Me.TXTNumAmortitzacio.ReadOnly = False
        natejaTot()
        OmplirDsMarques("Select * From marcaamortitzacions Where NumAmortitzacio=" & contOperacio & " And IdEmpresa=" & idEmpresa)

    End Sub

    ''' <summary>
    ''' While TXTNumAmortitzacio is read-only, Previous goes to the last record instead of one step
    ''' back. Afterwards the box is made editable, so later presses step back normally.
    ''' </summary>
    Private Sub BindingNavigatorMovePreviousItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTAnterior.Click

        Try
            If Me.TXTNumAmortitzacio.ReadOnly Then
                BindingSource1.MoveLast()
            Else
                BindingSource1.MovePrevious()
            End If
            TXTNumAmortitzacio.Text = CType(BindingSource1(BindingSource1.Position), DataRowView).Row("NumAmortitzacio")

        Catch ex As Exception

        End Try

        contOperacio = CInt(Me.TXTNumAmortitzacio.Text)
        Me.TXTNumAmortitzacio.ReadOnly = False
        natejaTot()
        OmplirDsMarques("Select * From marcaamortitzacions Where NumAmortitzacio=" & contOperacio & " And IdEmpresa=" & idEmpresa & " And IdEmpresa=" & idEmpresa)

    End Sub

    ''' <summary>
    ''' Same sequence as Next, but positions on the first record.
    ''' </summary>
    Private Sub BindingNavigatorMoveFirstItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTPrimer.Click

        Try
            BindingSource1.MoveFirst()
            TXTNumAmortitzacio.Text = CType(BindingSource1(BindingSource1.Position), DataRowView).Row("NumAmortitzacio")

        Catch ex As Exception

        End Try

        contOperacio = CInt(Me.TXTNumAmortitzacio.Text)
        Me.TXTNumAmortitzacio.ReadOnly = False
        natejaTot()
        OmplirDsMarques("Select * From marcaamortitzacions Where NumAmortitzacio=" & contOperacio & " And IdEmpresa=" & idEmpresa)

    End Sub

    ''' <summary>
    ''' Same sequence as Next, but positions on the last record.
    ''' </summary>
    Private Sub BindingNavigatorMoveLastItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTUltim.Click

        Try
            BindingSource1.MoveLast()
            TXTNumAmortitzacio.Text = CType(BindingSource1(BindingSource1.Position), DataRowView).Row("NumAmortitzacio")

        Catch ex As Exception

        End Try

        contOperacio = CInt(Me.TXTNumAmortitzacio.Text)
        Me.TXTNumAmortitzacio.ReadOnly = False
        natejaTot()
        OmplirDsMarques("Select * From marcaamortitzacions Where NumAmortitzacio=" & contOperacio & " And IdEmpresa=" & idEmpresa)

    End Sub

    Private Sub DataFinal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataFinal.LostFocus

        ' Compares the dates as yyyy/MM/dd strings. These sort the same way as the dates, and the
        ' time of day is ignored: 2024/03/01 > 2024/02/28 is an error, and an equal pair is
        ' accepted.
        If Me.DataInicial.Value.ToString("yyyy/MM/dd") > Me.DataFinal.Value.ToString("yyyy/MM/dd") Then
            MsgBox("Data final mes petita que la inicial")
            ' On an invalid range, focus goes to the asset account box. CalculMesos below still
            ' runs in both branches.
            Me.TxtCompteIm.Focus()
        Else
            ' The grid's first Clau cell is activated only while the second currency box is
            ' disabled.
            If Me.CBDivB.Enabled = False Then
                If UGAmortitzacions.Rows.Count > 0 Then
                    UGAmortitzacions.Rows(0).Activated = True
                    UGAmortitzacions.Rows(0).Cells("Clau").Activated = True
                    If UGAmortitzacions.Focused Then
                        UGAmortitzacions.PerformAction(UltraGridAction.EnterEditMode, True, True)
                    End If
                End If
            End If

        End If
        CalculMesos()
    End Sub

    ''' <summary>
    ''' The purchase date is copied to the start date only in the read-only number mode. In the
    ''' other mode, an edited purchase date leaves the start date alone.
    ''' </summary>
    Private Sub DataCompra_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataCompra.LostFocus
        If TXTNumAmortitzacio.ReadOnly = True Then
            DataInicial.Value = DataCompra.Value
        End If

    End Sub


    Private Sub DataInicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataInicial.LostFocus
        If TXTNumAmortitzacio.ReadOnly = True Then
        End If
    End Sub
    ''' <summary>
    ''' Each row with a non-null Dates overwrites flag, so only the last such row decides. With
    ''' Dates of 1 Jan then 1 Feb and a start date of 1 Feb, flag ends True and nothing is stamped.
    ''' With 1 Feb then 1 Jan, flag ends False and posarDates stamps every row.
    ''' </summary>
    Private Sub DataInicial_Validated(sender As Object, e As EventArgs) Handles DataInicial.Validated

        Dim cont As Int32 = 0
        Dim flag As Boolean = False
        If TXTNumAmortitzacio.ReadOnly = False Then
            If DSAmortitzacions.Amortitzacions.Rows.Count > 0 Then
                For cont = 0 To DSAmortitzacions.Amortitzacions.Rows.Count - 1

                    Try
                        If Not DSAmortitzacions.Amortitzacions.Rows(cont)("Dates") Is DBNull.Value Then
                            If (DataInicial.Value = DSAmortitzacions.Amortitzacions.Rows(cont)("Dates")) Then
                                flag = True

                            Else
                                flag = False
                            End If
                        End If
                    Catch ex As System.Data.DeletedRowInaccessibleException
                        flag = False

                    End Try

                Next
                If Not flag Then
                    posarDates()
                End If
            End If
        Else
        End If
        ' The start date is remembered whether or not rows were stamped.
        Me.FechaTemp = Me.DataInicial.Value
    End Sub

    ''' <summary>
    ''' Mirrors DataInicial_Validated for DataMax: the last row with a non-null DataMax, or a
    ''' trailing deleted row, decides whether posarDatesM runs.
    ''' </summary>
    Private Sub DataFinal_Validated(sender As Object, e As EventArgs) Handles DataFinal.Validated
        Dim cont As Int32 = 0
        Dim flag As Boolean = False
        If TXTNumAmortitzacio.ReadOnly = False Then
            If DSAmortitzacions.Amortitzacions.Rows.Count > 0 Then
                For cont = 0 To DSAmortitzacions.Amortitzacions.Rows.Count - 1

                    Try
                        If Not DSAmortitzacions.Amortitzacions.Rows(cont)("DataMax") Is DBNull.Value Then
                            If (DataFinal.Value = DSAmortitzacions.Amortitzacions.Rows(cont)("DataMax")) Then
                                flag = True

                            Else
                                flag = False
                            End If
                        End If
                    Catch ex As System.Data.DeletedRowInaccessibleException
                        flag = False

                    End Try

                Next
                If Not flag Then
                    posarDatesM()
                End If
            End If
        Else
        End If
        ' The end date is remembered whether or not rows were updated.
        Me.FechaTemp2 = Me.DataFinal.Value


    End Sub
    ''' <summary>
    ''' Stamps every row's Dates with the start date, skipping rows deleted but not yet saved.
    ''' EndEdit commits each row's pending edit.
    ''' </summary>
    Private Sub posarDates()

        Dim cont As Int32 = 0

        For cont = 0 To DSAmortitzacions.Amortitzacions.Rows.Count - 1
            If DSAmortitzacions.Amortitzacions.Rows(cont).RowState = DataRowState.Deleted Then Continue For

            DSAmortitzacions.Amortitzacions.Rows(cont)("Dates") = DataInicial.Value

            DSAmortitzacions.Amortitzacions.Rows(cont).EndEdit()

        Next

    End Sub

    ''' <summary>
    ''' Only raises DataMax, never lowers it. A row ending 2020-01-31 with an end date of 2020-03-31
    ''' becomes 2020-03-31, a row with no DataMax takes the end date, and rows already ending later
    ''' or deleted but not yet saved are untouched.
    ''' </summary>
    Private Sub posarDatesM()

        Dim cont As Int32 = 0

        For cont = 0 To DSAmortitzacions.Amortitzacions.Rows.Count - 1
            If DSAmortitzacions.Amortitzacions.Rows(cont).RowState = DataRowState.Deleted Then Continue For
            ' OrElse makes sure a DBNull DataMax is never compared with the end date.
            If DSAmortitzacions.Amortitzacions.Rows(cont)("DataMax") Is DBNull.Value OrElse DSAmortitzacions.Amortitzacions.Rows(cont)("DataMax") < DataFinal.Value Then
                DSAmortitzacions.Amortitzacions.Rows(cont)("DataMax") = DataFinal.Value

                DSAmortitzacions.Amortitzacions.Rows(cont).EndEdit()
            End If

        Next

    End Sub

    ''' <summary>
    ''' If comprovarMoneda accepts the active row, its Moneda cell is set to the LdivA text and left
    ''' out of the tab order. Otherwise the cell stays tabbable for manual entry.
    ''' </summary>
    Private Sub UGamortitzacions_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles UGAmortitzacions.LostFocus

        If Not UGAmortitzacions.ActiveRow Is Nothing Then
            If comprovarMoneda(UGAmortitzacions.ActiveRow.Index) Then
                Me.UGAmortitzacions.ActiveRow.Cells("Moneda").TabStop = Infragistics.Win.DefaultableBoolean.False
                Me.UGAmortitzacions.ActiveRow.Cells("Moneda").Value = Me.LdivA.Text

            Else
                Me.UGAmortitzacions.ActiveRow.Cells("Moneda").TabStop = Infragistics.Win.DefaultableBoolean.True
            End If
        End If

    End Sub

    Private Sub TBTAjudaREf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTAjudaRef.Click

        ' Opens the form's help document modally.
        Dim frmAjuda As New AjudaRef.ReferenciaAplicacio("Amortitzacions.rtf")
        frmAjuda.ShowDialog()

    End Sub

    Private Sub BTAjudaCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTAjudaCompte.Click

        ajudaCompte()

    End Sub

    Private Sub BtAjudaCompteIm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAjudaCompteIm.Click

        ajudaCompteIm()

    End Sub

    Private Sub TBTCalculadora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTCalculadora.Click
        obrirCalc()

    End Sub

    ''' <summary>
    ''' Reuses the existing calculator. If it was never created or has been closed, Hide or Show
    ''' throws, and the Catch builds a new one tied to this form.
    ''' </summary>
    Private Sub obrirCalc()
        Try

            Calculadora.Hide()
            Calculadora.Show()

        Catch ex As Exception
            Calculadora = New Calculadora(Me)
            Calculadora.Show()

        End Try

    End Sub

    ''' <summary>
    ''' A typed space is swallowed and opens the account lookup instead, so no space ever reaches
    ''' the code or description box.
    ''' </summary>
    Private Sub Compte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXTCompte.KeyPress, TXTDescCompte.KeyPress
        If CStr(e.KeyChar) = " " Then
            e.KeyChar = Chr(0)
            Call ajudaCompte()
        End If
    End Sub

    Private Sub CompteIm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXTDescCompteIm.KeyPress, TxtCompteIm.KeyPress

        If CStr(e.KeyChar) = " " Then
            e.KeyChar = Chr(0)
            Call ajudaCompteIm()
        End If

    End Sub

    ''' <summary>
    ''' One handler serves both account boxes. The sender's name picks the matching description box
    ''' that gets filled or cleared.
    ''' </summary>
    Private Sub Compte_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TXTCompte.Validating, TxtCompteIm.Validating
        Dim compte As String
        Dim FilesCompte() As DataRow
        Dim MaskEb As New ControlsNetHermes.G2MaskedTextBox
        Dim Mask As ControlsNetHermes.G2MaskedTextBox

        Mask = CType(sender, ControlsNetHermes.G2MaskedTextBox)

        If Mask.Name = Me.TXTCompte.Name Then
            MaskEb = Me.TXTDescCompte
        ElseIf Mask.Name = Me.TxtCompteIm.Name Then
            MaskEb = Me.TXTDescCompteIm
        End If

        compte = Trim(Mask.Text)

        ' Each dot in the code is replaced by the string establirZeros2 returns for that code, and
        ' the expanded code is written back before lookup.
        If compte.Contains(".") Then
            compte = (compte.Replace(".", Me.establirZeros2(compte)))
        End If

        Mask.Text = compte

        ' An empty code passes with no check, so the account can be left blank.
        If compte <> "" Then
            ' Loads the chart rows whose code starts with the typed text. Backslashes and single
            ' quotes are doubled so they cannot break the LIKE text.
            omplirdsplacompte(" Compte LIKE '" & compte.Replace("\", "\\").Replace("'", "''") & "%' AND ")

            ' Exact match on the loaded rows, with the code unquoted in the filter expression.
            FilesCompte = Me.DSGralDades.PlaCompte.Select("Compte=" & compte, "Compte")

            If FilesCompte.Length > 0 Then
                If FilesCompte(0) Is Nothing Then
                    If flagSortir Then
                        MsgBox("Compte inexistent!")
                    End If
                    MaskEb.Text = ""
                    e.Cancel = True
                Else
                    ' BuscarFill True means the code has child accounts. Only accounts without
                    ' children are accepted, and their designation fills the description box.
                    If Me.BuscarFill(compte) = False Then
                        Mask.Text = compte
                        MaskEb.Text = Me.DSGralDades.PlaCompte.Select("Compte=" & compte, "Compte")(0)("Designacio")

                    Else
                        If flagSortir Then
                            MsgBox("Ha de ser un compte fill.")
                        End If
                        MaskEb.Text = ""
                        ' Cancelling keeps focus in the account box until a valid code is entered.
                        ' Messages appear only while flagSortir is set.
                        e.Cancel = True
                    End If

                End If
            Else
                If flagSortir Then
                    MsgBox("Compte inexistent!")
                End If
                MaskEb.Text = ""
                e.Cancel = True
            End If

        End If
    End Sub

    Private Sub TxtValorCompra_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtValorCompra.KeyPress
        ' A typed dot becomes a comma, so both keys enter the same decimal separator.
        If e.KeyChar = "." Then
            e.KeyChar = ","c
        End If

    End Sub
    Private Sub TxtValorCompra_LostFocus(sender As Object, e As EventArgs) Handles TxtValorCompra.LostFocus

        If String.IsNullOrEmpty(Me.TxtValorCompra.Text) Then
            Exit Sub
        End If
        Try
            ' Spaces are stripped and the sign dropped before formatting to two decimals. For
            ' example, "-1 000" becomes 1000 shown with two decimals. The main value is filled
            ' from the purchase value only when it is blank.
            Me.TxtValorCompra.Text = Math.Abs(CDec(Me.TxtValorCompra.Text.Replace(" ", ""))).ToString("N2")
            If String.IsNullOrEmpty(Me.TxtValor.Text.Replace(" ", "")) Then
                Me.TxtValor.Text = Me.TxtValorCompra.Text
            End If
        Catch ex As Exception
        End Try

        ' Grid activation runs even if the amount failed to parse.
        If UGAmortitzacions.Rows.Count > 0 Then
            UGAmortitzacions.Rows(0).Activated = True
            UGAmortitzacions.Rows(0).Cells("Clau").Activated = True
            If UGAmortitzacions.Focused Then
                Me.UGAmortitzacions.PerformAction(UltraGridAction.EnterEditMode, True, True)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Every typed character is discarded, so the type box cannot take typed text and changes only
    ''' through its list.
    ''' </summary>
    Private Sub CBTipus_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CBTipus.KeyPress


        e.KeyChar = Chr(0)

    End Sub
    ''' <summary>
    ''' Typed characters are discarded here too, so the value comes only from the list.
    ''' </summary>
    Private Sub CBLineal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CBLineal.KeyPress


        e.KeyChar = Chr(0)

    End Sub
    ''' <summary>
    ''' The print, preview and export buttons each delegate to a method of the same name.
    ''' </summary>
    Private Sub BtImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimir.Click
        Imprimir()
    End Sub

    Private Sub BTVisualitzar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTVisualitzar.Click
        Visualitzar()
    End Sub

    Private Sub BtExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtExportar.Click
        Exportar()
    End Sub

#End Region

End Class
