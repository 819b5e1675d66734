' Handles per-row editing in the UGAmortitzacions grid. When a concept key (Clau) is entered,
' afegirConcepte looks it up in DSGralDades.Conceptes, stores its Cadena and Compte in the
' form-level fields conCadena and conCompte, gives the Concepte cell a masked editor and calls
' seleccioDebCred to set the Debit/Credit tab stops. AfegirCompte reads conCompte, so it must run
' after afegirConcepte for the same row. AfegirDescCompte resolves the row's account in
' DSGralDades.PlaCompte and offers to create a missing one. TXTNumAmortitzacio.ReadOnly acts
' throughout as the switch that decides whether masks and values are applied.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinCalcManager
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinCalcManager.FormulaRuntime
Imports Infragistics.Win.UltraWinGrid
Imports Log


Partial Public Class Amortitzacions
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region

    Private Sub afegirConcepte(ByVal indxR As Integer)
        ' A DBNull or empty key, or a concept whose Concepte column is DBNull, ends in the same
        ' way: Clau becomes ConceptFree and seleccioDebCred gets an empty key, which enables tab
        ' stops on both Debit and Credit.
        If UGAmortitzacions.Rows(indxR).Cells("Clau").Value IsNot DBNull.Value Then
            If Not String.IsNullOrEmpty(UGAmortitzacions.Rows(indxR).Cells("Clau").Value) Then
                Try
                    ' FindByClau returns Nothing for an unknown key, so .Item throws a
                    ' NullReferenceException that the handler at the end of this method catches.
                    If DSGralDades.Conceptes.FindByClau(UGAmortitzacions.Rows(indxR).Cells("Clau").Value).Item("Concepte") IsNot DBNull.Value Then
                        'hi ha concepte
                        seleccioDebCred(indxR, UGAmortitzacions.Rows(indxR).Cells("Clau").Value)
                        ' Each lookup has its own Try, so a failure just sets the field to an
                        ' empty string; later code treats "" as no chain
                        ' (UGAmortitzacionsCurrentCellChanged) or no account (AfegirCompte).
                        Try
                            If DSGralDades.Conceptes.FindByClau(UGAmortitzacions.Rows(indxR).Cells("Clau").Value).Item("Cadena") IsNot DBNull.Value Then
                                conCadena = DSGralDades.Conceptes.FindByClau(UGAmortitzacions.Rows(indxR).Cells("Clau").Value).Item("Cadena")
                            Else
                                conCadena = ""
                            End If
                        Catch ex As Exception
                            conCadena = ""
                        End Try
                        'aquí a varibale global igualar el valor del camp Cadena
                        Try
                            If DSGralDades.Conceptes.FindByClau(UGAmortitzacions.Rows(indxR).Cells("Clau").Value).Item("Compte") IsNot DBNull.Value Then
                                conCompte = DSGralDades.Conceptes.FindByClau(UGAmortitzacions.Rows(indxR).Cells("Clau").Value).Item("Compte")
                            Else
                                conCompte = ""
                            End If
                        Catch ex As Exception
                            conCompte = ""
                        End Try
                        'Si no s'ha creat editor de botons, posar-li un nou
                        If UGAmortitzacions.Rows(indxR).Cells("Concepte").EditorControl Is Nothing Then
                            ' The editor is created only once per cell and reused on later calls;
                            ' UltraMask2 is overwritten each time, so it holds the most recently
                            ' created editor.
                            UltraMask2 = New UltraMaskedEdit

                            AddHandler UltraMask2.EditorButtonClick, AddressOf ajudaConcepte
                            UltraMask2.PromptCharacterAppearance.BorderAlpha = Alpha.Transparent
                            UltraMask2.PromptCharacterAppearance.ForeColor = Color.Transparent

                            UltraMask2.ButtonsRight.Add(CB3)
                            ' Errors from setting the mask modes here are ignored; the same modes
                            ' are set again below in read-only mode.
                            Try
                                UltraMask2.DisplayMode = MaskMode.IncludeLiterals
                                UltraMask2.ClipMode = MaskMode.IncludeLiterals
                            Catch ex As Exception
                            End Try
                            UGAmortitzacions.Rows(indxR).Cells("Concepte").EditorControl = UltraMask2
                        Else
                        End If

                        If UGAmortitzacions.Rows(indxR).Cells("Concepte").Value IsNot DBNull.Value Then
                            If UGAmortitzacions.Rows(indxR).Cells("Clau").Value IsNot DBNull.Value Then

                                'si cadena es diferent a v en el concepte no posar cap valor
                                If UGAmortitzacions.Rows(indxR).Cells("Clau").Value <> "V" Or UGAmortitzacions.Rows(indxR).Cells("Clau").Value <> ConceptFree Then
                                    If TXTNumAmortitzacio.ReadOnly Then
                                    End If
                                End If
                            Else

                                ' Clears the concept text only when Clau has no value and the form
                                ' is in read-only mode.
                                If TXTNumAmortitzacio.ReadOnly Then
                                    UGAmortitzacions.Rows(indxR).Cells("Concepte").Value = ""
                                End If
                            End If
                        End If
                        ' In read-only mode the mask is built by Mascara from the concept's
                        ' Concepte text; if the lookup or Mascara throws, the mask is set to "" so
                        ' the cell takes free text. Selection is reset so the caret starts at
                        ' position 0.
                        If TXTNumAmortitzacio.ReadOnly Then
                            CType(UGAmortitzacions.Rows(indxR).Cells("Concepte").EditorControl, UltraMaskedEdit).ClipMode = MaskMode.IncludeLiterals
                            CType(UGAmortitzacions.Rows(indxR).Cells("Concepte").EditorControl, UltraMaskedEdit).DisplayMode = MaskMode.IncludeLiterals
                            Try
                                CType(UGAmortitzacions.Rows(indxR).Cells("Concepte").EditorControl, UltraMaskedEdit).InputMask = Mascara(DSGralDades.Conceptes.FindByClau(UGAmortitzacions.Rows(indxR).Cells("Clau").Value).Concepte)
                                CType(UGAmortitzacions.Rows(indxR).Cells("Concepte").EditorControl, UltraMaskedEdit).SelectionStart = 0
                                CType(UGAmortitzacions.Rows(indxR).Cells("Concepte").EditorControl, UltraMaskedEdit).SelectionLength = 0
                            Catch Ex As Exception
                                CType(UGAmortitzacions.Rows(indxR).Cells("Concepte").EditorControl, UltraMaskedEdit).InputMask = ""
                            End Try
                        Else
                            If Not TXTNumAmortitzacio.ReadOnly Then
                            End If
                        End If

                    Else
                        ' The concept exists but has no Concepte text, so the row is turned into a
                        ' free concept.
                        UGAmortitzacions.Rows(indxR).Cells("Clau").Value = ConceptFree
                        seleccioDebCred(indxR, "")
                    End If
                Catch ex As NullReferenceException
                    ' ConceptFree and "V" are accepted silently even when absent from Conceptes;
                    ' any other unknown key shows a message. In both cases conCadena and conCompte
                    ' keep the values from the previous call, because the exception occurs before
                    ' they are assigned.
                    If (UGAmortitzacions.Rows(indxR).Cells("Clau").Value <> ConceptFree And UGAmortitzacions.Rows(indxR).Cells("Clau").Value <> "V") Then
                        MsgBox("Concepte inexistent.")
                    End If
                End Try
            Else
                UGAmortitzacions.Rows(indxR).Cells("Clau").Value = ConceptFree
                seleccioDebCred(indxR, "")
            End If
        Else
            UGAmortitzacions.Rows(indxR).Cells("Clau").Value = ConceptFree
            seleccioDebCred(indxR, "")
        End If

    End Sub

    ''' <summary>
    ''' Sets which amount columns the Tab key visits, based on the concept's Tipus: 2 gives Debit
    ''' only, 3 gives Credit only, and 1 or any other value gives both. Tipus 0 leaves the current
    ''' tab stops unchanged.
    ''' </summary>
    Private Sub seleccioDebCred(ByVal indx As Integer, ByVal ClauX As String)
        ' Runs before every lookup in this method, including when ClauX is empty.
        OmplirDSDadesGrals()
        If Not String.IsNullOrEmpty(ClauX) Then
            Try
                If DSGralDades.Conceptes.FindByClau(ClauX).Tipus <> 0 Then
                    ' The cases are compared against Tipus as a string; VB converts them, so Tipus
                    ' 2 gives "2", which matches Case 2.
                    Select Case DSGralDades.Conceptes.FindByClau(ClauX).Tipus.ToString
                        Case 2
                            UGAmortitzacions.Rows(indx).Cells("Debit").TabStop = DefaultableBoolean.True
                            UGAmortitzacions.Rows(indx).Cells("Credit").TabStop = DefaultableBoolean.False
                        Case 3
                            UGAmortitzacions.Rows(indx).Cells("Debit").TabStop = DefaultableBoolean.False
                            UGAmortitzacions.Rows(indx).Cells("Credit").TabStop = DefaultableBoolean.True
                        Case 1
                            UGAmortitzacions.Rows(indx).Cells("Debit").TabStop = DefaultableBoolean.True
                            UGAmortitzacions.Rows(indx).Cells("Credit").TabStop = DefaultableBoolean.True
                        Case Else
                            UGAmortitzacions.Rows(indx).Cells("Debit").TabStop = DefaultableBoolean.True
                            UGAmortitzacions.Rows(indx).Cells("Credit").TabStop = DefaultableBoolean.True

                    End Select

                End If
            Catch ex As Exception
                ' An unknown key makes FindByClau return Nothing, so the exception lands here and
                ' both columns stay tab stops.
                UGAmortitzacions.Rows(indx).Cells("Debit").TabStop = DefaultableBoolean.True
                UGAmortitzacions.Rows(indx).Cells("Credit").TabStop = DefaultableBoolean.True
            End Try
        Else
            UGAmortitzacions.Rows(indx).Cells("Debit").TabStop = DefaultableBoolean.True
            UGAmortitzacions.Rows(indx).Cells("Credit").TabStop = DefaultableBoolean.True
        End If

    End Sub

    ''' <summary>
    ''' Uses conCompte as set by afegirConcepte. If the template contains "#", the Compte cell gets
    ''' a masked editor with the mask MascaraCompte(conCompte) in read-only mode. Otherwise the
    ''' template is copied into the cell: in read-only mode it is always copied, even when empty,
    ''' and in edit mode only when it is non-empty.
    ''' </summary>
    Private Sub AfegirCompte(ByVal indx As Integer)

        Try
            ' If conCompte is Nothing, Contains throws a NullReferenceException and the method
            ' exits quietly through the last Catch.
            If conCompte.Contains("#") Then
                If TXTNumAmortitzacio.ReadOnly Then

                    If UGAmortitzacions.Rows(indx).Cells("Compte").EditorControl Is Nothing Then
                        Try
                            ' Removing the handler first keeps CB1.Click wired only once, however
                            ' many rows create an editor; RemoveHandler does nothing when the
                            ' handler is not attached.
                            RemoveHandler CB1.Click, AddressOf ajudaCompte
                            AddHandler CB1.Click, AddressOf ajudaCompte
                            UltraMask = New UltraMaskedEdit
                            UltraMask.Name = "EditorCompte"
                            UltraMask.EventManager.AllEventsEnabled = True
                            UltraMask.CausesValidation = True
                            AddHandler UltraMask.EditorButtonClick, AddressOf ajudaCompte
                            UltraMask.PromptCharacterAppearance.BorderAlpha = Alpha.Transparent
                            UltraMask.PromptCharacterAppearance.ForeColor = Color.Transparent

                            UltraMask.ButtonsRight.Add(CB1)
                            UGAmortitzacions.Rows(indx).Cells("Compte").EditorControl = UltraMask
                        Catch ex As ArgumentException
                        End Try
                    Else
                        If UGAmortitzacions.Rows(indx).Cells("Compte").Value IsNot DBNull.Value Then
                            If Not String.IsNullOrEmpty(UGAmortitzacions.Rows(indx).Cells("Compte").Value) Then
                                ' A cell that already has an account with no "#" left is treated
                                ' as complete: only the selection is reset, and the mask is not
                                ' reapplied.
                                If Not (UGAmortitzacions.Rows(indx).Cells("Compte").Value).ToString.Contains("#") Then
                                    Try
                                        UGAmortitzacions.Rows(indx).Cells("Compte").SelStart = 0
                                        UGAmortitzacions.Rows(indx).Cells("Compte").SelLength = 0
                                    Catch ex As Exception
                                    End Try
                                    Exit Sub
                                End If
                            End If
                        End If

                    End If
                    If UGAmortitzacions.Rows(indx).Cells("Compte").Value IsNot DBNull.Value Then

                    End If
                    CType(UGAmortitzacions.Rows(indx).Cells("Compte").EditorControl, UltraMaskedEdit).ClipMode = MaskMode.IncludeLiterals
                    CType(UGAmortitzacions.Rows(indx).Cells("Compte").EditorControl, UltraMaskedEdit).SelectionStart = 0
                    CType(UGAmortitzacions.Rows(indx).Cells("Compte").EditorControl, UltraMaskedEdit).SelectionLength = 0
                    CType(UGAmortitzacions.Rows(indx).Cells("Compte").EditorControl, UltraMaskedEdit).DisplayMode = MaskMode.IncludeLiterals
                    ' The mask is set last, after the clip and display modes and the selection
                    ' reset.
                    CType(UGAmortitzacions.Rows(indx).Cells("Compte").EditorControl, UltraMaskedEdit).InputMask = MascaraCompte(conCompte)
                Else
                    'no posar la mascara perque volem que deixi editar
                End If
            Else
                If TXTNumAmortitzacio.ReadOnly Then
                    UGAmortitzacions.Rows(indx).Cells("Compte").Value = conCompte
                Else
                    If Not TXTNumAmortitzacio.ReadOnly And conCompte <> "" Then 'Si s'ha emplenat la cella
                        UGAmortitzacions.Rows(indx).Cells("Compte").Value = conCompte
                    End If
                End If
            End If
        Catch ex As InvalidOperationException
            ' si es insereix una nova linia en un llistat, llavors es produeix
            ' aquest error
            Exit Sub
        Catch ex As NullReferenceException
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the account is found with a description or was just created through the
    ''' dialog. It returns False when the cell is empty, the user declines, the dialog returns No,
    ''' or the path ends without a Return (no chart, DBNull description, "#" in the account, an
    ''' exception), since a Boolean function defaults to False.
    ''' </summary>
    Function AfegirDescCompte(ByVal indx As Integer) As Boolean
        Dim Response As Integer = 0

        ' An empty PlaCompte is loaded in full first; if that fails, the function returns False
        ' after a message.
        If DSGralDades.PlaCompte.Rows.Count <= 0 Then
            If Not omplirdsplacompte("") Then
                MsgBox("No hi ha pla comptable.")
                Exit Function
            End If
        End If
        If Not UGAmortitzacions.Rows(indx).Cells("Compte").Value Is DBNull.Value Then
            ' Underscores are removed and written back to the cell, so "4300___" becomes "4300",
            ' both for the filter and for the exact lookup below.
            UGAmortitzacions.Rows(indx).Cells("Compte").Value = UGAmortitzacions.Rows(indx).Cells("Compte").Value.ToString.Replace("_", "")
            Try
                ' Reloads the chart filtered by prefix: "4300" gives " Compte LIKE '4300%' AND ".
                ' Backslashes and quotes are doubled before the value goes into the filter text.
                ' If this throws, the whole chart is loaded instead.
                omplirdsplacompte(" Compte LIKE '" & Convert.ToString(UGAmortitzacions.Rows(indx).Cells("Compte").Value).Replace("\", "\\").Replace("'", "''") & "%' AND ")
            Catch ex As Exception
                omplirdsplacompte("")
            End Try

            Try
                ' The lookup matches the whole account exactly, so a prefix that is in the
                ' filtered set but is not itself an account takes the create path.
                If DSGralDades.PlaCompte.FindByCompte(UGAmortitzacions.Rows(indx).Cells("Compte").Value.ToString.Replace("_", "")) IsNot Nothing Then
                    If DSGralDades.PlaCompte.FindByCompte(UGAmortitzacions.Rows(indx).Cells("Compte").Value.ToString.Replace("_", "")).Designacio IsNot DBNull.Value Then
                        ' Once the description comes from the chart it is skipped by Tab, because
                        ' it no longer needs typing.
                        UGAmortitzacions.Rows(indx).Cells("DescCompte").TabStop = DefaultableBoolean.False
                        UGAmortitzacions.Rows(indx).Cells("DescCompte").Value = DSGralDades.PlaCompte.FindByCompte(UGAmortitzacions.Rows(indx).Cells("Compte").Value.ToString.Replace("_", "")).Designacio
                        'nom de compte existent
                        Return True
                    End If
                Else
                    Response = MsgBox("Crear el compte " & UGAmortitzacions.Rows(indx).Cells("Compte").Value & "?", MsgBoxStyle.YesNo)
                    If Response = vbYes Then ' User chose Yes.
                        ' An account still containing "#" is not offered to the creation dialog,
                        ' and the function returns False.
                        If Not UGAmortitzacions.Rows(indx).Cells("Compte").Value.ToString.Contains("#") Then
                            Dim PComptes As Fitxers.PlaComptes = New Fitxers.PlaComptes(con, UGAmortitzacions.Rows(indx).Cells("Compte").Value, True)
                            If PComptes.ShowDialog() = Windows.Forms.DialogResult.No Then
                                Return False
                            End If
                            ' The chart is loaded again so that the account just created is found.
                            If Not omplirdsplacompte("") Then
                                MsgBox("No hi ha pla comptable.")
                                Exit Function
                            End If
                            ' The recursive call repeats the lookup and fills DescCompte. Its own
                            ' result is ignored, and True is returned anyway.
                            AfegirDescCompte(indx)
                            Return True
                        End If
                    Else
                        Return False
                    End If
                End If
            Catch ex As Exception
                ' Any error during the lookup shows a message only when the cell holds text.
                If Not String.IsNullOrEmpty(UGAmortitzacions.Rows(indx).Cells("Compte").Value) Then
                    MsgBox("Aquest compte no es vàlid")
                End If
            End Try
        Else
            Return False
        End If
    End Function

    Public Function comprovarMoneda(ByVal indx As Integer) As Boolean
        ' Always True, whatever the row.
        Return True
    End Function

    ''' <summary>
    ''' Returns False when the row's key is DBNull, empty or not in Conceptes, or when the concept's
    ''' Venciment is 3. It returns True for any other Venciment, including 1.
    ''' </summary>
    Public Function comprovarVenciment(ByVal indx As Integer) As Boolean

        If UGAmortitzacions.Rows(indx).Cells("Clau").Value IsNot DBNull.Value Then
            If Not String.IsNullOrEmpty(UGAmortitzacions.Rows(indx).Cells("Clau").Value) Then
                If DSGralDades.Conceptes.FindByClau(UGAmortitzacions.Rows(indx).Cells("Clau").Value) IsNot Nothing Then
                    If DSGralDades.Conceptes.FindByClau(UGAmortitzacions.Rows(indx).Cells("Clau").Value).Venciment = 3 Then
                        Return False
                    ElseIf DSGralDades.Conceptes.FindByClau(UGAmortitzacions.Rows(indx).Cells("Clau").Value).Venciment = 1 Then
                        Return True
                    Else
                        Return True
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

    Private Sub UGAmortitzacionsCurrentCellChanged()
        Dim CompteAnterior As String = ""
        Dim cellActive = 0
        ' Nothing is added while the amounts balance; in that case focus leaves the grid.
        If Not saldoOk() Then 'Comprovem que els imports de debit i credit quadren
            If conCadena <> "" Then
                'Aquí la seva cadena de concepte
                afegirRow(UGAmortitzacions.ActiveRow.Index + 1)
            Else
                If UGAmortitzacions.ActiveRow IsNot Nothing Then

                    ' A new row is added only when the active row is the last one. For example,
                    ' with 3 rows and active index 2, the test 2 >= 3 fails, so a row is added at
                    ' index 3.
                    If UGAmortitzacions.Rows.Count - 1 >= UGAmortitzacions.ActiveRow.Index + 1 Then
                    Else
                        DSAmortitzacions.Amortitzacions.Rows.Add()
                        'Posar camps automàtics, si se'n deixa algun en blanc l'omplira el form, just al afegir la linea automàtica. 
                        Try
                            If UGAmortitzacions.ActiveRow IsNot Nothing Then
                                ' Indexes the table by the grid's active row index, so the numbers
                                ' match only while the grid order follows the table order.
                                ' contApunt becomes the active row's Apunt plus 1, and only when
                                ' Apunt is positive.
                                If DSAmortitzacions.Amortitzacions.Rows(UGAmortitzacions.ActiveRow.Index)("Apunt") > 0 Then
                                    contApunt = DSAmortitzacions.Amortitzacions.Rows(UGAmortitzacions.ActiveRow.Index)("Apunt") + 1
                                End If
                            End If
                        Catch ex As NullReferenceException
                        End Try
                        ' Fills the remaining fields of the new row, which sits just after the
                        ' active row.
                        AltresDadesFila(UGAmortitzacions.ActiveRow.Index + 1)
                    End If
                End If

            End If
        Else
            ' Balanced amounts move focus to TxtCompteIm instead of adding a row.
            TxtCompteIm.Focus()
        End If

    End Sub

End Class
