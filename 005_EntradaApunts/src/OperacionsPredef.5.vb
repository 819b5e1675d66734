' Loads the form's lookup data from MySQL into typed datasets: currencies, users, companies,
' concepts, chart of accounts, cost centres, due dates, predefined operations, fiscal years and
' attached files. Most queries are filtered by the company id, and several also by the current
' fiscal year name held in GV. It also drives the IGI summary panel: mostraResumIGI walks the
' editable grid and passes up to three rows with an IGI value to mostraBaseIGI. mostraBaseIGI
' fills label groups 1–3, gets the NRT through getNRTOperacio and getNRTCompte, and switches
' visibility with infoIGI. Clicking a marked month in DGOpMes can end in eliminaApunt, which
' clears that month through eliminaMarca inside a transaction and then reloads the marks with
' MarcaOpePredefi.
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports GlobalVars
Imports DataSetGeneral
Partial Public Class OperacionsPredef
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DsDivA with four tables: moneda twice (Divises and Divises2), then usuaris and
    ''' empreses without any filter. The result depends only on the first moneda fill. It is True
    ''' when at least one currency row comes back; otherwise a message is shown and False is
    ''' returned, but the other three tables are still loaded.
    ''' </summary>
    Public Function OmplirDivises() As Boolean
        Dim ok As Boolean = False
        DsDivA.Clear()
        ' With constraints off, loaded rows that break the typed dataset's keys or null rules do
        ' not make Fill throw.
        DsDivA.EnforceConstraints = False
        'Taula moneda
        DtDiv(0) = New MySqlDataAdapter("Select * from moneda Where NomExercici=@NomExercici and IdEmpresa=" & IdEmpresa & " Order By id", con.myCon)
        DtDiv(0).SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        If DtDiv(0).Fill(DsDivA, "Divises") > 0 Then
            ok = True
        Else
            MsgBox("No hi ha fitxer de monedes.")
            ok = False
        End If
        ' Same query again into a separate table, Divises2; its row count is not checked.
        DtDiv(1) = New MySqlDataAdapter("Select * from moneda  Where NomExercici=@NomExercici And IdEmpresa=" & IdEmpresa & " Order By id", con.myCon)
        DtDiv(1).SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        DtDiv(1).Fill(DsDivA, "Divises2")
        DtDiv(2) = New MySqlDataAdapter("Select * from usuaris", con.myCon)
        DtDiv(2).Fill(DsDivA, "Usuaris")
        DtDiv(3) = New MySqlDataAdapter("Select * from empreses", con.myCon)
        DtDiv(3).Fill(DsDivA, "Emp")
        Return ok
    End Function
    'Emplenar dataset de conceptes
    Public Function OmplirConceptes() As Boolean
        ' Returns True when the current company and year have at least one concept, and False
        ' after a message otherwise.
        DsConceptes.Conceptes.Clear()
        DsConceptes.EnforceConstraints = False
        DtConcepte = New MySqlDataAdapter("Select * from concepte Where NomExercici=@NomExercici And idEmpresa=" & IdEmpresa, con.myCon)
        DtConcepte.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        If DtConcepte.Fill(DsConceptes, "Conceptes") > 0 Then
            Return True
        Else
            MsgBox("No hi ha fitxer conceptes.")
            Return False
        End If
    End Function

    'Emplenar dataset de placompte
    Public Function omplirDsPlaCompte(ByVal FiltreC As String) As Boolean
        'Omplir el dataset de placompte
        DsPlaCompte.placompte.Clear()
        DsPlaCompte.EnforceConstraints = False
        Cursor.Current = Cursors.WaitCursor
        ' FiltreC is placed verbatim in front of the parenthesised company/year condition, so a
        ' non-empty filter must end with a connector. For example, "Compte Like '57%' And " gives
        ' "Where Compte Like '57%' And (NomExercici=@NomExercici And idEmpresa=...)". An empty
        ' string leaves just the company/year condition.
        DtPlCompte = New MySqlDataAdapter("Select * from placompte Where " & FiltreC & " (NomExercici=@NomExercici And idEmpresa=" & IdEmpresa & ")", con.myCon)
        DtPlCompte.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        If DtPlCompte.Fill(DsPlaCompte, "placompte") > 0 Then
            ' The wait cursor is reset separately in each branch before returning.
            Cursor.Current = Cursors.Default
            Return True
        Else
            MsgBox("No hi ha fitxer pla comptable.")
            Cursor.Current = Cursors.Default
            Return False
        End If
    End Function
    ''' <summary>
    ''' Reloads the month marks for the operation typed in TxtOp, for the current company only (no
    ''' year filter), with the newest year first. It reuses the DtPlCompte field and replaces the
    ''' adapter set by omplirDsPlaCompte. The table is cleared first, so after an SQL error it stays
    ''' empty.
    ''' </summary>
    Private Sub MarcaOpePredefi()
        'Omplir el dataset de marcaopepredefi
        DsPlaCompte.MarcaOpePredefi.Clear()
        DsPlaCompte.EnforceConstraints = False
        Try
            DtPlCompte = New MySqlDataAdapter("Select * from marcaopepredefi Where  operacio=@Operacio And idEmpresa=" & IdEmpresa & " ORDER BY ano DESC", con.myCon)
            ' Spaces are stripped, so "12 34" in the box matches operation "1234".
            DtPlCompte.SelectCommand.Parameters.AddWithValue("@Operacio", TxtOp.Text.Replace(" ", ""))
            DtPlCompte.Fill(DsPlaCompte, "MarcaOpePredefi")
        Catch ex As MySqlException
            MsgBox("Error sql:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Cost centres of the company, with no year filter and no error handling; this also reuses the
    ''' DtPlCompte field.
    ''' </summary>
    Private Sub OmplirDsCentreCost()
        DsPlaCompte.CentreCost.Clear()
        DsPlaCompte.EnforceConstraints = False
        DtPlCompte = New MySqlDataAdapter("Select * From centrecostos Where IdEmpresa=" & IdEmpresa, con.myCon)
        DtPlCompte.Fill(DsPlaCompte, "CentreCost")

    End Sub

    'Emplenar dataset de venciments
    Private Sub omplirVenciments(ByVal FiltreOp As String)
        DsDivA.Venciments.Clear()
        DsDivA.EnforceConstraints = False
        Try
            ' Same verbatim-prefix rule as omplirDsPlaCompte: FiltreOp must be empty or end with a
            ' connector such as "And ".
            dt = New MySqlDataAdapter("Select * from venciment Where " & FiltreOp & " (IdEmpresa=" & IdEmpresa & ")", con.myCon)
            ' The command builder derives insert, update and delete commands from this select, so
            ' an Update through dt can write Venciments edits back.
            cb2 = New MySqlCommandBuilder(dt)
            cb2.SetAllValues = False
            dt.Fill(DsDivA, "Venciments")
        Catch ex As MySqlException
            MsgBox("Error sql:" & ex.Message)
        Catch sqlex As System.Data.SqlTypes.SqlNullValueException
            Exit Sub
        End Try
    End Sub
    Private Sub omplirDsOpesInca(Optional ByVal sqlTxt As String = "")
        DsInca.LlibreOpePreDalvanix.Clear()
        DsInca.EnforceConstraints = False
        Dim DtTaula As MySqlDataAdapter

        Try
            ' An empty sqlTxt loads every operation of the company ordered by number; a custom
            ' query must return the columns of LlibreOpePreDalvanix.
            If sqlTxt = "" Then
                DtTaula = New MySqlDataAdapter("Select * From opepredefi Where  IdEmpresa=" & IdEmpresa & "  Order by Operacio", con.myCon)
                DtTaula.Fill(DsInca, "LlibreOpePreDalvanix")
            Else
                DtTaula = New MySqlDataAdapter(sqlTxt, con.myCon)
                DtTaula.Fill(DsInca, "LlibreOpePreDalvanix")
            End If
            ' Configuracio is loaded after the operations in both branches.
            DtTaula = New MySqlDataAdapter("Select * From configuracio Where IdEmpresa=" & IdEmpresa, con.myCon)
            DtTaula.Fill(DsInca, "Configuracio")
            DtTaula.Dispose()
            ' The grid is shown only when both fills succeed; any MySqlException hides it instead.
            DGVisor.Visible = True

        Catch ex As MySqlException
            MsgBox("Erro  SQL: " & ex.Message)
            DGVisor.Visible = False

        End Try
    End Sub

    'Emplenar dataset de exercicis
    Public Function omplirDsExercicis(ByVal SqlExer As String) As Boolean
        ' Returns True if the caller's query returns rows and False for none. After a
        ' MySqlException the message is shown and the function ends without a Return, so it yields
        ' False.
        DsExer.Exercicis.Clear()

        Try
            dtExer = New MySqlDataAdapter(SqlExer, con.myCon)
            If dtExer.Fill(DsExer, "Exercicis") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As MySqlException
            MsgBox("Error MySql: " + ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Loads the files attached to the operation in TxtOp for the current year and company, taking
    ''' TxtOp.Text as typed (spaces are not stripped here). With rows, the combo shows NomFitxer and
    ''' gives id as SelectedValue; with none, the label and combo are hidden.
    ''' </summary>
    Private Sub omplirFitxers()
        Try
            'Buidem dataset
            dsFitx.FitxersOperacions.Clear()
            'omplim dataset
            DtFitx = New MySqlDataAdapter("Select * From fitxersoperacions Where NomExercici=@NomExercici And IdEmpresa=" & IdEmpresa & " And Operacio=@Operacio", con.myCon)
            DtFitx.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            DtFitx.SelectCommand.Parameters.AddWithValue("@Operacio", TxtOp.Text)
            ' The builder lets later updates through DtFitx write FitxersOperacions changes back.
            cbFitx = New MySqlCommandBuilder(DtFitx)
            cbFitx.SetAllValues = False
            If DtFitx.Fill(dsFitx, "FitxersOperacions") > 0 Then
                'informem que si hi ha fitxers
                LFitx.Visible = True
                CbFitxAd.Visible = True
                'carreguem el combo
                CbFitxAd.DataSource = dsFitx.Tables("FitxersOperacions")
                CbFitxAd.DisplayMember = "NomFitxer"
                CbFitxAd.ValueMember = "id"

            Else
                ' no hi ha fitxers per aquella operacio
                LFitx.Visible = False
                CbFitxAd.Visible = False
            End If
        Catch ex As MySqlException
            MsgBox("Error sql:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Hide followed by Show brings an existing calculator to the front. If either call throws, for
    ''' example because Calculadora is Nothing or already disposed, a new instance is created with
    ''' this form and shown.
    ''' </summary>
    Private Sub obrirCalc()
        'obrim la calculadora
        Try
            Calculadora.Hide()
            Calculadora.Show()
        Catch
            Calculadora = New DiariMajor.Calculadora(Me)
            Calculadora.Show()
        End Try
    End Sub
    Private Sub ajudaIGI(ByVal camp As String)
        ' Without an IGI rate on the active row there is nothing to help with.
        If IsDBNull(DGVEditable.ActiveRow.Cells("IGIValor").Value) Then
            Exit Sub
        End If
        'Obrim el formulari d'ajuda, passant 1-igi, 2-valor,0-base imposable
        Dim frmAjuda As New ajudaIGI()
        ' camp names the grid column holding the IGI amount. A null base or amount is sent to the
        ' dialog as 0.
        frmAjuda.igiValor = DGVEditable.ActiveRow.Cells("IGIValor").Value
        If IsDBNull(DGVEditable.ActiveRow.Cells("BaseImponible").Value) Then
            frmAjuda.base = 0
        Else
            frmAjuda.base = DGVEditable.ActiveRow.Cells("BaseImponible").Value
        End If
        If IsDBNull(DGVEditable.ActiveRow.Cells(camp).Value) Then
            frmAjuda.importIGI = 0
        Else
            frmAjuda.importIGI = DGVEditable.ActiveRow.Cells(camp).Value
        End If

        'Al carregar el formulari, omplirem les caselles. Si estàvem en el camp
        'de la base imposable estarà tot ple, si estaven en el camp de l'igi
        'o del valor, haurem de calcular i mostrar un dels dos
        'Tancarà amb aceptar el formulari
        If frmAjuda.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Hem de tornar els nous imports
            DGVEditable.ActiveRow.Cells(camp).Value = frmAjuda.importIGI.ToString("N2")
            ' Both values are written back as "N2" strings in the current culture, for example
            ' 1234.5 becomes "1,234.50" under an English culture.
            DGVEditable.ActiveRow.Cells("BaseImponible").Value = frmAjuda.base.ToString("N2")
        End If
    End Sub
    ''' <summary>
    ''' The visible flag controls the panel and the NRT labels. numIgi 0 changes all three label
    ''' groups, 1 to 3 change only that group, and any other value changes none. lNRTText appears
    ''' only when lNRT already holds text, so callers set lNRT.Text before showing the panel.
    ''' </summary>
    Private Sub infoIGI(ByVal visible As Boolean, Optional ByVal numIgi As Integer = 0)
        pBases.Visible = visible
        lNRTText.Visible = visible And lNRT.Text <> ""
        lNRT.Visible = visible
        'Segons el número d'igi triat, ocultem resta
        If numIgi = 0 Or numIgi = 1 Then
            lBaseImponible.Visible = visible
            lBaseImponibleText.Visible = visible
            lIGI.Visible = visible
            lIGIText.Visible = visible
            lImportIGI.Visible = visible
            lImportIGIText.Visible = visible
        End If
        If numIgi = 0 Or numIgi = 2 Then
            lBaseImponible2.Visible = visible
            lBaseImponibleText2.Visible = visible
            lIGI2.Visible = visible
            lIGIText2.Visible = visible
            lImportIGI2.Visible = visible
            lImportIGIText2.Visible = visible
        End If
        If numIgi = 0 Or numIgi = 3 Then
            lBaseImponible3.Visible = visible
            lBaseImponibleText3.Visible = visible
            lIGI3.Visible = visible
            lIGIText3.Visible = visible
            lImportIGI3.Visible = visible
            lImportIGIText3.Visible = visible
        End If
        ' Refresh repaints at once instead of waiting for the next paint cycle.
        Me.Refresh()
    End Sub

    Private Sub DGVEditable_Leave(sender As Object, e As System.EventArgs) Handles DGVEditable.Leave
        ' All IGI information is hidden whenever the grid loses focus.
        infoIGI(False)
    End Sub

    Private Sub mostraResumIGI()
        Dim numIgi As Integer = 0

        infoIGI(False)
        ' Rows are taken in grid order. The first three with an IGIValor fill groups 1, 2 and 3;
        ' later ones are counted but not shown. For example, IGI rates on rows 0, 4, 5 and 7 show
        ' rows 0, 4 and 5, and row 7 is skipped.
        For Each fila As Infragistics.Win.UltraWinGrid.UltraGridRow In DGVEditable.Rows
            If Not IsDBNull(fila.Cells("IGIValor").Value) Then
                numIgi = numIgi + 1
                Dim idx As Integer = fila.Index
                If numIgi <= 3 Then
                    mostraBaseIGI(idx, numIgi)
                End If
            End If

        Next
    End Sub
    'Hem de tenir present:
    '- fins a 3 igis poden ser vàlids
    'Idx és la fila de la graella i numIgi determina quin igi es mostra, entre 1 i 3
    Private Sub mostraBaseIGI(ByVal idx As Integer, ByVal numIgi As Integer)
        ' The amount shown as the IGI import is Debit when it is non-null and non-zero, and Credit
        ' otherwise. For example, Debit 0 and Credit 21 give 21, while both null give 0.
        Dim base As Double = 0

        'L'import és el dèbit o, si és 0, el crèdit
        If Not IsDBNull(DGVEditable.Rows(idx).Cells("Debit").Value) Then
            base = DGVEditable.Rows(idx).Cells("Debit").Value
        End If
        If base = 0 Then
            'Nomes es comprova el credit si el dèbit és 0
            If Not IsDBNull(DGVEditable.Rows(idx).Cells("Credit").Value) Then
                base = DGVEditable.Rows(idx).Cells("credit").Value

            End If
        End If
        'Nomes es fa si hi ha igi valor
        If Not IsDBNull(DGVEditable.Rows(idx).Cells("IGIValor").Value) Then
            ' A row with an IGI rate but no BaseImponible still uses up its slot in
            ' mostraResumIGI, yet its group stays hidden.
            If Not IsDBNull(DGVEditable.Rows(idx).Cells("BaseImponible").Value) Then
                ' The NRT is recomputed for each shown row, but getNRTOperacio does not depend on
                ' idx, so every row gets the same value.
                lNRT.Text = getNRTOperacio(idx)
                Select Case numIgi
                    Case 1
                        lBaseImponible.Text = Format(DGVEditable.Rows(idx).Cells("BaseImponible").Value, "#,##0.00")
                        lIGI.Text = Format(DGVEditable.Rows(idx).Cells("IGIValor").Value, "#,##0.00")
                        lImportIGI.Text = Format(base, "#,##0.00")
                        infoIGI(True, 1)
                    Case 2
                        lBaseImponible2.Text = Format(DGVEditable.Rows(idx).Cells("BaseImponible").Value, "#,##0.00")
                        lIGI2.Text = Format(DGVEditable.Rows(idx).Cells("IGIValor").Value, "#,##0.00")
                        lImportIGI2.Text = Format(base, "#,##0.00")
                        infoIGI(True, 2)
                    Case 3
                        lBaseImponible3.Text = Format(DGVEditable.Rows(idx).Cells("BaseImponible").Value, "#,##0.00")
                        lIGI3.Text = Format(DGVEditable.Rows(idx).Cells("IGIValor").Value, "#,##0.00")
                        lImportIGI3.Text = Format(base, "#,##0.00")
                        infoIGI(True, 3)
                End Select
            End If
        End If
    End Sub
    'Retorna el nrt que hi hagi en l'operació, donant prioritat als comptes 57 i,
    'si no n'hi ha, als comptes 4 que no siguin 47
    Private Function getNRTOperacio(ByVal idx As Integer) As String
        ' The whole grid is scanned and idx is not used. The first account starting with "57"
        ' wins; failing that, the first account starting with "4" but not "47". For example,
        ' accounts 4300, 5720, 4700 give 5720, and accounts 4700, 4100 give 4100. With neither,
        ' the result is "".
        Dim compte As String
        Dim compte57 As String = ""
        Dim compte4 As String = ""
        Dim nrt As String = ""
        For idx2 As Integer = 0 To DGVEditable.Rows.Count - 1
            If Not IsDBNull(DGVEditable.Rows(idx2).Cells("Compte").Value) Then
                compte = DGVEditable.Rows(idx2).Cells("Compte").Value
                If compte <> "" Then
                    ' Accounts shorter than two characters are skipped so that Substring(0, 2)
                    ' cannot fail.
                    If compte.Length < 2 Then Continue For
                    If compte.Substring(0, 2) = "57" And compte57 = "" Then
                        compte57 = compte
                    Else
                        If compte.Substring(0, 1) = "4" And compte4 = "" And Not compte.Substring(0, 2) = "47" Then
                            compte4 = compte
                        End If
                    End If
                End If
            End If
        Next
        If compte57 <> "" Then
            nrt = getNRTCompte(compte57)
        Else
            If compte4 <> "" Then
                nrt = getNRTCompte(compte4)
            End If
        End If
        Return nrt

    End Function
    'Retorna el nrt d'un compte en concret
    Private Function getNRTCompte(ByVal compte As String) As String
        ' Looks up the account's NRT for the global company GV.GVIdEmpresa and the current year. A
        ' null NRT returns "". If no row matches, Rows(0) throws, and that exception, like any
        ' other, is caught and leaves the result "".
        Dim DsAux As New DsAux

        getNRTCompte = ""
        Dim sqlAux2 = "SELECT NRT FROM plaCompte" & " WHERE " & "IdEmpresa=" & GV.GVIdEmpresa & " AND " & "NomExercici =@NomExercici AND " & "Compte = @Compte"
        Try
            DTM = New MySqlDataAdapter(sqlAux2, con.myCon)
            DTM.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            DTM.SelectCommand.Parameters.AddWithValue("@Compte", compte)
            DTM.Fill(DsAux, "Aux1")
            If DsAux.Aux1.Rows(0).Item("NRT") Is DBNull.Value Then
            Else
                getNRTCompte = DsAux.Aux1.Rows(0).Item("NRT")
            End If
        Catch exMy As MySql.Data.MySqlClient.MySqlException
        Catch exSql As Exception
        End Try


    End Function

    Private Sub DGOpMes_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGOpMes.CellContentClick
        ' Only columns 2 to 13 react. The column header's DataPropertyName is used as the month
        ' name, and columna - 1 (1 to 12) is passed as mes.
        Dim columna As Integer = DGOpMes.CurrentCell.ColumnIndex
        Dim fila As Integer = DGOpMes.CurrentRow.Index

        'si no hi ha fila sortim
        If fila < 0 Then Exit Sub

        If columna > 1 And columna < 14 Then
            ' A value of 1 means the month is marked. Unmarking needs an open fiscal year, a row
            ' belonging to the current year and a Yes answer; clicking an unmarked cell does
            ' nothing.
            If DGOpMes.CurrentCell.Value = 1 Then
                If Not Rutines.EstatExerciciTrueFalse Then
                    MessageBox.Show("Exercici tancat, no es poden desmarcar operacions.", "Atenció", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                'vol desmarcar
                If DGOpMes.Rows(fila).Cells(15).Value <> GV.GVNomExercici Then
                    MessageBox.Show("L'apunt de l'operació del mes de " & DGOpMes.Columns(columna).DataPropertyName & " que ha seleccionat no correspont a l'exercici actual.", "Atenció", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

                End If
                If MessageBox.Show("Vol desmarcar l'apunt del mes de " & DGOpMes.Columns(columna).DataPropertyName & "?", "Informació", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) = DialogResult.Yes Then
                    If Not eliminaApunt(TxtOp.Text, columna - 1, DGOpMes.Columns(columna).DataPropertyName) Then
                        'no s'ha pogut desmarcar l'apunt
                    Else
                        'Si no s'ha produit cap error
                    End If
                End If
            Else
                'Vol marcar
            End If
        End If
    End Sub

    ''' <summary>
    ''' The mes argument is not used; the change is driven by nomMes. Commit or rollback depends on
    ''' eliminaMarca's result. The marks are then reloaded either way, so the grid reflects the
    ''' database. The return value is True on success.
    ''' </summary>
    Private Function eliminaApunt(ByVal numOperacio As String, ByVal mes As Integer, ByVal nomMes As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim tx As MySqlTransaction = con.myCon.BeginTransaction
        Dim error1 As Boolean = False

        'en aquest punt eliminem l'apunt (modifiquem la marcaopepredefi)
        error1 = Not eliminaMarca(numOperacio, nomMes)

        If error1 Then
            MessageBox.Show("Error al desmarcar l'apunt!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            tx.Rollback()
        Else
            tx.Commit()
            MessageBox.Show("L'apunt del mes de " & nomMes & " s'ha desmarcat correctament.", "Informació", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
        MarcaOpePredefi()

        Me.Cursor = Cursors.Default
        Return Not error1

    End Function

    ''' <summary>
    ''' Sets the column named by nomMes to 0 for the company, the current year and the operation.
    ''' The text values are escaped, and Nothing becomes "". nomMes goes in unchanged, so it must be
    ''' a real column of marcaopepredefi, which the DataPropertyName from DGOpMes provides. Any
    ''' exception returns False.
    ''' </summary>
    Private Function eliminaMarca(ByVal numOperacio As String, ByVal nomMes As String) As Boolean

        Dim instraux As String
        'Actualitzem la marcaopepredefi
        instraux = "update marcaopepredefi set " & nomMes & " = 0 where idempresa = " &
        GV.GVIdEmpresa & " and nomExercici = '" & _
        MySqlHelper.EscapeString(If(GV.GVNomExercici, "")) & "' and operacio = '" & MySqlHelper.EscapeString(If(numOperacio, "")) & "'"
        Try
            con.ExecutaInsert(instraux)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

End Class
