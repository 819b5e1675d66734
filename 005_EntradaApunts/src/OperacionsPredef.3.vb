' Drives cell-by-cell entry in the DGVEditable grid of the predefined-operations form, reacting to
' UltraWinGrid activation and edit events. BeforeCellActivate dispatches on the column key: it
' blocks Apunt, registers concepts and accounts, and calls proposaDebit or proposaCredit to
' pre-fill an amount when the row has none. AfterCellActivate then hops past cells that should not
' be typed in, such as the opposite side of an amount that is already set, by clearing TabStop and
' performing BelowCell. AfterRowActivate restores the date controls, defaults Moneda, locks
' columns for reconciled rows and refreshes the tax summary. Shared form state links these
' handlers: proposantImport is raised around programmatic amount writes, and Fcus records whether
' the pending grid action is ExitEditMode.
#Region " Imports "

Imports CrystalDecisions.CrystalReports.Engine
Imports MySql.Data.MySqlClient
Imports ClassesBd.BD

Imports System.Math
Imports Infragistics.Win.UltraWinGrid

#End Region

Partial Public Class OperacionsPredef
    Inherits System.Windows.Forms.Form

    ' Inici Codi Nou 02112010
    ' Fi Codi Nou 02112010

#Region " Proposa Credit / Debit "

