' Validates that the amortization entry in the grid balances, chooses its state and saves it.
' saldoOk sums the grid's debit and credit cells and, when the entry balances, calls
' operacioSaldoOk. That method writes the amount to every row, saves through GuardarCanvis and
' reloads the entry. GuardarCanvis sets Estat first, then lets OpcFiles stamp form data on each
' row through AltresDadesFila and drop empty rows, and then pushes changes through the DTAmo
' adapter. The form fields Estat, FlagDebit, FlagCredit and SaveOk carry state between these
' calls, so they must run in this order.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Amortitzacions
#Region "Declaracions"
    Inherits System.Windows.Forms.Form
#End Region

#Region "Codi Nou"
    ''' <summary>
    ''' Returns True when the grid's debit and credit totals match to two decimals, saving the entry
    ''' on the way; otherwise marks the entry as draft and returns False.
    ''' </summary>
    Public Function saldoOk() As Boolean
        Dim vali As Integer = 0
        Dim vals As Integer = 0
        Dim texte As String = ""
        Dim valDebit As Double = 0, valCredit As Double = 0, Total As Double = 0
        FlagDebit = False
        FlagCredit = False

        ' The loop is bounded by the dataset's row count, but the cells are read from the grid.
        ' The flags follow running sums, not final ones: a debit of 50 then -50 sets FlagDebit on
        ' the first row even though the total ends at 0.
        For vali = 0 To DSAmortitzacions.Amortitzacions.Rows.Count - 1
            Try
                If UGAmortitzacions.Rows(vali).Cells("Debit").Value IsNot DBNull.Value Then
                    valDebit += UGAmortitzacions.Rows(vali).Cells("Debit").Value
                    If valDebit <> 0 Then
                        FlagDebit = True
                    End If
                End If
                If UGAmortitzacions.Rows(vali).Cells("Credit").Value IsNot DBNull.Value Then
                    valCredit += UGAmortitzacions.Rows(vali).Cells("Credit").Value
                    If valCredit <> 0 Then
                        FlagCredit = True
                    End If
                End If
            Catch ex As IndexOutOfRangeException
                ' On an IndexOutOfRangeException, both sums restart over the grid's own row count
                ' and the outer loop ends. The flags keep whatever was set before the error.
                valDebit = 0
                valCredit = 0
                For vals = 0 To UGAmortitzacions.Rows.Count - 1
                    If UGAmortitzacions.Rows(vals).Cells("Debit").Value IsNot DBNull.Value Then
                        valDebit += UGAmortitzacions.Rows(vals).Cells("Debit").Value
                    End If
                    If UGAmortitzacions.Rows(vals).Cells("Credit").Value IsNot DBNull.Value Then
                        valCredit += UGAmortitzacions.Rows(vals).Cells("Credit").Value
                    End If
                Next
                Exit For
            End Try
        Next

        ' Both sums being zero passes only if a running debit sum was non-zero during the loop and
        ' no running credit sum was. The flags are form fields and are cleared at the start of
        ' each call.
        If valDebit = 0 And valCredit = 0 Then
            If FlagDebit = True And FlagCredit = False Then
                operacioSaldoOk(valDebit, valCredit, Total)
                FlagDebit = False
                FlagCredit = False
                saldoOk = True
            Else
                saldoOk = False
            End If
        Else
            'comprovar el resultat!! per treure si es ok.
            Total = Math.Abs(valDebit) - Math.Abs(valCredit)
            ' The value is made absolute first, so the text carries no sign. A gap under 0.005
            ' of either sign therefore formats as "0".
            texte = "#0.##"
            Dim dosDecimals As Double = Math.Abs(Total)
            Dim txt As String = dosDecimals.ToString(texte)

            ' Any text other than "0" makes the entry a draft. For example, debit 100 and credit
            ' 99.99 give 0.01, which formats as "0.01" and returns False; credit 99.996 gives
            ' 0.004, which formats as "0" and passes.
            If txt < "0" Then
                Estat = "Esborrany"
                SelEstatAmortitzacio(Estat)
                saldoOk = False
            ElseIf txt > "0" Then
                Estat = "Esborrany"
                SelEstatAmortitzacio(Estat)
                saldoOk = False
            ElseIf txt = "0" Then
                'ok
                operacioSaldoOk(valDebit, valCredit, Total)
                ' The state is chosen after operacioSaldoOk, which may already have saved and
                ' re-queried the dataset. A state of "Tancat" leaves Estat unchanged and skips
                ' SelEstatAmortitzacio.
                If String.IsNullOrEmpty(Me.TxtEstat.Text) Then
                    Estat = "Diari"
                    SelEstatAmortitzacio(Estat)
                Else
                    If Me.TxtEstat.Text <> "Tancat" Then
                        Dim Estata As String
                        If DSAmortitzacions.Amortitzacions.Rows.Count > 0 Then
                            Try
                                ' Only the first row's EstatOperacio decides here, and any value
                                ' other than "diari" gives a draft.
                                Estata = DSAmortitzacions.Amortitzacions.Rows(0).Item("EstatOperacio").ToString.ToLower
                                If Estata = "diari" Then
                                    Estat = "Diari"
                                ElseIf Estata = "esborrany" Then
                                    Estat = "Esborrany"
                                Else
                                    Estat = "Esborrany"
                                End If
                            Catch ex As System.EntryPointNotFoundException
                                Estat = "Esborrany"
                            End Try
                        Else
                            Estat = "Esborrany"
                        End If
                        SelEstatAmortitzacio(Estat)
                    End If
                End If

                FlagDebit = False
                FlagCredit = False
                saldoOk = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Applies a balanced result: it resets the state selector, writes the amount, saves, locks the
    ''' controls, numbers the operation and reloads it.
    ''' </summary>
    Public Sub operacioSaldoOk(ByVal valDebit As Double, ByVal valCredit As Double, ByVal total As Double)

        Dim vali As Integer = 0

        ' TxtEstat is enabled just long enough to set index 0, then disabled again.
        TxtEstat.Enabled = True
        TxtEstat.SelectedIndex = 0
        TxtEstat.Enabled = False

        ' Every row gets the same absolute total. From saldoOk this is 0 on the both-zero path and
        ' below 0.005 on the other path.
        For vali = 0 To UGAmortitzacions.Rows.Count - 1
            UGAmortitzacions.Rows(vali).Cells("Imports").Value = Math.Abs(total)
        Next

        ' Saves when either sum is non-zero, or when both are zero with only debits seen. In any
        ' other case SaveOk keeps its value from an earlier call.
        If valDebit <> 0 Or valCredit <> 0 Then
            SaveOk = GuardarCanvis()
        ElseIf valDebit = 0 And valCredit = 0 Then
            If FlagDebit = True And FlagCredit = False Then
                SaveOk = GuardarCanvis()
            End If
        End If

        ' Both branches run the same steps: blockControls, then PosarNumOperacio only after a
        ' successful save.
        If TXTNumAmortitzacio.ReadOnly = True Then

            blockControls()

            If SaveOk = True Then
                PosarNumOperacio()
            End If
        Else
            blockControls()
            If SaveOk = True Then
                PosarNumOperacio()
            End If
        End If
        If SaveOk = True Then
            ' Re-queries the entry by contOperacio and idEmpresa, only after a successful save.
            omplirDSAmortitzacions("Select * From amortitzacions Where NumAmortitzacio=" & contOperacio & " And " &
                               "IdEmpresa=" & idEmpresa)
        End If
        TxtCompteIm.Focus()
    End Sub

    ''' <summary>
    ''' Sets the state, tidies the rows and sends pending changes to the database. Returns True only
    ''' when the update succeeds; with no changes it returns False.
    ''' </summary>
    Private Function GuardarCanvis() As Boolean
        GuardarCanvis = False
        Try
            ' Estat must be set before OpcFiles, because AltresDadesFila copies it into each row's
            ' EstatOperacio. If Compute throws, Estat keeps its previous value.
            If DSAmortitzacions.Amortitzacions.Compute("Sum(Debit)-Sum(Credit)", "") = 0 Then
                'NO HI HA SALDO AMB DIF, ES PQ L'APUNT ES CORRECTE
                Estat = "Diari" ' = ESTAT COMPTABLE
            Else
                Estat = "Esborrany"
            End If
        Catch ex As Exception
            'DEVE HA UNA FILA EN BLACO I RESSULTA EN ERROR EL DSOPERACIONS.COMPUTE
        End Try
        OpcFiles()
        If DSAmortitzacions.HasChanges Then

            'Comprovem que agi al compte de moviments per treure el missatge d'alerta.
            If DSAmortitzacions.Amortitzacions.Select("Compte='" & TXTCompte.Text.Replace(" ", "") & "'", "").Length <= 0 Then
                MsgBox("El compte d'amortització no s'utilitza dins l'apunt comptable.", vbExclamation)
            End If

            Try
                ' Concurrency, MySQL and null-reference errors show a message and return False.
                ' Any other exception propagates and skips the cleanup below.
                DTAmo.Update(DSAmortitzacions, "Amortitzacions")
                DSAmortitzacions.AcceptChanges()
                GuardarCanvis = True

            Catch DBC As DBConcurrencyException
                GuardarCanvis = False
                MsgBox("Error de concurrencia un altre usuari ha modificat les dades. Torni a carregar aquesta operació per verificar la coherencia.")
            Catch ex As MySql.Data.MySqlClient.MySqlException
                GuardarCanvis = False
                MsgBox("Error al guadar missatge SQL: " & ex.Message)
            Catch ex As NullReferenceException
                GuardarCanvis = False
                MsgBox("Error al guardar Objecte amb valor nul.")
            End Try
        End If
        ' Runs after both success and handled failures. Estat is reset to draft so the next
        ' computation starts from "Esborrany".
        natejaTot()
        natejatot2() 'netejar datasets...
        Estat = "Esborrany"
    End Function

    ''' <summary>
    ''' Stamps form data on every dataset row and deletes rows that have neither key and account, or
    ''' neither debit and credit.
    ''' </summary>
    Private Sub OpcFiles()
        Dim vali As Integer
        vali = DSAmortitzacions.Amortitzacions.Rows.Count - 1
        ' Walks backwards so that deleting a newly added row, which removes it from the
        ' collection, doesn't shift the indexes still to be visited.
        Do While vali >= 0
            Try
                AltresDadesFila(vali) ' GUARDA LES DADES ADDICIONALS 
                DSAmortitzacions.Amortitzacions.Rows(vali).EndEdit()
            Catch ex As Exception
            End Try
            Try
                ' Both Clau and Compte null means the row is deleted. A null Clau with Compte 0,
                ' or a null Compte with an empty Clau, keeps the row but skips the closing
                ' EndEdit. Errors here, such as reading a row already marked deleted, are
                ' swallowed.
                If (DSAmortitzacions.Amortitzacions.Rows(vali).Item("Clau") Is DBNull.Value) And (DSAmortitzacions.Amortitzacions.Rows(vali).Item("Compte") Is DBNull.Value) Then
                    DSAmortitzacions.Amortitzacions.Rows(vali).Delete() 'ES BORRA SI EL COMPTE I LA CLAU SON NULLS
                    vali -= 1
                    Continue Do
                ElseIf DSAmortitzacions.Amortitzacions.Rows(vali).Item("Clau") Is DBNull.Value Then
                    If DSAmortitzacions.Amortitzacions.Rows(vali).Item("Compte") = 0 Then
                        vali -= 1
                        Continue Do
                    End If
                ElseIf DSAmortitzacions.Amortitzacions.Rows(vali).Item("Compte") Is DBNull.Value Then
                    If String.IsNullOrEmpty(DSAmortitzacions.Amortitzacions.Rows(vali).Item("Clau")) Then
                        vali -= 1
                        Continue Do
                    End If
                End If

                ' The same pattern applies to amounts: both null deletes the row, while one null
                ' and the other 0 keeps the row untouched.
                If (DSAmortitzacions.Amortitzacions.Rows(vali).Item("Debit") Is DBNull.Value) And (DSAmortitzacions.Amortitzacions.Rows(vali).Item("Credit") Is DBNull.Value) Then
                    DSAmortitzacions.Amortitzacions.Rows(vali).Delete() 'ES BORRA AMD DOS CAMPS: DEBIT, CREDIT A NULS...
                    vali -= 1
                    Continue Do
                ElseIf DSAmortitzacions.Amortitzacions.Rows(vali).Item("Debit") Is DBNull.Value Then
                    If DSAmortitzacions.Amortitzacions.Rows(vali).Item("Credit") = 0 Then
                        vali -= 1
                        Continue Do
                    End If
                ElseIf DSAmortitzacions.Amortitzacions.Rows(vali).Item("Credit") Is DBNull.Value Then
                    If DSAmortitzacions.Amortitzacions.Rows(vali).Item("Debit") = 0 Then
                        vali -= 1
                        Continue Do
                    End If
                End If
            Catch ex As Exception
                'no diem res!!
            End Try
            Try
                DSAmortitzacions.Amortitzacions.Rows(vali).EndEdit()
            Catch ex As Exception
            End Try

            vali -= 1
        Loop
    End Sub

    ''' <summary>
    ''' Removes dataset rows whose grid row has a null or empty Clau or Compte, assuming grid and
    ''' dataset rows share the same index.
    ''' </summary>
    Private Sub TreureFilesKoSortir()
        Dim vali As Integer
        For vali = UGAmortitzacions.Rows.Count - 1 To 0 Step -1

            If (UGAmortitzacions.Rows(vali).Cells("Clau").Value Is DBNull.Value) Or (UGAmortitzacions.Rows(vali).Cells("Compte").Value Is DBNull.Value) Then
                ' RemoveAt takes the row out of the table instead of marking it deleted, so the
                ' adapter sends no delete for it.
                DSAmortitzacions.Amortitzacions.Rows.RemoveAt(vali)
                Continue For
            ElseIf (UGAmortitzacions.Rows(vali).Cells("Clau").Value = "") Or (UGAmortitzacions.Rows(vali).Cells("Compte").Value = "") Then
                DSAmortitzacions.Amortitzacions.Rows.RemoveAt(vali)
                Continue For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies the header fields, the form's dates and the amounts onto row NumFil. Each guarded
    ''' assignment that fails to convert is skipped and leaves the column as it was.
    ''' </summary>
    Private Sub AltresDadesFila(ByVal NumFil As Integer)
        DSAmortitzacions.Amortitzacions.Rows(NumFil).EndEdit()
        DSAmortitzacions.Amortitzacions.Rows(NumFil)("NumAmortitzacio") = contOperacio
        ' Apunt is one-based: row 0 becomes 1, row 4 becomes 5.
        DSAmortitzacions.Amortitzacions.Rows(NumFil)("Apunt") = NumFil + 1
        DSAmortitzacions.Amortitzacions.Rows(NumFil)("Dates") = Format(DataInicial.Value, "dd/MM/yyyy")
        DSAmortitzacions.Amortitzacions.Rows(NumFil)("DataMax") = Format(DataFinal.Value, "dd/MM/yyyy")
        Try
            DSAmortitzacions.Amortitzacions.Rows(NumFil)("Valor") = TxtValor.Text
        Catch ex As Exception
        End Try
        Try
            ' Canvi is the Valor of the Moneda row whose Id matches this row's Moneda. If the
            ' lookup fails, for example because no row matches, it falls back to 1.
            DSAmortitzacions.Amortitzacions.Rows(NumFil)("Canvi") = DSGralDades.Moneda.Select("Id=" & Me.DSAmortitzacions.Amortitzacions.Rows(NumFil)("Moneda"), "")(0)("Valor")
        Catch ex As Exception
            DSAmortitzacions.Amortitzacions.Rows(NumFil)("Canvi") = 1
        End Try
        DSAmortitzacions.Amortitzacions.Rows(NumFil)("IdEmpresa") = GlobalVars.GV.GVIdEmpresa
        Try
            DSAmortitzacions.Amortitzacions.Rows(NumFil)("ImportCompra") = TxtValorCompra.Text
        Catch ex As Exception

        End Try
        DSAmortitzacions.Amortitzacions.Rows(NumFil)("Usuari") = "Amortització"
        DSAmortitzacions.Amortitzacions.Rows(NumFil)("NomExercici") = NomExercici
        DSAmortitzacions.Amortitzacions.Rows(NumFil)("EstatOperacio") = Estat
        DSAmortitzacions.Amortitzacions.Rows(NumFil)("Descriptiu") = TXTDescriptiu.Text
        ' DataCompra is written as yyyy/MM/dd, while Dates and DataMax use dd/MM/yyyy.
        DSAmortitzacions.Amortitzacions.Rows(NumFil)("DataCompra") = (Me.DataCompra.Value.ToString("yyyy/MM/dd"))
        DSAmortitzacions.Amortitzacions.Rows(NumFil)("Periode") = CBTipus.SelectedIndex
        DSAmortitzacions.Amortitzacions.Rows(NumFil)("Tipus") = CBLineal.SelectedIndex
        Try
            DSAmortitzacions.Amortitzacions.Rows(NumFil)("CompteImmobilitzat") = TxtCompteIm.Text
            DSAmortitzacions.Amortitzacions.Rows(NumFil)("DescCompteImmobilitzat") = TXTDescCompteIm.Text
        Catch ex As Exception
        End Try
        Try
            DSAmortitzacions.Amortitzacions.Rows(NumFil)("CompteAmortitzacio") = TXTCompte.Text
            DSAmortitzacions.Amortitzacions.Rows(NumFil)("DescCompteAmortitzacio") = TXTDescCompte.Text
        Catch ex As Exception
        End Try
        Try
            DSAmortitzacions.Amortitzacions.Rows(NumFil)("QuantitatMesos") = TXTNumeroMesos.Text
        Catch ex As Exception
        End Try
        Try
            If Not String.IsNullOrEmpty(TXTCuotaMensual.Text.Replace(" ", "")) Then
                ' CuotaMensual is written only when the text, with spaces removed, is non-blank
                ' and compares as at least 0. Text that is not numeric throws and is ignored.
                If TXTCuotaMensual.Text.Replace(" ", "") >= 0 Then
                    DSAmortitzacions.Amortitzacions.Rows(NumFil)("CuotaMensual") = TXTCuotaMensual.Text
                End If
            End If

        Catch ex As Exception
        End Try
        Try
            If cbxParada.Checked = True Then
                DSAmortitzacions.Amortitzacions.Rows(NumFil)("Parada") = 1
            Else
                DSAmortitzacions.Amortitzacions.Rows(NumFil)("Parada") = 0
            End If
        Catch ex As Exception
        End Try
        Try
            DSAmortitzacions.Amortitzacions.Rows(NumFil)("Comentari") = tbComentari.Text
        Catch ex As Exception
        End Try
        DSAmortitzacions.Amortitzacions.Rows(NumFil).EndEdit()
    End Sub
#End Region


End Class
