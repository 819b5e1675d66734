Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ClassesBd
Imports Congelar_Millora

Partial Public Class ImportacioExterior
    Inherits System.Windows.Forms.Form

#Region "Declaracio Variables"

#End Region

#Region "Funcions auxiliars (FiltrarVencimentV2)"

    'Inici funcions auxiliars
    Private Sub FiltrarVencimentV2(ByVal NumOp As String, ByVal NumNou As Integer)
        ' Counts each row of the operation in the same order as filesOp, so FlagDelete(i) and
        ' filesOp(i) always refer to the same due date.
        Dim i As Integer = 0
        Dim error_, c As String
        Dim contError As Integer
        Dim FlagDelete() As Boolean
        Dim Vencim As String
        Dim Id As Integer = 0
        error_ = ""
        contError = 0
        Vencim = ""
        ' With no imported due dates there is nothing to filter, and the column setup below is
        ' skipped as well.
        If ds.Tables("Venciment").Rows.Count = 0 Then
            Exit Sub
        End If
        ' The next Id is one past the highest Id already loaded in DSImportVenciment, or 0 if it
        ' has none. It is only computed when the import table lacks an Id column, so on a second
        ' call with that column present, Id stays 0.
        If Not ds.Tables("Venciment").Columns.Contains("Id") Then
            If Not DSImportVenciment.Venciment.Compute("Max(Id)", "") Is DBNull.Value Then
                Id = DSImportVenciment.Venciment.Compute("Max(Id)+1", "")
            End If
            ' These added columns let the loop assign Id, Divisa, DescCompte, FormaPagament, Apunt
            ' and VRecuperat, and test TipoRegistro, whatever the source file held.
            ds.Tables("Venciment").Columns.Add("id")
        End If
        If Not ds.Tables("Venciment").Columns.Contains("Divisa") Then
            ds.Tables("Venciment").Columns.Add("Divisa")
        End If
        If Not ds.Tables("Venciment").Columns.Contains("DescCompte") Then
            ds.Tables("Venciment").Columns.Add("DescCompte")
        End If
        If Not ds.Tables("Venciment").Columns.Contains("Credit") Then
            ds.Tables("Venciment").Columns.Add("Credit")
        End If
        If Not ds.Tables("Venciment").Columns.Contains("Debit") Then
            ds.Tables("Venciment").Columns.Add("Debit")
        End If

        If Not ds.Tables("Venciment").Columns.Contains("FormaPagament") Then
            ds.Tables("Venciment").Columns.Add("FormaPagament")
        End If
        If Not ds.Tables("Venciment").Columns.Contains("Apunt") Then
            ds.Tables("Venciment").Columns.Add("Apunt")
        End If
        If Not ds.Tables("Venciment").Columns.Contains("TipoRegistro") Then
            ds.Tables("Venciment").Columns.Add("TipoRegistro")
        End If
        If Not ds.Tables("Venciment").Columns.Contains("VRecuperat") Then
            ds.Tables("Venciment").Columns.Add("VRecuperat")
        End If

        ' Since an empty table already returned above, this status text is always shown.
        If ds.Tables("Venciment").Rows.Count > 0 Then
            LProces.Text = "Filtrant els venciments"
            LProces.Refresh()
        End If

        ' The operation number is matched first as quoted text, then as a bare number, and c keeps
        ' whichever quote worked for every later Select. For example, NumOp " 0 07" becomes "7",
        ' giving Operacio='7' and then Operacio=7.
        c = "'"
        If ds.Tables("Venciment").Select("Operacio='" & NumOp.Replace(" ", "").TrimStart("0") & "'", "").Length <= 0 Then
            c = ""
            ' If neither form matches any row, the operation has no due dates and nothing is
            ' changed.
            If ds.Tables("Venciment").Select("Operacio=" & NumOp.Replace(" ", "").TrimStart("0"), "").Length <= 0 Then
                Exit Sub
            End If

        End If
        'Recorregut del vencimnet.

        ReDim FlagDelete(ds.Tables("Venciment").Select("Operacio=" & c & NumOp.Replace(" ", "").TrimStart("0") & c, "").Length)
        ' A copy of each due date written into error_, for the incidents if the insert is refused.
        Dim pendents As DataTable = ds.Tables("Venciment").Clone()
        ' The rows as FlagDelete numbers them: rows deleted on the way leave a later Select shorter.
        Dim filesOp() As DataRow = ds.Tables("Venciment").Select("Operacio=" & c & NumOp.Replace(" ", "").TrimStart("0") & c, "")
        ' filesOp is fixed before the loop. Rows deleted inside it stay in the array in their
        ' Deleted state.
        For Each dr As DataRow In filesOp
            ' This runs once per ledger line of the operation: due dates that an earlier call already
            ' saved are skipped, as FiltrarVencimentSol skips them.
            If dr("VRecuperat") IsNot DBNull.Value Then
                ' Skipped rows still advance i, so the flags keep their positions.
                i = i + 1
                Continue For
            End If
            LProces.Refresh()
            PRellotge.Refresh()
            BEstat.Refresh()
            ' Payment codes 10 to 13 are kept as they are. Any other value, empty included, is
            ' rewritten as "20".
            Select Case dr("FormaPagament").ToString
                Case "10"
                Case "11"
                Case "12"
                Case "13"
                Case Else
                    'Traspàs de l'import del vencimetn al mateix registre
                    dr("FormaPagament") = "20"
            End Select
            Try
                'Poso el cas venciment recuperat
                dr("VRecuperat") = 1
            Catch ex As Exception
            End Try
            Try
                ' Going past the bar's Maximum throws, and that is ignored, so the bar simply
                ' stops at its end.
                Me.BEBProgres.Value = Me.BEBProgres.Value + 1
                Me.BEstat.Refresh()
            Catch ex As Exception
            End Try
            PRellotge.Refresh()
            Try
                If dr("DescCompte") IsNot DBNull.Value Then
                    ' Texts of 50 characters or more are cut to their first 49. For example, a
                    ' 60-character description keeps characters 0 to 48.
                    If dr("DescCompte").ToString.Length >= 50 Then
                        dr("DescCompte") = dr("DescCompte").ToString.Substring(0, 49)
                    End If
                End If
            Catch ex As Exception
            End Try
            Try
                If dr("Concepte") IsNot DBNull.Value Then
                    If dr("Concepte").ToString.Length >= 50 Then
                        dr("Concepte") = dr("Concepte").ToString.Substring(0, 49)
                    End If
                End If
            Catch ex As Exception
            End Try
            Try
                ' The account description is replaced by the chart's Designacio. An account
                ' missing from the chart, or an empty chart, gets the unknown-account marker
                ' instead.
                If DsImportPlaCompte.PlaCompte.Rows.Count > 0 Then
                    If DsImportPlaCompte.PlaCompte.Select("Compte='" & dr("Compte") & "'", "").Length <= 0 Then
                        dr("DescCompte") = "**Compte desconegut**"
                    Else
                        Try
                            dr("DescCompte") = DsImportPlaCompte.PlaCompte.Select("Compte='" & dr("Compte") & "'", "")(0)("Designacio")
                        Catch ex As Exception
                        End Try
                    End If
                Else
                    dr("DescCompte") = "**Compte desconegut**"
                End If
            Catch ex As Exception
            End Try
            ' Both branches renumber the row to NumNou with Apunt 0 and the shared Id. They differ
            ' only in this: the first converts IdEmpresa with CInt, and the second compares the
            ' raw value.
            If NumOp.Replace(" ", "").TrimStart("0") <> "" And NumOp.Replace(" ", "").TrimStart("0") <> "0" Then
                Try
                    If dr("Operacio").ToString.Replace(" ", "").TrimStart("0").ToLower() = NumOp.ToString.Replace(" ", "").TrimStart("0").ToLower() Then
                        dr("Operacio") = NumNou
                        dr("Apunt") = 0
                        dr("Id") = Id + 0
                        'Mirem si l'empresa forma part de la importació
                        If Not DsGral.Empreses.Select("Codi_Empresa=" & CInt(dr("IdEmpresa")), "").Length > 0 Then
                            incidenciaVenciment(dr, 1)
                            FlagDelete(i) = True
                        Else
                            If CInt(dr("IdEmpresa")) <> GlobalVars.GV.GVIdEmpresa Then
                                incidenciaVenciment(dr, 1)
                                FlagDelete(i) = True
                            Else
                                FlagDelete(i) = False
                            End If
                        End If
                        dr("Divisa") = 1
                    End If
                Catch ex As Exception
                End Try
            Else
                Try
                    If dr("Operacio").ToString.Replace(" ", "").TrimStart("0").ToLower() = NumOp.ToString.Replace(" ", "").TrimStart("0").ToLower() Then
                        dr("Operacio") = NumNou
                        dr("Apunt") = 0
                        dr("Id") = Id + 0

                        'Mirem si l'empresa forma part de la importació
                        If Not DsGral.Empreses.Select("Codi_Empresa=" & dr("IdEmpresa"), "").Length > 0 Then
                            incidenciaVenciment(dr, 1)
                            FlagDelete(i) = True
                        Else
                            If dr("IdEmpresa") <> GlobalVars.GV.GVIdEmpresa Then
                                incidenciaVenciment(dr, 1)
                                FlagDelete(i) = True
                            Else
                                FlagDelete(i) = False
                            End If
                        End If
                        dr("Divisa") = 1
                    End If
                Catch ex As Exception
                End Try
            End If
            ' A row of type "B" cancels an earlier due date with the same account, date and
            ' amount. A decimal comma in Import becomes a point, because filter expressions read
            ' numbers in the invariant format.
            If Not dr("TipoRegistro") Is DBNull.Value Then
                If dr("TipoRegistro") = "B" Then
                    Dim flagTrobat As Boolean
                    flagTrobat = False
                    Try
                        ' The first match treats Compte as a number and writes the date as
                        ' yyyy/MM/dd. If it finds nothing, the next attempt quotes Compte and uses
                        ' the default date text.
                        If DSImportVenciment.Venciment.Select("Compte=" & dr("Compte") & " AND (Data='" & CDate(dr("Data")).ToString("yyyy/MM/dd") & "' and Import=" & dr("Import").ToString.Replace(",", ".") & ")", "").Length > 0 Then
                            For Each d As Data.DataRow In DSImportVenciment.Venciment.Select("Compte=" & dr("Compte") & " AND (Data='" & CDate(dr("Data")).ToString("yyyy/MM/dd") & "' and Import=" & dr("Import").ToString.Replace(",", ".") & ")", "")
                                Try
                                    ' Only the first saved match is removed, from the database and
                                    ' from DSImportVenciment. The B row is then dropped either
                                    ' way.
                                    con.ExecutaInsert("Delete from venciment Where id=" & d("Id"))
                                    d.Delete()
                                    flagTrobat = True
                                    Exit For
                                Catch ex As Exception
                                End Try
                            Next
                            Try
                                dr.Delete()
                            Catch ex As Exception

                            End Try
                        Else
                            If DSImportVenciment.Venciment.Select("Compte='" & dr("Compte") & "' AND (Data='" & CDate(dr("Data")) & "' and Import=" & dr("Import").ToString.Replace(",", ".") & ")", "").Length > 0 Then
                                For Each d As Data.DataRow In DSImportVenciment.Venciment.Select("Compte='" & dr("Compte") & "' AND (Data='" & CDate(dr("Data")) & "' and Import=" & dr("Import").ToString.Replace(",", ".") & ")", "")
                                    Try
                                        con.ExecutaInsert("Delete from venciment Where id=" & d("Id"))
                                        d.Delete()
                                        flagTrobat = True
                                        Exit For
                                    Catch ex As Exception
                                    End Try
                                Next
                                Try
                                    dr.Delete()
                                Catch ex As Exception
                                End Try

                            Else
                                ' If nothing saved matches, the counterpart is sought among this
                                ' import's rows that are not type B. Amounts are compared here as
                                ' text.
                                If ds.Tables("Venciment").Select("(Compte='" & dr("Compte") & "' AND Data='" & dr("Data") & "') and (Import='" & dr("Import") & "' AND TipoRegistro<>'B')", "").Length > 0 Then
                                    Try
                                        Dim drAux As DataRow = ds.Tables("Venciment").Select("(Compte='" & dr("Compte") & "' AND Data='" & dr("Data") & "') and (Import='" & dr("Import") & "' AND TipoRegistro<>'B')", "")(0)
                                        ' If the counterpart was already queued for the insert,
                                        ' its text is cut out of error_. Both forms that
                                        ' GetValuesVenciment returns are tried, and the gap is
                                        ' left as a space.
                                        Vencim = GetValuesVenciment(drAux, True)
                                        If Not String.IsNullOrEmpty(error_) Then
                                            If error_.Contains(Vencim) Then
                                                error_ = error_.Replace(Vencim, " ")
                                                Vencim = ""
                                            Else
                                                Vencim = GetValuesVenciment(drAux, False)
                                                If error_.Contains(Vencim) Then
                                                    error_ = error_.Replace(Vencim, " ")
                                                    Vencim = ""
                                                Else
                                                    Vencim = GetValuesVenciment(drAux, False)
                                                    If error_.Contains(Vencim) Then
                                                        error_ = error_.Replace(Vencim, " ")
                                                        Vencim = ""
                                                    End If
                                                End If
                                            End If
                                        End If
                                        Try
                                            ' The counterpart is removed outright, not marked
                                            ' Deleted, and then the B row is deleted.
                                            ds.Tables("Venciment").Rows.Remove(ds.Tables("Venciment").Select("(Compte='" & dr("Compte") & "' AND Data='" & dr("Data") & "') and (Import='" & dr("Import") & "' AND TipoRegistro<>'B')", "")(0))
                                        Catch ex As Exception
                                        End Try
                                        dr.Delete()
                                    Catch ex As Exception
                                    End Try
                                Else
                                    If ds.Tables("Venciment").Select("(Compte='" & dr("Compte") & "' AND Data='" & dr("Data") & "') and (Import='" & dr("Import") & "' AND TipoRegistro<>'B')", "").Length > 0 Then
                                        Try
                                            ds.Tables("Venciment").Select("(Compte='" & dr("Compte") & "' AND Data='" & dr("Data") & "') and (Import='" & dr("Import") & "' AND TipoRegistro<>'B')", "")(0).Delete()
                                            dr.Delete()
                                        Catch ex As Exception
                                        End Try
                                    Else
                                        ' A B row with no counterpart anywhere stays marked as
                                        ' recovered and is flagged for removal at the end.
                                        Try
                                            dr("VRecuperat") = 1
                                        Catch ex As Exception
                                        End Try
                                        Try
                                        Catch ex As Exception
                                        End Try
                                        FlagDelete(i) = True
                                    End If
                                End If
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                End If
            End If

            Try
                ' Apunt is taken from the ledger line with the same operation and account. If
                ' there is none, the exception leaves Apunt at 0.
                dr("Apunt") = ds.Tables("LlibreMajor").Select("Operacio=" & NumOp & " AND Compte=" & dr("Compte"))(0)("Apunt")
            Catch ex As Exception
            End Try
            dr.EndEdit()
            ' When the shared ledger incident flag is set, the row gets back its original trimmed
            ' operation number. This way incident type 3 shows the source number, not NumNou, and
            ' the row is flagged for removal.
            If FlagInciMajorVenci = True Then
                Try
                    dr("Operacio") = NumOp.Replace(" ", "").TrimStart("0")
                Catch ex As Exception
                End Try
                dr.EndEdit()
                incidenciaVenciment(dr, 3)
                FlagDelete(i) = True
            End If
            dr.EndEdit()
            ' Each kept row becomes one tuple of the multi-row INSERT built in error_. A copy goes
            ' into pendents so it can be reported if the insert fails. When flagConteTipus is
            ' False, the row also leaves the table once queued.
            If FlagDelete(i) = False Then
                If dr.RowState <> DataRowState.Deleted Then
                    contError = contError + 1
                    ' A blank error_, including one left as spaces by a removed counterpart,
                    ' starts over with the False form. Later rows are appended with the True form.
                    If String.IsNullOrEmpty(error_.Replace(" ", "")) Then
                        Try
                            error_ = GetValuesVenciment(dr, False)
                            pendents.ImportRow(dr)
                            If flagConteTipus = False Then
                                dr.Delete()
                            End If
                        Catch ex As Exception
                        End Try
                    Else
                        Try
                            error_ = error_ + GetValuesVenciment(dr, True)
                            pendents.ImportRow(dr)
                            If flagConteTipus = False Then
                                dr.Delete()
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If
            End If
            ' Surviving rows get NumOp back, so later Selects by this operation number still find
            ' them.
            If dr.RowState <> DataRowState.Deleted Then dr("Operacio") = NumOp
            i = i + 1

        Next
        LProces.Text = "Guardant venciment"
        LProces.Refresh()
        ' All queued due dates are saved in a single statement, so a refusal rejects all of them
        ' together.
        If Not String.IsNullOrEmpty(error_.Replace(" ", "")) Then
            Try
                Dim strCaracter As String = error_.Replace(" ", "")
                ' A leading separator left after the spaces is dropped. For example, " ,(a),(b)"
                ' becomes "(a),(b)", because everything up to and including the first comma is
                ' cut.
                If strCaracter.Substring(0, 1) = "," Then
                    error_ = error_.Substring(error_.IndexOf(",") + 1)
                End If

                con.ExecutaInsert("Insert into venciment (id, compte, Data, Operacio, Apunt, Concepte, Debit, Credit, Xec, Clau, DescCompte, Divisa, Import, IdEmpresa, FormaPagament, NomExercici) Values" & error_)
                Try
                    ' After a successful insert, the first row still listed under this operation
                    ' is deleted.
                    ds.Tables("Venciment").Select("Operacio=" & c & NumOp.Replace(" ", "").TrimStart("0") & c, "")(0).Delete()
                Catch ex As Exception
                End Try
            Catch ex As Exception
                ' If the insert is refused, each copied row in pendents is handed to the incident
                ' list together with the statement text.
                VencimentsRefusatsAIncidencies(error_, pendents)
            End Try
            error_ = ""
        End If
        Try
            ' The flagged rows are deleted by their snapshot position, from the last to the first.
            ' The extra final slot of FlagDelete is never set, and rows already deleted fail
            ' quietly.
            For i = FlagDelete.Length - 1 To 0 Step -1
                If FlagDelete(i) = True Then
                    Try
                        filesOp(i).Delete()
                    Catch ex As Exception
                    End Try
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
