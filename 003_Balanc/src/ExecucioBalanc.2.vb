' Builds balance-sheet reports from the balance definition chosen on the form. visualitzaLlistat
' assembles the main query with muntarSql and, when it applies, a second query for the previous
' exercise or the budget. It passes both, with the form's settings, to a VisorBalanc, which is
' then shown, printed, exported or written as XBRL according to the tipusVIE requested.
' ImprimirEncadenat follows each balance's "Cadena" link, reloading the definition and calling
' visualitzaLlistat once per link. The methods share form fields such as txtSql, SubTxtSql,
' BEncadenat, Tipus3, Tipus4 and errorsMsg, and the typed dataset DsGral. Smaller helpers escape
' SQL literals, bound account codes, build masks, clamp comparison dates and save edits to Balanc.
Imports General
Imports ClassesBd
Imports GlobalVars
Imports System.Text.RegularExpressions

Partial Public Class ExecucioBalanc
    Inherits System.Windows.Forms.Form

#Region "Declaracions i Propietats"

#End Region

    ''' <summary>
    ''' Makes a value fit inside a single-quoted MySQL literal by doubling backslashes and single
    ''' quotes, so O'Neil becomes O''Neil; Nothing yields an empty string.
    ''' </summary>
    Private Shared Function escapaSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' The clause refers to the alias mj, so it can only be appended to queries that alias the
    ''' journal table as mj; with the box unchecked it adds nothing.
    ''' </summary>
    Private Function filtreObertura() As String
        Dim txt As String = ""
        'Si el check Sense obertura és seleccionat es treuen els saldos d'obertura
        If cbSenseObertura.Checked = True Then
            txt = " AND (mj.operacio<>0 AND mj.usuari<>'Obertura') "
        End If
        Return txt
    End Function

    ''' <summary>
    ''' Returns the highest account in placompte for the current company and exercise whose code
    ''' starts with the typed upper bound, with spaces removed. Max runs on the text form, so the
    ''' comparison is alphabetical: for prefix 57, 572 beats 5710000. If no account matches, Max
    ''' returns one NULL row, the Integer conversion throws, and the catch falls back to the typed
    ''' text.
    ''' </summary>
    Private Function MAXCompte() As Integer
        Call Log.Log.escriuLiniaLog("EXBAL", "MAXCompte")

        Dim dr As MySql.Data.MySqlClient.MySqlDataReader
        Dim codiMaxCompte As Integer = 0
        Try
            dr = con.executaSelect("Select Max(Cast(Compte as char)) From placompte Where (idempresa=" & GV.GVIdEmpresa & " And NomExercici='" & GV.GVNomExercici & "') and Substring(Cast(Compte as char),1," & TxtCompteMax.Text.Replace(" ", "").Length & ")='" & escapaSql(TxtCompteMax.Text.Replace(" ", "")) & "'")
            If dr.HasRows Then
                While dr.Read
                    codiMaxCompte = dr.GetValue(0)
                End While
            Else
                codiMaxCompte = TxtCompteMax.Text
            End If

        Catch ex As Exception
            codiMaxCompte = TxtCompteMax.Text
        End Try

        ' dr stays unassigned when executaSelect throws, hence the Nothing check; a failure while
        ' closing also falls back to the typed bound.
        Try
            If dr IsNot Nothing Then dr.Close()
        Catch ex As Exception
            codiMaxCompte = TxtCompteMax.Text
        End Try

        Return codiMaxCompte
    End Function

    ''' <summary>
    ''' col holds the selected balance id and every chained id already visited, so a loop in the
    ''' chain ends instead of repeating forever. txtNom doubles as the loop condition. Each pass
    ''' loads the balance whose id is BEncadenat and reports it. The pass also queues its Cadena
    ''' link, or clears txtNom to stop. Example: selected 1, BEncadenat 2, and balance 2 links to 3,
    ''' which links back to 2. The first pass reports 2 and queues 3; the second reports 3, finds 2
    ''' already in col and ends. The selected balance itself is not reported here.
    ''' </summary>
    Private Sub ImprimirEncadenat(tipus As tipusVIE)

        Call Log.Log.escriuLiniaLog("EXBAL", "ImprimirEncadenat")

        Dim ind As Integer = 0
        Dim col As New ArrayList
        col.Insert(ind, CBBalanc.SelectedValue.ToString)

        ind += 1
        col.Insert(ind, BEncadenat)
        ind += 1

        txtNom.Text = BEncadenat
        txtNom.Focus()
        Do While Not (txtNom.Text = "")

            If txtNom.Text <> "" Then
                Me.omplirBalanc("Select * From balanc Where IdEmpresa=" & GV.GVIdEmpresa & " And id=" & BEncadenat & "")

                If TXTCodiCCost.Text IsNot DBNull.Value Then
                    If String.IsNullOrEmpty(TXTCodiCCost.Text) = False Then
                        ' The stored cost centre is applied only if its code exists in
                        ' CentreCostos; otherwise the combo keeps its current value.
                        If DsGral.CentreCostos.FindByCodi(TXTCodiCCost.Text) IsNot Nothing Then
                            CbCentreCost.SelectedValue = TXTCodiCCost.Text
                        End If
                    End If
                End If
                ' Reads row 0, so omplirBalanc must have loaded the balance row.
                If DsGral.Balanc.Rows(0).Item("Cadena") IsNot DBNull.Value Then
                    If String.IsNullOrEmpty(DsGral.Balanc.Rows(0).Item("Cadena")) = False Then
                        BEncadenat = DsGral.Balanc.Rows(0).Item("Cadena")
                        If col.Contains(BEncadenat) = False Then
                            col.Insert(ind, BEncadenat)
                            ind += 1
                        Else
                            BEncadenat = ""
                        End If
                    Else
                        BEncadenat = ""
                    End If
                Else
                    BEncadenat = ""
                End If
                txtNom.Text = BEncadenat
                txtNom.Focus()
            End If
            visualitzaLlistat(tipus)

        Loop

    End Sub

    ''' <summary>
    ''' EndEdit on every row commits edits still pending in bound controls, so HasChanges sees them.
    ''' DTB.Update then writes the Balanc table, and AcceptChanges marks the rows unchanged so the
    ''' next save does not resend them.
    ''' </summary>
    Public Sub GuardaActuaDel()
        Call Log.Log.escriuLiniaLog("EXBAL", "GuardarActualDel")
        Dim inicial As Integer = 0
        For inicial = 0 To DsGral.Balanc.Rows.Count - 1
            DsGral.Balanc.Rows(inicial).EndEdit()
        Next
        If DsGral.HasChanges Then
            DTB.Update(DsGral, "Balanc")
            DsGral.AcceptChanges()
        End If
    End Sub

    Private Sub afegirFila()
        Call Log.Log.escriuLiniaLog("EXBAL", "afegirFila")

        With DsGral.Balanc
            ' Adds a row only to an empty table, so repeated calls never create a second row; the
            ' new row gets the current company id.
            If .Rows.Count = 0 Then
                .Rows.Add()
                .Rows(0).Item("IdEmpresa") = GV.GVIdEmpresa
                .Rows(0).EndEdit()
            End If
        End With
    End Sub

    ''' <summary>
    ''' With no mask typed and a level below 8, builds one ? per level, so level 3 gives ???. At
    ''' level 8, or with a typed mask, the text is returned as typed, even if empty.
    ''' </summary>
    Private Function getMascara() As String
        Dim mascaraPrefixada As String = txtMascara.Text()

        If (mascaraPrefixada = "" And nudNivell.Value < 8) Then
            For i As Integer = 1 To Convert.ToInt32(nudNivell.Value) Step 1
                mascaraPrefixada &= "?"
            Next
        End If

        Return mascaraPrefixada
    End Function

    ''' <summary>
    ''' Moves DataMin back one year and returns the later of that and dataIni, so the comparison
    ''' period never starts before the same day of the previous year.
    ''' </summary>
    Private Function getDataIniExerciciAnt(dataIni As DateTime) As DateTime
        Dim dataInicioAnt As DateTime = DateAdd(DateInterval.Year, -1, DataMin.Value)
        If dataInicioAnt > dataIni Then
            Return dataInicioAnt
        End If
        Return dataIni
    End Function
    ''' <summary>
    ''' Mirror of the start clamp: returns the earlier of DataMax minus one year and dataFi.
    ''' </summary>
    Private Function getDataFiExerciciAnt(dataFi As DateTime) As DateTime
        Dim dataFiAnt As DateTime = DateAdd(DateInterval.Year, -1, DataMax.Value)
        If dataFiAnt < dataFi Then
            Return dataFiAnt
        End If
        Return dataFi
    End Function

    Private Sub visualitzaLlistat(tipus As tipusVIE)
        Dim agrupaUltimNivell As Boolean = False
        Dim nivell As Integer = 0
        Dim bCentreCost As Boolean = False
        Dim codiCost = ""
        Dim bNivellSup As Boolean = True

        Try

            ' Limits the previous-exercise lookup to exercises that end before the start of the
            ' first row of Exercicis.
            If DatasetGral.Exercicis.Rows.Count > 0 Then
                dataExerciciActual = ""
                dataExerciciActual = " AND datafinal< cast('" & CDate(DatasetGral.Exercicis.Rows(0).Item("DataInici")).ToString("yyyy/MM/dd") & "' as char)"
            End If
            ' With no balance selected nothing is built or shown.
            If CBBalanc.SelectedIndex = -1 Then
                Exit Sub
            End If
            bNivellSup = True
            ' Only at level 8 does the upper-level checkbox count; every other level always
            ' includes upper levels.
            If nudNivell.Value = 8 Then
                bNivellSup = chkNivellSuperior.Checked
            End If
            'Obtenim el nivell seleccionat per l'usuari
            nivell = Convert.ToInt32(nudNivell.Value)

            agrupaUltimNivell = CBXSaltPagina.Checked

            ' Centre de cost agafant les dades del textbox
            If (CbCentreCost.Visible = True) And (CbCentreCost.Text <> "99999 - Sense centre de cost") Then
                codiCost = CbCentreCost.Text
            End If

            ' Tipus3 = 1 produces one report per row of Divises, each query filtered on that
            ' currency's Id and the viewer titled with NomMoneda.
            If Tipus3 = 1 Then
                'AMB AGRUPACIÓ PER MONEDA
                Dim dwRMoneda As DataRow
                For Each dwRMoneda In DsGral.Divises.Rows
                    'quan jo faig aquest proc la variable només agafa els valors del conjunt empresa nom exercici.
                    txtSql = muntarSql(" (mj.moneda=" & dwRMoneda("Id") & ") and ", GV.GVNomExercici, DataMin.Value.ToString("yyyy/MM/dd"), DataMax.Value.ToString("yyyy/MM/dd"), 0, bNivellSup)

                    ' A comparison query is built only when ExerciciAnterior succeeds and Tipus4
                    ' is 4 to 16. opcDates4 runs first because DTIniSub and DTFiSub are read right
                    ' after. Only the start date is clamped. Any failure leaves SubTxtSql empty,
                    ' so the report has no comparison data.
                    If ExerciciAnterior("Select Max(DataInici) as datainicial, Max(DataFinal) as dataFinal,Max(NomExercici) as NomExercici From exercicis Where (idempresa=" & GV.GVIdEmpresa & " and nomexercici<>'" & GV.GVNomExercici & "')" & dataExerciciActual) = True And (Tipus4 >= 4 And Tipus4 < 17) Then
                        opcDates4()
                        Try

                            SubTxtSql = muntarSql(" (mj.moneda=" & dwRMoneda("Id") & ") and ", DsGral.Tables("ExerciciAnterior").Rows(0).Item("NomExercici"), getDataIniExerciciAnt(DTIniSub).ToString("yyyy/MM/dd"), DTFiSub.ToString("yyyy/MM/dd"), 4, bNivellSup)
                        Catch ex As Exception
                            SubTxtSql = ""
                        End Try
                    ElseIf Tipus4 = 3 Then ' Si és pressupostari
                        ' Budget reports take one of three shapes. A chosen cost centre filters on
                        ' the code before the first space, matched as a prefix. The value 99999
                        ' sums Debit, Credit and the twelve monthly columns per account across all
                        ' centres and labels them 99999. With the cost-centre label hidden, all
                        ' budget rows are read.
                        If (LCCost.Visible = True) And (CbCentreCost.SelectedValue IsNot Nothing) Then
                            If CbCentreCost.SelectedValue <> 99999 Then
                                SubTxtSql = "Select * from pressupost Where " & compteTipus & " and (idempresa=" & GV.GVIdEmpresa & " AND NomExercici='" & GV.GVNomExercici & "') AND CentreCost like '" & escapaSql(CbCentreCost.Text.Split(" ")(0)) & "%'" & mascaTip
                            Else
                                SubTxtSql = "SELECT IdPressupost, Compte, DescCompte, NomExercici, IdEmpresa, Moneda, Canvi, sum(Debit) as  Debit, sum(Credit) as Credit,sum(`1`) as '1',sum(`2`) as '2',sum(`3`) as '3',sum(`4`) as '4',sum(`5`) as '5',sum(`6`) as '6',sum(`7`) as '7',sum(`8`) as '8',sum(`9`) as '9',sum(`10`) as '10',sum(`11`) as '11',sum(`12`) as '12',Dates, 99999 as CentreCost FROM pressupost Where " & compteTipus & " and (idempresa=" & GV.GVIdEmpresa & " AND NomExercici='" & GV.GVNomExercici & "') " & mascaTip & " group by compte"
                            End If
                        Else
                            SubTxtSql = "Select * from pressupost Where " & compteTipus & " and (idempresa=" & GV.GVIdEmpresa & " AND NomExercici='" & GV.GVNomExercici & "') " & mascaTip
                        End If
                    Else
                        SubTxtSql = ""
                    End If

                    Try
                        ' Unlike the single-report branch, this passes txtMascara unchanged rather
                        ' than getMascara, so no default mask is built per level.
                        Dim frmVisor As VisorBalanc = New VisorBalanc(con, nivell, Tipus2, Tipus4, TxtTitol.Text(), TxtPeu.Text(), txtSql, agrupaUltimNivell, DataMin.Value, DataMax.Value, TxtCompteMin.Text(), TxtCompteMax.Text(), txtMascara.Text(), txtDesignacio.Text(), TxtConcepte.Text(), Tipus3, SubTxtSql, _
                                                                  mostrarAnyAnt, dwRMoneda("NomMoneda"), codiCost, bNivellSup, NumericUpDownCC.Value.ToString)
                        If Not frmVisor Is Nothing Then
                            ' A viewer that is already disposed failed while building. The user
                            ' may call Show to surface the exception with both SQL strings, and
                            ' the Select below still runs.
                            If frmVisor.IsDisposed Then
                                Dim res2 As Object = MsgBox("No es pot visualitzar aquest llistat. Posi's en contacte amb el suport d'HermesG2." & vbNewLine & " Veure detall tècnic?", vbYesNo, "Error al crear llistat")
                                If (res2 = vbYes) Then
                                    Try
                                        frmVisor.Show()
                                    Catch ex As Exception
                                        MsgBox("Detall error: " & ex.Message & vbNewLine & vbNewLine & txtSql & vbNewLine & SubTxtSql, MsgBoxStyle.Exclamation)
                                    End Try
                                End If
                            End If
                            ' This branch has no xmlXBRL case; that request falls through to Show.
                            Select Case tipus
                                Case tipusVIE.veureLlistat
                                    frmVisor.Show()
                                Case tipusVIE.imprimir
                                    ImprimirRPT(frmVisor)
                                Case tipusVIE.exportar
                                    ExportarDadesCRV.exportaReport(frmVisor.CRVisor)
                                Case Else
                                    frmVisor.Show()
                            End Select
                        End If
                    Catch ex As Exception
                        ' Errors are stored in errorsMsg and the loop goes on with the next
                        ' currency.
                        errorsMsg = ex.Message

                    End Try
                Next dwRMoneda
            Else
                'SENSE AGRUPAR PER MONEDA
                txtSql = muntarSql("", GV.GVNomExercici, DataMin.Value.ToString("yyyy/MM/dd"), DataMax.Value.ToString("yyyy/MM/dd"), 0, bNivellSup)
                ' Here any Tipus4 of 4 or more qualifies for the previous-exercise comparison,
                ' with no upper limit.
                If ExerciciAnterior("Select Max(DataInici) as datainicial, Max(DataFinal) as dataFinal,Max(NomExercici) as NomExercici From exercicis Where idempresa=" & GV.GVIdEmpresa & " and nomexercici<>'" & GV.GVNomExercici & "'" & dataExerciciActual) = True And Tipus4 >= 4 Then
                    opcDates4()
                    Try
                        SubTxtSql = muntarSql("", DsGral.Tables("ExerciciAnterior").Rows(0).Item("NomExercici"), getDataIniExerciciAnt(DTIniSub).ToString("yyyy/MM/dd"), DTFiSub.ToString("yyyy/MM/dd"), 4, bNivellSup)
                    Catch ex As Exception
                        SubTxtSql = ""
                    End Try
                ElseIf Tipus4 = 3 Then ' Si és pressupostari
                    If (LCCost.Visible = True) And (CbCentreCost.SelectedValue IsNot Nothing) Then
                        If CbCentreCost.SelectedValue <> 99999 Then
                            SubTxtSql = "Select * from pressupost Where " & compteTipus & " and (idempresa=" & GV.GVIdEmpresa & " AND NomExercici='" & GV.GVNomExercici & "') AND CentreCost like '" & escapaSql(CbCentreCost.Text.Split(" ")(0)) & "%'" & mascaTip
                        Else
                            SubTxtSql = "SELECT IdPressupost, Compte, DescCompte, NomExercici, IdEmpresa, Moneda, Canvi, sum(Debit) as  Debit, sum(Credit) as Credit,sum(`1`) as '1',sum(`2`) as '2',sum(`3`) as '3',sum(`4`) as '4',sum(`5`) as '5',sum(`6`) as '6',sum(`7`) as '7',sum(`8`) as '8',sum(`9`) as '9',sum(`10`) as '10',sum(`11`) as '11',sum(`12`) as '12',Dates, 99999 as CentreCost FROM pressupost Where " & compteTipus & " and (idempresa=" & GV.GVIdEmpresa & " AND NomExercici='" & GV.GVNomExercici & "') " & mascaTip & " group by compte"
                        End If
                    Else
                        SubTxtSql = "Select * from pressupost Where " & compteTipus & " and (idempresa=" & GV.GVIdEmpresa & " AND NomExercici='" & GV.GVNomExercici & "') " & mascaTip
                    End If

                Else
                    SubTxtSql = ""
                End If

                Try
                    Dim maskDenContPr As String = getMascara()
                    Dim frmVisor As VisorBalanc = New VisorBalanc(con, nivell, Tipus2, Tipus4, TxtTitol.Text(), TxtPeu.Text(), txtSql, agrupaUltimNivell, DataMin.Value, DataMax.Value, TxtCompteMin.Text(), TxtCompteMax.Text(), _
                        maskDenContPr, txtDesignacio.Text(), TxtConcepte.Text(), Tipus3, SubTxtSql, mostrarAnyAnt, "", codiCost, bNivellSup, NumericUpDownCC.Value.ToString)

                    ' This branch also requires the viewer's flagOk before any output.
                    If Not frmVisor Is Nothing And (frmVisor.flagOk) Then
                        If frmVisor.IsDisposed Then
                            Dim res2 As Object = MsgBox("No es pot visualitzar aquest llistat. Posi's en contacte amb el suport d'HermesG2." & vbNewLine & " Veure detall tècnic?", vbYesNo, "Error al crear llistat")
                            If (res2 = vbYes) Then
                                Try
                                    frmVisor.Show()
                                Catch ex As Exception
                                    MsgBox("Detall error: " & ex.Message & vbNewLine & vbNewLine & txtSql & vbNewLine & SubTxtSql, MsgBoxStyle.Exclamation)
                                End Try
                            End If
                        End If
                        Select Case tipus
                            Case tipusVIE.veureLlistat
                                frmVisor.Show()
                            Case tipusVIE.imprimir
                                ImprimirRPT(frmVisor)
                            Case tipusVIE.exportar
                                ExportarDadesCRV.exportaReport(frmVisor.CRVisor)
                            Case tipusVIE.xmlXBRL
                                ' XBRL output exists only for single, non-currency reports and
                                ' uses the viewer's TaulaOriginal table.
                                generarFileXML(frmVisor, frmVisor.TaulaOriginal)
                            Case Else
                                frmVisor.Show()
                        End Select
                    End If
                Catch ex As Exception
                    errorsMsg = ex.Message
                End Try
            End If

        Catch ex As Exception
            ' Failures outside the inner blocks, including those from muntarSql or
            ' ExerciciAnterior, are only stored in errorsMsg; nothing is shown.
            errorsMsg = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Decomposes to FormD so accented letters split into base letter plus combining mark, drops
    ''' each NonSpacingMark, then recomposes. So à becomes a and ç becomes c. stIn must not be
    ''' Nothing, since Normalize is called on it directly.
    ''' </summary>
    Private Shared Function RemoveDiacritics(ByVal stIn As String) As String

        Dim stFormD As String = stIn.Normalize(System.Text.NormalizationForm.FormD)
        Dim sb As New System.Text.StringBuilder()

        For ich As Integer = 0 To stFormD.Length - 1
            Dim uc As System.Globalization.UnicodeCategory = System.Globalization.CharUnicodeInfo.GetUnicodeCategory(stFormD(ich))
            If (uc <> System.Globalization.UnicodeCategory.NonSpacingMark) Then
                sb.Append(stFormD(ich))
            End If
        Next

        Return (sb.ToString().Normalize(System.Text.NormalizationForm.FormC))

    End Function

End Class