#Region " Proposa Credit "

    ''' <summary>
    ''' Proposa Credit
    ''' </summary>
    ''' <param name="idx"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub proposaCredit(ByVal idx As Integer, ByVal e As CancelableCellEventArgs)

        ' isempty ends True only when both Debit and Credit are DBNull, Nothing or zero, so any
        ' non-zero amount on either side stops a credit from being proposed.
        Dim isempty As Boolean = False

        ' The DBNull test is done before any numeric comparison, so the "= 0" checks only run on a
        ' cell that actually holds a value.
        If DGVEditable.Rows(idx).Cells("Debit").Value Is DBNull.Value Then

            If DGVEditable.Rows(idx).Cells("Credit").Value Is DBNull.Value Then
                isempty = True
            Else

                ' Or does not short-circuit, so both the Nothing and the zero comparisons are
                ' evaluated on the Credit value.
                If DGVEditable.Rows(idx).Cells("Credit").Value = Nothing Or
                   DGVEditable.Rows(idx).Cells("Credit").Value = 0 Then

                    isempty = True
                End If
            End If

        Else

            ' A Debit that is present but zero counts as empty, so the Credit side is still
            ' checked before deciding.
            If DGVEditable.Rows(idx).Cells("Debit").Value = Nothing Or
               DGVEditable.Rows(idx).Cells("Debit").Value = 0 Then

                If DGVEditable.Rows(idx).Cells("Credit").Value Is DBNull.Value Then

                    isempty = True
                Else

                    If DGVEditable.Rows(idx).Cells("Credit").Value = Nothing Or
                       DGVEditable.Rows(idx).Cells("Credit").Value = 0 Then

                        isempty = True
                    End If
                End If
            End If
        End If

        If isempty Then

            ' Inici Codi Nou 02112010
            proposantImport = True

            ' The proposal sources are tried in a fixed order: a non-zero ImportConcepte for the
            ' row, then the IGI percentage when IGIValor is set, then a positive TotalSumary.
            If ImportConcepte(idx) <> 0 Then

                ' Abs keeps the proposed credit positive even when the concept amount is negative,
                ' and it is stored as an N2 string in the current culture, e.g. -125.5 becomes
                ' 125.50 with two decimals.
                DGVEditable.Rows(idx).Cells("Credit").Value = Abs(ImportConcepte(idx)).ToString("N2")

            ElseIf Not DGVEditable.Rows(idx).Cells("IGIValor").Value Is DBNull.Value Then

                ' The base comes from getImportAnterior for the Credit side and the tax is base
                ' times IGIValor over 100, e.g. base 200 and IGIValor 4.5 give 9, so Credit shows
                ' 9.00 and BaseImponible 200.00.
                Dim ImportSenseIva As Decimal = getImportAnterior(idx, "Credit")
                Dim ImportPosatAmbIva As Decimal = (ImportSenseIva * DGVEditable.Rows(idx).Cells("IGIValor").Value) / 100
                DGVEditable.Rows(idx).Cells("Credit").Value = ImportPosatAmbIva.ToString("N2")
                DGVEditable.Rows(idx).Cells("BaseImponible").Value = ImportSenseIva.ToString("N2")

                ' A computed tax cell is made activate-only, so it can be focused but its proposed
                ' value cannot be typed over.
                e.Cell.Activation = Activation.ActivateOnly

            Else

                ' A zero or negative TotalSumary proposes nothing and leaves Credit as it was.
                If TotalSumary > 0 Then
                    DGVEditable.Rows(idx).Cells("Credit").Value = Abs(TotalSumary).ToString("N2")
                End If

            End If

            ' proposantImport stays True for every proposal write above and is reset only after
            ' the last one.
            proposantImport = False
            ' Fi Codi Nou 02112010

        Else

            ' When an amount already exists, nothing is proposed; the cell stays read-only on rows
            ' with an IGIValor and editable on all others.
            If Not DGVEditable.Rows(idx).Cells("IGIValor").Value Is DBNull.Value Then

                e.Cell.Activation = Activation.ActivateOnly
            Else
                e.Cell.Activation = Activation.AllowEdit
            End If

        End If


    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Al entrar en mode edició controlo el lloc on hem de posar el cursor si es concepte.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DGVEditable_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVEditable.AfterEnterEditMode

        ' Positions of the first '#' and '@' in the concept's stored template; 0 is used both for
        ' "not found" and for a marker at the very start, with the Boolean flags telling the two
        ' cases apart.
        Dim primerNumero, PrimerNomiNo As Integer
        Dim conceptconNomesNumeros, conceptconNonomesNumeros As Boolean
        primerNumero = 0
        PrimerNomiNo = 0
        conceptconNomesNumeros = False
        conceptconNonomesNumeros = False

        If Me.DGVEditable.ActiveCell IsNot Nothing Then
            Dim colname As String = Me.DGVEditable.ActiveCell.Column.Key

            Select Case colname

                Case "Concepte"

                    ' Quan estic a "Concepte" mirar si hi ha a la dades font el posible conceptconNumeros. //*27012011*
                    If Me.DGVEditable.ActiveRow.Cells.Item("Clau").Value IsNot DBNull.Value Then

                        If Not String.IsNullOrEmpty(Me.DGVEditable.ActiveRow.Cells.Item("Clau").Value) Then

                            ' The positions come from the Conceptes table row matching the cell's
                            ' Clau, not from the text typed in the cell; an unknown Clau leaves
                            ' both positions at 0.
                            If DsConceptes.Conceptes.FindByClau(DGVEditable.ActiveRow.Cells.Item("Clau").Value) IsNot Nothing Then
                                If Not DsConceptes.Conceptes.FindByClau(Me.DGVEditable.ActiveRow.Cells.Item("Clau").Value).Concepte Is DBNull.Value Then
                                    If DsConceptes.Conceptes.FindByClau(Me.DGVEditable.ActiveRow.Cells.Item("Clau").Value).Concepte.Contains("#") Then
                                        ' IndexOf is zero-based, e.g. in "Pagament #" the '#' is
                                        ' at index 9.
                                        primerNumero = DsConceptes.Conceptes.FindByClau(Me.DGVEditable.ActiveRow.Cells.Item("Clau").Value).Concepte.IndexOf("#")
                                        conceptconNomesNumeros = True
                                    End If
                                    If DsConceptes.Conceptes.FindByClau(Me.DGVEditable.ActiveRow.Cells.Item("Clau").Value).Concepte.Contains("@") Then
                                        PrimerNomiNo = DsConceptes.Conceptes.FindByClau(Me.DGVEditable.ActiveRow.Cells.Item("Clau").Value).Concepte.IndexOf("@")
                                        conceptconNonomesNumeros = True
                                    End If
                                End If
                            Else
                                primerNumero = 0
                                PrimerNomiNo = 0
                            End If
                        End If
                    End If


                    ' Any failure while placing the caret is swallowed, so entering edit mode on
                    ' Concepte never raises an error.
                    Try
                        If Me.DGVEditable.ActiveCell.IsInEditMode Then

                            DGVEditable.ActiveCell.SelLength = 0


                            ' The caret goes to the earlier of the markers that exist, e.g. '#' at
                            ' 4 and '@' at 10 gives 4; with only '@' at 10, primerNumero is 0 and
                            ' its flag False, so the caret goes to 10.
                            If primerNumero < PrimerNomiNo Then

                                If conceptconNomesNumeros Then
                                    DGVEditable.ActiveCell.SelStart = primerNumero

                                Else
                                    DGVEditable.ActiveCell.SelStart = PrimerNomiNo
                                End If

                            ElseIf primerNumero > PrimerNomiNo Then
                                ' Mirror of the case above: '@' wins when it is earlier, and '#'
                                ' is used when '@' was not found.
                                If conceptconNonomesNumeros Then
                                    DGVEditable.ActiveCell.SelStart = PrimerNomiNo
                                Else
                                    DGVEditable.ActiveCell.SelStart = primerNumero
                                End If

                            ElseIf primerNumero = PrimerNomiNo And primerNumero <> 0 Then
                                DGVEditable.ActiveCell.SelStart = primerNumero

                            ElseIf primerNumero = 0 And PrimerNomiNo = 0 Then
                                ' With no marker found, the caret goes to the start of the text.
                                DGVEditable.ActiveCell.SelStart = 0
                            End If
                        End If

                    Catch ex As Exception
                    End Try


                Case "Compte"

                    ' For Compte, the caret is always placed at the start when the cell enters
                    ' edit mode.
                    If DGVEditable.ActiveCell.IsInEditMode Then
                        DGVEditable.ActiveCell.SelStart = 0
                    End If

            End Select
        End If
    End Sub
