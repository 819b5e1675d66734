' Saves the journal operation being edited on the form. It stamps each added or modified row of
' DsMajorEdit.LlibreMajor with the operation number, line number, company, exercise, user, cost
' centre, currency rate, state, concept, date and amount, then writes the table through dtAdapter.
' After a successful write it runs SQL through con to set the state, user and date on every line
' of the operation, keep the venciment rows in step with the major rows, and renumber both tables
' into a gapless sequence. It ends by clearing the form and, when FlagDiariG is set, refreshing
' the viewer grid.
Imports System
Imports System.Data.OleDb
Imports System.Data.SqlTypes

Imports ClassesBd
Imports GlobalVars
Imports Fitxers.GesFitxers
Imports DiariMajor
Imports MySql.Data.MySqlClient


Partial Public Class EntradaDades
    Inherits System.Windows.Forms.Form

#Region "Variables globals"

#End Region

    ''' <summary>
    ''' Returns True only when the dataset had changes and they were written. It returns False when
    ''' nothing changed, when a concept cannot be read, or when the adapter update fails.
    ''' </summary>
    Private Function saveActuDel() As Boolean
        Dim resultat As Boolean
        Dim i As Integer = 0
        Dim guardat, teVenciments As Boolean
        Dim esDiari As Boolean = True
        guardat = False
        teVenciments = False
        Dim sql As String
        Dim estat As String = ""
        Dim fila As DataRow

        ' These run before the loop so any rows they drop are not stamped or saved.
        ' treureFilesCMTM runs only while the operation number is editable.
        TreureFilesKO2()

        If Not TxtOp.ReadOnly Then treureFilesCMTM()

        ' Focus moves to the date picker, passing through the grid when the grid is not already
        ' focused, so focus has left the grid before its rows are read below.
        If DGVEditable.Focused Then
            DtFecha.Focus()
        Else
            DGVEditable.Focus()
            DtFecha.Focus()
        End If

        NouActua = True
        ' estat holds the state text that is later written to every line of the operation. It can
        ' still be lowered to Esborrany after the save.
        esDiari = estatOp()
        If esDiari Then
            estat = "Diari"
        Else
            estat = "Esborrany"
        End If

        ' Index i counts every row, deleted ones included, so Apunt = i + 1 can leave gaps. For
        ' example, rows 0 to 2 with row 1 deleted give apunts 1 and 3, and the SQL renumbering
        ' after the save closes the gap.
        For i = 0 To DsMajorEdit.LlibreMajor.Rows.Count - 1
            Try
                fila = DsMajorEdit.LlibreMajor.Rows(i)
                ' Only added or modified rows are stamped; unchanged rows keep their stored
                ' values. Each group of assignments has its own Try so that one failing column
                ' does not stop the other groups.
                If fila.RowState = DataRowState.Modified Or fila.RowState = DataRowState.Added Then
                    Try
                        fila("Operacio") = TxtOp.Text
                        fila("Apunt") = i + 1
                        fila("NomExercici") = GV.GVNomExercici
                        fila("IdEmpresa") = GV.GVIdEmpresa
                        fila("Usuari") = txtUsr.Text
                    Catch ex As Exception
                    End Try

                    Try
                        ' With cost centres on, a null or empty CentreCost takes the default code
                        ' when that code is 0 or more. With cost centres off, the column is
                        ' blanked.
                        If Rutines.getEstatCC() Then
                            If fila("CentreCost") Is DBNull.Value Then
                                If Rutines.getCodiCentreCost() >= 0 Then fila("CentreCost") = Rutines.getCodiCentreCost()
                            ElseIf fila("CentreCost") = "" Then
                                If Rutines.getCodiCentreCost() >= 0 Then fila("CentreCost") = Rutines.getCodiCentreCost()
                            End If
                        Else
                            fila("CentreCost") = ""
                        End If
                    Catch ex As Exception
                    End Try

                    Try
                        ' In multi-currency mode the rate comes from TxtValor or TxtValorB,
                        ' whichever currency label matches the row's Moneda; a row matching
                        ' neither keeps its Canvi. Otherwise both columns are forced to 1.
                        If Rutines.GetIsMultiMoneda() Then
                            If fila("Moneda") = LdivA.Text Then
                                fila("Canvi") = TxtValor.Text
                            ElseIf fila("Moneda") = LDivB.Text Then
                                fila("Canvi") = TxtValorB.Text
                            End If
                        Else
                            fila("Moneda") = 1
                            fila("Canvi") = 1
                        End If
                        fila.EndEdit()
                    Catch ex As Exception
                    End Try

                    Try
                        If esDiari Then
                            fila("EstatOperacio") = "Diari"
                        Else
                            fila("EstatOperacio") = "Esborrany"
                        End If
                    Catch ex As Exception
                    End Try

                    ' The concept is taken from the grid only when the table and the grid have the
                    ' same row count, so that index i names the same line in both.
                    If DsMajorEdit.LlibreMajor.Rows.Count = DGVEditable.Rows.Count Then
                        If fila("Concepte") Is DBNull.Value Then
                            ' A null concept is read from the cell's masked editor. If that editor
                            ' is missing, the resolved editor text is put into the cell instead;
                            ' if that also fails, the save is abandoned before anything reaches
                            ' the database.
                            Try
                                fila("Concepte") = CType(DGVEditable.Rows(i).Cells("Concepte").EditorControl, Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit).Text
                            Catch ex As NullReferenceException
                                Try
                                    DGVEditable.Rows(i).Cells("Concepte").Value = DGVEditable.Rows(i).Cells("Concepte").EditorControlResolved.Text
                                Catch ex2 As Exception
                                    MsgBox("No es pot guardar, error en concepte", MsgBoxStyle.OkOnly)
                                    Return False
                                End Try
                            End Try
                        ElseIf String.IsNullOrEmpty(CStr(DGVEditable.Rows(i).Cells("Concepte").Value)) Then
                            ' When the cell value is empty, its editor text is copied back into
                            ' the cell, falling back to the resolved editor on an argument or
                            ' null-reference error.
                            Try
                                DGVEditable.Rows(i).Cells("Concepte").Value = CType(DGVEditable.Rows(i).Cells("Concepte").EditorControl, Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit).Text
                            Catch ex As ArgumentException
                                DGVEditable.Rows(i).Cells("Concepte").Value = DGVEditable.Rows(i).Cells("Concepte").EditorControlResolved.Text
                            Catch ex As NullReferenceException
                                Try
                                    DGVEditable.Rows(i).Cells("Concepte").Value = DGVEditable.Rows(i).Cells("Concepte").EditorControlResolved.Text
                                Catch ex2 As Exception
                                End Try
                            End Try
                        End If

                        Try
                            ' Capitalises the first letter, so "factura" becomes "Factura". An
                            ' empty concept makes Substring throw and is left as it is.
                            fila("Concepte") = fila("Concepte").ToString().Substring(0, 1).ToUpper() & fila("Concepte").ToString().Substring(1)
                        Catch ex As Exception
                        End Try
                    End If

                    Try
                        ' Every changed line gets the form date as dd/MM/yyyy text. Import is the
                        ' nonzero Debit or Credit with two decimals (12.5 gives "12.50"); when
                        ' both are nonzero Credit wins, and when both are zero Import is left
                        ' unchanged.
                        fila("Dates") = DtFecha.Value.ToString("dd/MM/yyyy")
                        If Not fila("Debit") Is DBNull.Value Then
                            If fila("Debit") <> 0 Then fila("Import") = Format(fila("Debit"), "0.00")
                        End If
                        If Not fila("Credit") Is DBNull.Value Then
                            If fila("Credit") <> 0 Then fila("Import") = Format(fila("Credit"), "0.00")
                        End If
                    Catch ex As Exception
                    End Try

                    ' teVenciments records whether any changed line carries a due date; below, it
                    ' decides whether the operation number is kept in ContOperacioTemp.
                    If Not fila("Venciment") Is DBNull.Value Then
                        If Not String.IsNullOrEmpty(CStr(fila("Venciment"))) Then teVenciments = True
                    End If
                    fila.EndEdit()
                ElseIf fila.RowState = DataRowState.Deleted Then
                    ' A deleted row's fields cannot be read, so the row is only ended. Reading one
                    ' throws DeletedRowInaccessibleException, which the outer Catch absorbs for
                    ' that row alone.
                    fila.EndEdit()
                End If
                fila = Nothing
            Catch ex As DeletedRowInaccessibleException
            End Try
        Next

        ApuntsMultimoneda()

        Try
            If DsMajorEdit.LlibreMajor.Rows.Count > 0 Then
                ' If only some rows carry the form date, or none do, row 0 is given it. This
                ' leaves the dataset with a change, so the save path runs and the bulk UPDATE
                ' below can spread the date to every line. When all rows already match, nothing is
                ' touched.
                If DsMajorEdit.LlibreMajor.Select("Dates='" & DtFecha.Value.ToString("dd/MM/yyyy") & "'", "").Length > 0 Then
                    If Not DsMajorEdit.LlibreMajor.Rows.Count = DsMajorEdit.LlibreMajor.Select("Dates='" & DtFecha.Value.ToString("dd/MM/yyyy") & "'", "").Length Then
                        DsMajorEdit.LlibreMajor.Rows(0)("dates") = DtFecha.Value.ToString("dd/MM/yyyy")
                    End If
                Else
                    DsMajorEdit.LlibreMajor.Rows(0)("dates") = DtFecha.Value.ToString("dd/MM/yyyy")
                End If
                DsMajorEdit.LlibreMajor.Rows(0).EndEdit()
            End If
        Catch ex As Exception
        End Try

        VerificarNumOp()

        If DsMajorEdit.HasChanges() Then
            Try
                ' Val keeps the leading number of the text, and InvariantCulture formats it
                ' without group separators, so "57" stays "57" and text without a number gives
                ' "0". The exercise name is escaped for the SQL built below.
                Dim operacio As String = Microsoft.VisualBasic.Val(TxtOp.Text).ToString(Globalization.CultureInfo.InvariantCulture)
                Dim exercici As String = MySqlHelper.EscapeString(GV.GVNomExercici)

                If Not String.IsNullOrEmpty(TxtOp.Text) And teVenciments Then ContOperacioTemp = CInt(TxtOp.Text)

                Try
                    ' If the adapter write fails, the method returns False before AcceptChanges,
                    ' so the rows keep their pending state and the SQL steps are skipped.
                    dtAdapter.Update(DsMajorEdit, "LlibreMajor")
                Catch ex As Exception
                    MsgBox("Error actualitzant Base de dades", MsgBoxStyle.OkOnly)
                    Return False
                End Try
                DsMajorEdit.AcceptChanges()

                Try
                    ' State and user are rewritten only while the operation number is editable.
                    ' Any line whose account description holds one of the unknown-account markers
                    ' forces the whole operation to Esborrany.
                    If Not TxtOp.ReadOnly And Not estat = "" Then
                        Try
                            If DsMajorEdit.LlibreMajor.Select("DescCompte = '**Compte desconegut**'", "").Length > 0 Then
                                estat = "Esborrany"
                            ElseIf DsMajorEdit.LlibreMajor.Select("DescCompte = '**Compte impost compres inexistent**'", "").Length > 0 Then
                                estat = "Esborrany"
                            ElseIf DsMajorEdit.LlibreMajor.Select("DescCompte = '**Compte impost vendes inexistent**'", "").Length > 0 Then
                                estat = "Esborrany"
                            End If
                        Catch ex As Exception
                        End Try

                        ' Sets user, state and date on every line of the operation in major, not
                        ' only on the rows changed in this session.
                        con.ExecutaInsert("Update major set Usuari='" & MySqlHelper.EscapeString(txtUsr.Text) & "',EstatOperacio='" & estat & "',dates='" & DtFecha.Value.ToString("dd/MM/yyyy") & "' Where operacio=" & operacio & " and (nomexercici='" & exercici & "' and idempresa=" & CStr(GV.GVIdEmpresa) & ")")
                    End If
                Catch ex As Exception
                End Try

                ' Copies the account and its description from each due date's journal line,
                ' matched by company, exercise, operation and line.
                sql = " update venciment v  left join major m on m.idempresa = v.idempresa and m.nomexercici = v.nomexercici and m.operacio = v.operacio and m.apunt = v.apunt  set v.compte = m.compte, v.descCompte = m.descCompte where v.idempresa = " & CStr(GV.GVIdEmpresa) & " and v.nomexercici = '" & exercici & "' and v.Operacio = " & operacio
                Try
                    con.ExecutaInsert(sql)
                Catch ex As Exception
                End Try

                ' Removes due dates whose journal line no longer exists, such as lines deleted in
                ' this save.
                sql = " delete venciment  from venciment  left join major on major.idempresa = venciment.idempresa and major.nomexercici = venciment.nomexercici and major.operacio = venciment.operacio and major.apunt = venciment.apunt  where venciment.idempresa = " & CStr(GV.GVIdEmpresa) & " and venciment.NomExercici = '" & exercici & "' and venciment.operacio = " & operacio & " and major.operacio is null "
                Try
                    con.ExecutaInsert(sql)
                Catch ex As Exception
                End Try

                ' Gives the due dates the same new line numbers before major is renumbered.
                sql = " update venciment  left join (    select  m1.apunt As apuntVell, count(m2.apunt) as apuntNou    from major m1    left join major m2 on m1.idempresa = m2.idempresa and m1.nomexercici = m2.nomexercici and m1.operacio = m2.operacio and m1.apunt >= m2.apunt    where m1.idEmpresa = " & CStr(GV.GVIdEmpresa) & " and m1.nomExercici = '" & exercici & "' and m1.operacio = " & operacio & "   group by m1.operacio, m1.apunt  ) mm2 on venciment.apunt = mm2.apuntVell  set venciment.apunt = mm2.apuntNou  where venciment.idempresa = " & CStr(GV.GVIdEmpresa) & " and venciment.nomExercici = '" & exercici & "' and venciment.operacio = " & operacio & " and venciment.apunt <> mm2.apuntNou "
                Try
                    con.ExecutaInsert(sql)
                Catch ex As Exception
                End Try

                sql = " update major  left join (    select  m1.apunt As apuntVell, count(m2.apunt) as apuntNou    from major m1    left join major m2 on m1.idempresa = m2.idempresa and m1.nomexercici = m2.nomexercici and m1.operacio = m2.operacio and m1.apunt >= m2.apunt    where m1.idEmpresa = " & CStr(GV.GVIdEmpresa) & " and m1.nomExercici = '" & exercici & "' and m1.operacio = " & operacio & "   group by m1.operacio, m1.apunt  ) mm2 on major.apunt = mm2.apuntVell  set major.apunt = mm2.apuntNou  where major.idempresa = " & CStr(GV.GVIdEmpresa) & " and major.nomExercici = '" & exercici & "' and major.operacio = " & operacio & " and major.apunt <> mm2.apuntNou "
                Try
                    con.ExecutaInsert(sql)
                Catch ex As Exception
                End Try

                NouActua = False
                guardat = True
                esDiari = True

                ' The form is cleared unless FlagBorrarL is set, and the due dates buffered in
                ' DsDivA are emptied.
                If Not FlagBorrarL Then netejaTot2()

                Try
                    If DsDivA.Venciments.Rows.Count > 0 Then DsDivA.Venciments.Clear()
                Catch ex As Exception
                End Try

                ' When FlagDiariG is set and TXTSQLCanvi holds a query, the viewer grid is
                ' reloaded with that query and shown, with its cost centre and currency columns
                ' following the current settings.
                If FlagDiariG Then
                    If Not TXTSQLCanvi.Text = "" Then
                        omplirDsOpesInca(TXTSQLCanvi.Text)
                        DGVisor.Visible = True
                        DGVisor.Columns("CentreCostDataGridViewTextBoxColumn").Visible = Rutines.getEstatCC()
                        DGVisor.Columns("MonedaDataGridViewTextBoxColumn").Visible = Rutines.GetIsMultiMoneda()
                    End If
                End If
                resultat = True
            Catch ex As DBConcurrencyException
                ' Exceptions not absorbed by the inner handlers end up here; after the message the
                ' method returns False.
                MsgBox("Error de concurrència en les dades que s'estan inserint", MsgBoxStyle.OkOnly)
                guardat = True
                esDiari = True
                resultat = False
            Catch ex As MySqlException
                MsgBox("Error actualitzant Base de dades, SQL erroni", MsgBoxStyle.OkOnly)
                guardat = True
                esDiari = True
                resultat = False
            End Try
        Else
            ' With no pending changes nothing is written and resultat stays False, but the viewer
            ' is still refreshed the same way as after a save.
            If FlagDiariG Then
                If Not TXTSQLCanvi.Text = "" Then
                    omplirDsOpesInca(TXTSQLCanvi.Text)
                    DGVisor.Visible = True
                    DGVisor.Columns("CentreCostDataGridViewTextBoxColumn").Visible = Rutines.getEstatCC()
                    DGVisor.Columns("MonedaDataGridViewTextBoxColumn").Visible = Rutines.GetIsMultiMoneda()
                End If
            End If
            guardat = True
            esDiari = True
        End If

        Return resultat
    End Function

End Class