#Region " CurrentCellChanged & BeforePerformAction "

    Private Sub DGVEditable_BeforePerformAction(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeUltraGridPerformActionEventArgs) Handles DGVEditable.BeforePerformAction


        ' Fcus is refreshed before every grid action: True only when that action is ExitEditMode,
        ' False for all others.
        If e.UltraGridAction = UltraGridAction.ExitEditMode Then
            Fcus = True
        Else
            Fcus = False
        End If

    End Sub

#End Region

#Region "Codi Nou 02112010 - Fecha Seteo de datos después del cambio de fila, y el incremento de la fecha"

    Private Sub DGVEditable_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVEditable.AfterRowActivate

        Try

            ' Fica la fecha y el vto. de la PRIMER FILA
            DtFecha.Value = FechaTemp.Date
            ' Each row activation copies FechaTemp and FechaTemp2 back into the date controls
            ' without their time parts; errors here are ignored so the rest of the handler still
            ' runs.
            DataMax.Value = FechaTemp2.Date

        Catch ex As Exception

        End Try

        ' comprovarMoneda decides whether Moneda is left out of the tab order; in both branches a
        ' DBNull or empty Moneda is filled from LdivA.Text.
        If comprovarMoneda(DGVEditable.ActiveRow.Index) Then
            DGVEditable.ActiveRow.Cells.Item("Moneda").TabStop = Infragistics.Win.DefaultableBoolean.False
            ' When TxtOp is read-only, Moneda is overwritten with LdivA.Text even if it already
            ' holds a currency.
            If TxtOp.ReadOnly = True Then
                DGVEditable.ActiveRow.Cells.Item("Moneda").Value = LdivA.Text

            Else
                ' no readonly
                If DGVEditable.ActiveRow.Cells.Item("Moneda").Value Is DBNull.Value Then
                    DGVEditable.ActiveRow.Cells.Item("Moneda").Value = LdivA.Text
                Else
                    ' not null
                    If String.IsNullOrEmpty(DGVEditable.ActiveRow.Cells.Item("Moneda").Value) Then
                        ' posem en blanc
                        DGVEditable.ActiveRow.Cells.Item("Moneda").Value = LdivA.Text
                    End If
                End If
            End If
        Else
            ' no pot anar oer ell
            DGVEditable.ActiveRow.Cells.Item("Moneda").TabStop = Infragistics.Win.DefaultableBoolean.True
            ' When Moneda is reachable by Tab, only a DBNull or empty value is replaced, so a
            ' currency chosen by the user is kept.
            If Me.DGVEditable.ActiveRow.Cells.Item("Moneda").Value Is DBNull.Value Then
                DGVEditable.ActiveRow.Cells.Item("Moneda").Value = LdivA.Text
            Else
                ' not null
                If String.IsNullOrEmpty(DGVEditable.ActiveRow.Cells.Item("Moneda").Value) Then
                    ' posem en blanc
                    DGVEditable.ActiveRow.Cells.Item("Moneda").Value = LdivA.Text
                End If
            End If
        End If


        ' Marc la PP com a no accessible
        If Not Me.DGVEditable.ActiveRow.Cells.Item("Conciliat").Value Is DBNull.Value Then

            ' CellActivation is set on the column, not the single cell, so a reconciled row locks
            ' Credit, Debit and Compte for every row until another row activation re-evaluates it.
            If Not String.IsNullOrEmpty(DGVEditable.ActiveRow.Cells.Item("Conciliat").Value) Then

                DGVEditable.ActiveRow.Cells.Item("Credit").Column.CellActivation = Activation.NoEdit
                DGVEditable.ActiveRow.Cells.Item("Debit").Column.CellActivation = Activation.NoEdit
                DGVEditable.ActiveRow.Cells.Item("Compte").Column.CellActivation = Activation.NoEdit

            Else

                DGVEditable.ActiveRow.Cells.Item("Credit").Column.CellActivation = Activation.AllowEdit
                DGVEditable.ActiveRow.Cells.Item("Debit").Column.CellActivation = Activation.AllowEdit
                DGVEditable.ActiveRow.Cells.Item("Compte").Column.CellActivation = Activation.AllowEdit

            End If

        Else

            DGVEditable.ActiveRow.Cells.Item("Credit").Column.CellActivation = Activation.AllowEdit
            DGVEditable.ActiveRow.Cells.Item("Debit").Column.CellActivation = Activation.AllowEdit
            DGVEditable.ActiveRow.Cells.Item("Compte").Column.CellActivation = Activation.AllowEdit

        End If

        ' The IGI summary is refreshed after the row's currency and edit rights are settled.
        mostraResumIGI()
    End Sub

#End Region

    ''' <summary>
    ''' Per si es vol quitar caracter de l'activecell quan es posiciona "focus" en el control.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DGVEditable_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVEditable.AfterCellActivate


        If Not Me.DGVEditable.ActiveCell Is Nothing Then

            Dim colname As String = Me.DGVEditable.ActiveCell.Column.Key

            Select Case colname

                Case "Concepte"

                    If Me.DGVEditable.ActiveCell.IsInEditMode Then
                        ' On activation, the Concepte caret starts at position 0 with no
                        ' selection.
                        Me.DGVEditable.ActiveCell.SelLength = 0
                        Me.DGVEditable.ActiveCell.SelStart = 0
                    End If

                Case "DescCompte"

                    ' When AfegirDescCompte returns False and Compte has a value, focus returns to
                    ' Compte in edit mode; with Compte blank the cell stays put. When it returns
                    ' True, DescCompte leaves the tab order and focus moves one cell on.
                    If Not AfegirDescCompte(DGVEditable.ActiveRow.Index) Then

                        ' nou, si no existeix el compte no puc anar al camp Apunt
                        If Me.DGVEditable.ActiveRow.Cells.Item("Compte").Value Is DBNull.Value Then
                        ElseIf String.IsNullOrEmpty(Me.DGVEditable.ActiveRow.Cells.Item("Compte").Value) Then
                        Else
                            DGVEditable.Rows(DGVEditable.ActiveRow.Index).Cells.Item("Compte").Activated = True
                            Me.DGVEditable.PerformAction(UltraGridAction.EnterEditMode)
                        End If
                    Else
                        DGVEditable.ActiveRow.Cells.Item("DescCompte").TabStop = Infragistics.Win.DefaultableBoolean.False
                        DGVEditable.PerformAction(UltraGridAction.BelowCell)
                    End If

                Case "Debit"

                    ' marxem des de el Debit, si existeix el credit
                    If Not Me.DGVEditable.ActiveRow.Cells.Item("Credit").Value Is DBNull.Value Then

                        ' Debit stays enterable only while Credit is DBNull, zero or Nothing;
                        ' otherwise it is dropped from the tab order and skipped, so a row
                        ' normally carries one side only.
                        If Me.DGVEditable.ActiveRow.Cells.Item("Credit").Value = 0 Or _
                        Me.DGVEditable.ActiveRow.Cells.Item("Credit").Value Is Nothing Then
                            ' lo deixo entrar

                            DGVEditable.ActiveRow.Cells.Item("Debit").TabStop = Infragistics.Win.DefaultableBoolean.True

                        Else
                            ' no deixo entrar en l'import del Debit
                            ' marxo a "Credit"
                            DGVEditable.ActiveRow.Cells.Item("Debit").TabStop = Infragistics.Win.DefaultableBoolean.False
                            DGVEditable.PerformAction(UltraGridAction.BelowCell)

                        End If

                    Else
                        ' deixo entrar lo be
                        DGVEditable.ActiveRow.Cells.Item("Debit").TabStop = Infragistics.Win.DefaultableBoolean.True
                    End If

                Case "Credit"

                    ' si existeix el Debit
                    If Not Me.DGVEditable.ActiveRow.Cells.Item("Debit").Value Is DBNull.Value Then

                        ' Mirror of the Debit rule: a non-zero Debit makes Credit unreachable by
                        ' Tab and it is skipped.
                        If Me.DGVEditable.ActiveRow.Cells.Item("Debit").Value = 0 Or _
                        Me.DGVEditable.ActiveRow.Cells.Item("Debit").Value Is Nothing Then
                            DGVEditable.ActiveRow.Cells.Item("Credit").TabStop = Infragistics.Win.DefaultableBoolean.True
                        Else

                            DGVEditable.ActiveRow.Cells.Item("Credit").TabStop = Infragistics.Win.DefaultableBoolean.False
                            DGVEditable.PerformAction(UltraGridAction.BelowCell)

                        End If
                    Else
                        DGVEditable.ActiveRow.Cells.Item("Credit").TabStop = Infragistics.Win.DefaultableBoolean.True
                    End If

                Case "Venciment"
                    ' When comprovarVenciment returns False, the due-date cell is taken out of the
                    ' tab order and skipped.
                    If Not comprovarVenciment(DGVEditable.ActiveRow.Index) Then
                        DGVEditable.ActiveRow.Cells.Item("Venciment").TabStop = Infragistics.Win.DefaultableBoolean.False
                        DGVEditable.PerformAction(UltraGridAction.BelowCell)
                    Else
                        ' No fem res
                    End If

                Case "Conciliat"


            End Select
        Else

        End If

    End Sub

#Region "Pas del camp apunt per Teclat dins de la Fila"

#Region "Codi Nou 02112010 - Permet iniciar amb un $ els conceptes que vol propagar la fecha"

    Private Sub DGVEditable_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles DGVEditable.BeforeCellActivate

        Select Case e.Cell.Column.Key


            Case "Apunt"

                ' Apunt can never be activated, whether by mouse or keyboard.
                e.Cancel = True

            Case "Clau"

                ' Clau, DescCompte and CentreCost return at once, so no registration or proposal
                ' runs for them.
                Exit Sub

            Case "Concepte"

                ' Alta de futur concepte
                afegirConcepte(e.Cell.Row.Index)


                If e.Cell.Value Is DBNull.Value Then


                    ' A null Concepte is replaced by an empty string only when the grid has rows,
                    ' the row is not the first, and its Clau equals ConceptFree; both branches of
                    ' the previous-row test write the same empty string.
                    If Not Me.DGVEditable.Rows.Count <= 0 Then
                        ' This checks the row being written, e.Cell.Row, which must be past the
                        ' first row.
                        If Not e.Cell.Row.Index <= 0 Then

                            If Not Me.DGVEditable.Rows(e.Cell.Row.Index).Cells("Clau").Value Is DBNull.Value Then

                                If Me.DGVEditable.Rows(e.Cell.Row.Index).Cells("Clau").Value = ConceptFree Then


                                    ' Codi nou, a vore si deixa d'escriure [non-nullable data in column: Concepte.] davant de concepte null

                                    Try
                                        If Not String.IsNullOrEmpty(Me.DGVEditable.Rows(e.Cell.Row.Index - 1).Cells("Concepte").Value) Then
                                            Me.DGVEditable.Rows(e.Cell.Row.Index).Cells("Concepte").Value = ""
                                        Else
                                            Try
                                                Me.DGVEditable.Rows(e.Cell.Row.Index).Cells("Concepte").Value = ""
                                            Catch ex As Exception
                                                Me.DGVEditable.Rows(e.Cell.Row.Index).Cells("Concepte").Value = ""

                                            End Try
                                        End If

                                    Catch ex As Exception

                                    End Try
                                Else

                                End If


                            End If
                        End If
                    End If


                Else


                    ' A Concepte that is already an empty string goes through the same row,
                    ' position and ConceptFree checks and has the empty string written again.
                    If e.Cell.Value = "" Then

                        If Not Me.DGVEditable.Rows.Count <= 0 Then
                            If Not Me.DGVEditable.Rows(e.Cell.Row.Index).Index <= 0 Then

                                If Not Me.DGVEditable.Rows(e.Cell.Row.Index).Cells("Clau").Value Is DBNull.Value Then

                                    If Me.DGVEditable.Rows(e.Cell.Row.Index).Cells("Clau").Value = ConceptFree Then


                                        ' Codi nou, a vore si deixa d'escriure [non-nullable data in column: Concepte.] davant de concepte null

                                        Try
                                            If Not String.IsNullOrEmpty(Me.DGVEditable.Rows(e.Cell.Row.Index - 1).Cells("Concepte").Value) Then
                                                Me.DGVEditable.Rows(e.Cell.Row.Index).Cells("Concepte").Value = ""
                                            Else
                                                Try
                                                    Me.DGVEditable.Rows(e.Cell.Row.Index).Cells("Concepte").Value = ""
                                                Catch ex As Exception
                                                    Me.DGVEditable.Rows(e.Cell.Row.Index).Cells("Concepte").Value = ""
                                                End Try
                                            End If

                                        Catch ex As Exception

                                        End Try


                                    Else

                                    End If

                                End If
                            End If
                        End If

                    End If
                End If


            Case "Compte"

                ' After AfegirCompte, DescCompte is put back into the tab order, so
                ' AfterCellActivate can decide afresh whether to skip it.
                AfegirCompte(e.Cell.Row.Index)

                DGVEditable.Rows(e.Cell.Row.Index).Cells("DescCompte").TabStop = Infragistics.Win.DefaultableBoolean.True


            Case "DescCompte"

                Exit Sub

            Case "Moneda"
                ' When the CentreCost column is visible, activation moves on to CentreCost; the
                ' Moneda activation itself is not cancelled.
                If Not DGVEditable.Rows(e.Cell.Row.Index).Cells("CentreCost").Column.Hidden Then
                    DGVEditable.Rows(e.Cell.Row.Index).Cells("CentreCost").Activated = True
                Else

                End If


            Case "CentreCost"
                Exit Sub


            Case "Debit"

                ' The event args are passed on so the proposal code can change the activating
                ' cell's Activation, as proposaCredit does.
                proposaDebit(e.Cell.Row.Index, e)


            Case "Credit"

                proposaCredit(e.Cell.Row.Index, e)

            Case "Venciment"

                ' Only on the last row does reaching Venciment trigger
                ' DGVEditableCurrentCellChanged.
                If DGVEditable.Rows(e.Cell.Row.Index).Index = DGVEditable.Rows.Count - 1 Then
                    DGVEditableCurrentCellChanged()
                Else

                End If

            Case "Conciliat"

        End Select

    End Sub

#End Region

#End Region

End Class
