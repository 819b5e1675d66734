Imports System.Data
Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports GlobalVars.GV
Imports AjudesPetites.Valors
Imports BibliotecaFuncions.Funcions
Imports DataSetGeneral.DatasetGral
Imports Fitxers
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' A form for selecting maturity entries (venciment rows), either to print or export them or to
''' turn them into a bank remittance, and then mark them as issued. The filter boxes feed MuntarSql,
''' which builds the shared WHERE text in sql. retornaConsulta wraps that text in a SELECT, and
''' BtCarregar loads it into the grid through DTX. When an action runs, consultaCampsSel narrows the
''' query to the ticked rows and NumDiferentComptes fills dsTemp.Major and totalSeleccio with one
''' total per account, which importsToString turns into words for ImpFormatBancs. marcarXec can then
''' post journal entries into major and write Xec=1 back through DTX, and it always clears the form.
''' passarCon must run before the form is shown, because Shown uses Rutina and con.
''' </summary>
Public Class Remesa

    Dim con As UtilitatsBD
    Dim XtoLL As X2Lletra
    Dim Rutina As RutinesUtilitaris
    ''' <summary>
    ''' Scratch adapter reused by every read-only fill. Each fill replaces the previous instance, so
    ''' it holds no state between calls.
    ''' </summary>
    Dim dt As MySqlDataAdapter
    ''' <summary>
    ''' Adapter for the grid's venciment query, built in omplirXecs together with CBX. GuardarXec
    ''' writes the Xec changes back through it, so it depends on a load having happened first.
    ''' </summary>
    Dim DTX As MySqlDataAdapter
    Dim CBX As MySqlCommandBuilder
    ''' <summary>
    ''' Holds per-account totals of the ticked rows in its Major table. It is a scratch copy,
    ''' separate from the database major table that crearApuntMajor inserts into.
    ''' </summary>
    Dim dsTemp As New DsGeneral
    Dim sql As String = ""
    Dim SelBancs As ImpFormatBancs
    Dim VIE As Integer = 0
    Dim Total As Decimal = 0
    Dim consulta As String = ""
    Dim consultaGenAuto As String = ""
    ''' <summary>
    ''' Index-aligned with dsTemp.Major rows: entry i is the Import of row i. importsToString
    ''' depends on that alignment to pair each amount with its account.
    ''' </summary>
    Dim totalSeleccio As Double()
    ''' <summary>
    ''' When true, retornaConsulta lists explicit columns (summed if grouping) instead of *. Action
    ''' methods set it only while they build their query and then reset it, so the Load button
    ''' always gets *.
    ''' </summary>
    Dim generar As Boolean = False
    ''' <summary>
    ''' GrupG and textG carry the grouping choice and its text from the action methods into
    ''' ImpFormatBancs.
    ''' </summary>
    Dim GrupG As Boolean = False
    Dim textG As String = ""

    ''' <summary>
    ''' Must be called before the form is shown. Both helper objects are built on the same
    ''' connection that every query in this form uses.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As UtilitatsBD)
        con = connectar
        Rutina = New RutinesUtilitaris(connectar)
        XtoLL = New X2Lletra(connectar)
    End Sub

#Region "CALCULADORA"
    Dim Calculadora As Calculadora
    ''' <summary>
    ''' The Try absorbs the case where the calculator was never opened and Calculadora is still
    ''' Nothing.
    ''' </summary>
    Private Sub Transferencia_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Me.Calculadora.Close()
        Catch : End Try
    End Sub
    ''' <summary>
    ''' F5 opens the calculator and Ctrl+N clears the whole form, the same as the New toolbar
    ''' button.
    ''' </summary>
    Private Sub Transferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then obrirCalc()
        If e.Control Then
            If e.KeyCode = Keys.N Then
                netejaTot()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hide then Show brings an existing calculator forward. If Calculadora is Nothing, or was
    ''' disposed when the user closed it, Hide throws and the Catch creates and shows a new one.
    ''' </summary>
    Private Sub obrirCalc()
        Try
            Calculadora.Hide()
            Calculadora.Show()
        Catch : Calculadora = New Calculadora(Me) : Calculadora.Show() : End Try
    End Sub
#End Region

    Private Sub Transferencia_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Without a fiscal year, the date bounds and the account plan below have nothing to read,
        ' so the form closes straight away.
        If Rutina.HiHaExercici = False Then MsgBox("No hi ha Exercicis") : Close() : Return
        ' netejaTot runs before omplirDs and sets the date pickers from Rutina, which is why
        ' passarCon has to come first.
        netejaTot()
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        omplirDs()
        ' The combo is reset after the fill, so SelectedValue is Nothing unless the multi-currency
        ' branch below picks value 1. In that case MuntarSql falls back to Divisa=1 anyway.
        CbDivises.SelectedIndex = -1
        Text &= " - " & con.getNomEmpresa
        DataMin.Value = Rutina.donamDataMinExer
        DataMax.Value = Rutina.donamDataMaxExer
        Try
            DataXec.Value = GVDates
        Catch ex As Exception : Exit Sub : End Try
        Try
            If Rutina.GetIsMultiMoneda = True Then
                CbDivises.Enabled = True
                Try : CbDivises.SelectedValue = 1L : Catch ex As Exception : End Try
            Else
                CbDivises.Enabled = False
            End If
        Catch ex As Exception : Exit Sub : End Try
        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Calls MuntarSql first, so the filter always reflects the current boxes. The result starts
    ''' with the company filter, and callers append the id list, then GROUP BY, then ORDER BY.
    ''' </summary>
    Private Function retornaConsulta() As String
        Dim CampsVenciment As String, str As String = ""
        CampsVenciment = ""
        MuntarSql()
        If CBAgruparGeneracio.Checked Then
            If generar Then
                ' This grouped column list only works because the callers append " Group By
                ' compte". Debit, Credit and Import are summed per account with NULLs counted as
                ' 0. For example, debits 100 and NULL give 100.
                CampsVenciment = " Id,Compte,Data,Operacio,Apunt,Concepte,SUM(Coalesce(Debit,0)) as Debit,SUM(Coalesce(Credit,0)) as Credit,Xec,Clau,DescCompte,Divisa,SUM(Coalesce(Import,0)) as Import,IdEmpresa,FormaPagament "
            Else
                CampsVenciment = "*"
            End If
        Else
            If generar Then
                ' Same columns without aggregation. Coalesce turns a NULL Debit or Credit into 0,
                ' so generaOperacions can add the values without DBNull.
                CampsVenciment = " Id,Compte,Data,Operacio,Apunt,Concepte,Coalesce(Debit,0) as Debit,Coalesce(Credit,0) as Credit,Xec,Clau,DescCompte,Divisa,Import,IdEmpresa,FormaPagament "
            Else
                CampsVenciment = "*"
            End If
        End If
        If sql <> "" Then
            str = "Select " & CampsVenciment & " From venciment Where IdEmpresa=" & GVIdEmpresa & " And " & sql
        Else
            str = "Select " & CampsVenciment & " From venciment Where IdEmpresa=" & GVIdEmpresa
        End If
        Return str
    End Function
    ''' <summary>
    ''' Rebuilds the field sql from scratch on each call. As a side effect it sets cbxPaisTransfer
    ''' back to index 0, which is the value the action methods then pass to ImpFormatBancs.
    ''' </summary>
    Private Sub MuntarSql()
        Dim compteFormaPagament As String = ""
        Dim formaPagament As Integer = 11
        cbxPaisTransfer.SelectedIndex = 0
        formaPagament = 13
        ' Restricts results to accounts in the current company and year's plan whose formaPagament
        ' equals the fixed value above. This clause is always appended at the end, so sql is never
        ' empty when MuntarSql returns.
        compteFormaPagament = " (Compte in (Select compte From placompte Where (idempresa=" & GVIdEmpresa & " and nomexercici='" & GVNomExercici & "') and formaPagament=" & formaPagament & "))"
        If TxtCompte.Text <> "" Then
            ' Prefix match: "4300" becomes Compte Like'4300%'. Backslashes and quotes are doubled
            ' so the typed text stays inside the MySQL string literal.
            sql = " (Compte Like'" & TxtCompte.Text.Replace("\", "\\").Replace("'", "''") & "%') and " & compteFormaPagament
        Else
            sql = ""
        End If
        If RDData.Checked Then
            If sql <> "" Then
                ' Data is text laid out as dd/mm/yyyy. Characters 7-10, 4-5 and 1-2 are rejoined
                ' as yyyy-mm-dd so it can be cast and compared with the pickers. The parenthesis
                ' opened here is closed at the end of the next line.
                sql = sql & " And (Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date) Between cast('" & DataMin.Value.ToString("yyyy/MM/dd") & "' as date) AND cast('" & DataMax.Value.ToString("yyyy/MM/dd") & "'as date)"
                sql = sql & " OR Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date) Between cast('" & DataMin.Value.ToString("yyyy/MM/dd") & "' as date) AND cast('" & DataMax.Value.ToString("yyyy/MM/dd") & "' as date))"
            Else
                sql = "(Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date) Between cast('" & DataMin.Value.ToString("yyyy/MM/dd") & "' as date) AND cast('" & DataMax.Value.ToString("yyyy/MM/dd") & "' as date)"
                sql = sql & " OR Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date) Between cast('" & DataMin.Value.ToString("yyyy/MM/dd") & "' as date) AND cast('" & DataMax.Value.ToString("yyyy/MM/dd") & "' as date))"
            End If
        End If
        ' Chooses the side of the entry: only non-zero debits or only non-zero credits. With
        ' neither checked, both sides pass. netejaTot always ticks the debit side again.
        If RDDebit.Checked Then
            If sql <> "" Then
                sql = sql & " and (Debit<>0 and Debit Is Not Null) "
            Else
                sql = " (Debit<>0 and Debit Is Not Null) "
            End If
        ElseIf RDCredit.Checked Then
            If sql <> "" Then
                sql = sql & " And (Credit<>0 and Credit IS NOT NULL)"
            Else
                sql = " (Credit<>0 and Credit IS NOT NULL)"
            End If
        Else
        End If
        ' With no currency selected (the single-currency case), the query still limits itself to
        ' currency 1.
        If CbDivises.SelectedValue IsNot Nothing Then
            If sql <> "" Then
                sql = sql & " AND Divisa=" & CbDivises.SelectedValue
            Else
                sql = " Divisa=" & CbDivises.SelectedValue
            End If
        Else
            If sql <> "" Then
                sql = sql & " AND Divisa=1 "
            Else
                sql = " Divisa=1 "
            End If
        End If
        ' Pending means Xec is 0 or NULL, and issued means Xec=1. The "all" option adds no
        ' condition.
        If RbPendent.Checked Then
            If sql <> "" Then
                sql = sql & " AND (Xec=0 or Xec is null)"
            Else
                sql = "(Xec=0 or Xec is null)"
            End If
        ElseIf RbEmes.Checked Then
            If sql <> "" Then : sql = sql & " AND (Xec=1) "
            Else : sql = "Xec=1" : End If
        ElseIf RbTots.Checked Then
        End If
        If sql <> "" Then
            sql = sql & " AND " & compteFormaPagament
        Else
            sql = compteFormaPagament
        End If
    End Sub
    ''' <summary>
    ''' Returns " AND id=a or id=b ..." for every ticked row with a non-null Import. Each Xec branch
    ''' applies the same test, so issued rows can be selected again. If nothing is ticked it returns
    ''' "", which leaves the query unnarrowed, so callers check MirarSiMarcats first.
    ''' </summary>
    Public Function consultaCampsSel() As String
        Dim str As String = ""
        For i = 0 To DgVisor.Rows.Count - 1
            ' ImprimirXec holds CheckState values, so comparing with 1 means Checked.
            If Not DgVisor.Rows(i).Cells("ImprimirXec").Value Is DBNull.Value Then
                If DgVisor.Rows(i).Cells("Xec").Value Is DBNull.Value Then
                    If DgVisor.Rows(i).Cells("ImprimirXec").Value = 1 Then
                        If Not DgVisor.Rows(i).Cells("Import").Value Is DBNull.Value Then
                            If str <> "" Then
                                str = str & " or id=" & DgVisor.Rows(i).Cells("id").Value
                            Else
                                str = " AND id=" & DgVisor.Rows(i).Cells("id").Value
                            End If
                        End If
                    End If
                ElseIf DgVisor.Rows(i).Cells("Xec").Value = 0 Or DgVisor.Rows(i).Cells("Xec").Value = False Then
                    If DgVisor.Rows(i).Cells("ImprimirXec").Value = 1 Then
                        If Not DgVisor.Rows(i).Cells("Import").Value Is DBNull.Value Then
                            If str <> "" Then
                                str = str & " or id=" & DgVisor.Rows(i).Cells("id").Value
                            Else
                                str = " AND id=" & DgVisor.Rows(i).Cells("id").Value
                            End If
                        End If
                    End If
                ElseIf DgVisor.Rows(i).Cells("Xec").Value = 1 Or DgVisor.Rows(i).Cells("Xec").Value = True Then
                    If DgVisor.Rows(i).Cells("ImprimirXec").Value = 1 Then
                        If Not DgVisor.Rows(i).Cells("Import").Value Is DBNull.Value Then
                            If str <> "" Then
                                str = str & " or id=" & DgVisor.Rows(i).Cells("id").Value
                            Else
                                str = " AND id=" & DgVisor.Rows(i).Cells("id").Value
                            End If
                        End If
                    End If
                End If
            End If
        Next
        ' Refreshes the per-account totals every time the selection query is built, so
        ' importsToString sees the same ticked rows.
        NumDiferentComptes()
        ' With more than one id, the leading " AND " (five characters) is removed and the list is
        ' parenthesised. For example, " AND id=4 or id=9" becomes " AND (id=4 or id=9)", so the
        ' ORs stay inside the rest of the WHERE clause.
        If str.Contains(" or ") Then str = " AND (" & str.Substring(5) & ")"
        Return str
    End Function
    ''' <summary>
    ''' Groups the ticked rows by Compte in dsTemp.Major, adding the Credit column when the credit
    ''' side is selected and Debit otherwise. For example, two rows on one account with 100.00 and
    ''' 50.25 produce one row with Import 150.25.
    ''' </summary>
    Public Sub NumDiferentComptes()
        Dim rowx As Integer = 0, cuenta As Integer = 0
        dsTemp.Clear()
        For i = 0 To DgVisor.Rows.Count - 1
            If Not DgVisor.Rows(i).Cells("ImprimirXec").Value Is DBNull.Value Then
                If DgVisor.Rows(i).Cells("ImprimirXec").Value = 1 Then
                    Try
                        cuenta = DgVisor.Rows(i).Cells("Compte").Value()
                        ' Compte is concatenated into the filter unquoted, which works because it
                        ' is read into an Integer first. A non-numeric account throws, and each
                        ' such row shows an error message.
                        If dsTemp.Major.Select("Compte=" & cuenta, "").Length > 0 Then
                            dsTemp.Major.Select("Compte=" & cuenta, "")(0).Item("Import") += parsejaImport(DgVisor.Rows(i).Cells(If(RDCredit.Checked, "Credit", "Debit")).Value)
                            dsTemp.Major.Select("Compte=" & cuenta, "")(0).EndEdit()
                        Else
                            ' The values are positional: Compte goes in the sixth column and the
                            ' amount in the nineteenth. This list has to follow the column order
                            ' of the Major table.
                            dsTemp.Major.Rows.Add(0, Nothing, Nothing, Nothing, Nothing, cuenta, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
                             Nothing, parsejaImport(DgVisor.Rows(i).Cells(If(RDCredit.Checked, "Credit", "Debit")).Value), Nothing).EndEdit()
                        End If
                    Catch ex As Exception
                        MsgBox("Error comptes")
                    End Try
                End If
            End If
        Next
        ' The array is rebuilt to match the table row count, so with no ticked rows it becomes
        ' empty rather than Nothing.
        ReDim totalSeleccio(dsTemp.Major.Rows.Count - 1)
        For i = 0 To dsTemp.Major.Rows.Count - 1
            totalSeleccio(i) = dsTemp.Major.Rows(i).Item("Import")
        Next
    End Sub
    ''' <summary>
    ''' The space key opens the account lookup, and it is swallowed so no space reaches the box.
    ''' </summary>
    Private Sub TxtCompte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCompte.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = Chr(0) : ajudacompte()
        End If
    End Sub
    Private Sub TxtDescCompte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescCompte.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = Chr(0) : ajudacompte()
        End If
    End Sub
    ''' <summary>
    ''' Expands a dot shorthand in the account code when the box loses focus, through afegirZeros.
    ''' </summary>
    Private Sub TxtCompte_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompte.LostFocus
        If TxtCompte.Text <> "" Then afegirZeros()
    End Sub

    ''' <summary>
    ''' Checking the date option enables the pickers. Only netejaTot disables them again.
    ''' </summary>
    Private Sub RDData_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RDData.CheckStateChanged
        If RDData.Checked Then
            DataMin.Enabled = True
            DataMax.Enabled = True
            DataMin.TabStop = True
            DataMax.TabStop = True
        End If
    End Sub
    Private Sub RDData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RDData.Click
        If RDData.Checked Then
            DataMin.Enabled = True
            DataMax.Enabled = True
            DataMin.TabStop = True
            DataMax.TabStop = True
        End If
    End Sub
    ''' <summary>
    ''' Fills the description from the loaded plan, but only when the code parses as a number and
    ''' exists in DsGral.PlaCompte.
    ''' </summary>
    Private Sub TxtDescCompte_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescCompte.GotFocus
        Dim compteNum As Long
        If TxtCompte.Text.Replace(" ", "") <> "" AndAlso Long.TryParse(TxtCompte.Text.Replace(" ", ""), compteNum) Then '-> no està buit
            If Not DsGral.PlaCompte.FindByCompte(compteNum) Is Nothing Then
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(compteNum).Designacio
            End If
        End If
    End Sub
    Private Sub BtAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAjuda.Click
        ajudacompte()
    End Sub
    Private Sub BtVisualitzar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtVisualitzar.Click, TbtVisualitzar.Click
        ' The action buttons do nothing while the grid is empty.
        If DgVisor.RowCount > 0 Then Visualitzar()
    End Sub
    Private Sub BtImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimir.Click, TBTImprimir.Click
        If DgVisor.RowCount > 0 Then Imprimir()
    End Sub
    Private Sub BtExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtExportar.Click, TbtExportar.Click
        If DgVisor.RowCount > 0 Then Exportar()
    End Sub
    Private Sub TbtNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbtNou.Click
        netejaTot()
    End Sub
    Private Sub BtCarregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCarregar.Click
        omplirXecs(retornaConsulta())
    End Sub
    ''' <summary>
    ''' Handles clicks on the tick column only. Exceptions are swallowed, which covers clicks that
    ''' fall outside a data row.
    ''' </summary>
    Private Sub DgVisor_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgVisor.CellContentClick
        Try
            Dim nomColumna As String = DgVisor.Columns(e.ColumnIndex).Name
            If nomColumna = "Compte" Then
            ElseIf nomColumna = "ImprimirXec" Then
                Dim cela As DataGridViewCell = DgVisor.Rows(e.RowIndex).Cells(e.ColumnIndex)
                DgVisor.EndEdit()
                ' Mono stores a Boolean and stores it again when the cell is left: the edit ends here and
                ' the row takes the CheckState that marcarTot gives (drawn ticked, equal to 1 or 0).
                If TypeOf cela.Value Is Boolean Then cela.Value = If(CBool(cela.Value), CheckState.Checked, CheckState.Unchecked)
                ' Any single tick change while "select all" is on clears that box. Otherwise the
                ' loop below turns it on only if every row is ticked.
                If CBXSeleccionarTot.Checked Then
                    CBXSeleccionarTot.Checked = False
                Else
                    Dim i As Integer, trobat As Boolean = True
                    While i < DgVisor.Rows.Count And trobat
                        ' Unchecked (0) converts to False, so the loop stops at the first unticked
                        ' row.
                        trobat = DgVisor.Rows(i).Cells("ImprimirXec").Value
                        i += 1
                    End While
                    If trobat Then
                        CBXSeleccionarTot.Checked = True
                    Else
                        CBXSeleccionarTot.Checked = False
                    End If
                End If
                ' The running total is recomputed from scratch after every tick change.
                TxtTSaldo.Text = totalGraellaMarcats.ToString("N2")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BTREfAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTREfAjuda.Click
        Try
            ' Opens the help page for this form. Any failure to open it is ignored.
            Dim formAjuda00 = New AjudaRef.ReferenciaAplicacio("Remesa.rtf")
            formAjuda00.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CBXSeleccionarTot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBXSeleccionarTot.Click
        ' Applies the box's new state to every row, then recomputes the total shown.
        If CBXSeleccionarTot.Checked Then marcarTot() Else desmarcarTot()
        TxtTSaldo.Text = totalGraellaMarcats.ToString("N2")
    End Sub
    ''' <summary>
    ''' Adds Debit minus Credit over the ticked rows, rounding to 2 places at each step, and returns
    ''' the absolute value. Ticked rows with debit 120.00 and credit 20.50 give 99.50, and a single
    ''' credit of 30 gives 30.
    ''' </summary>
    Private Function totalGraellaMarcats() As Double
        Dim total As Double = 0
        Dim i As Integer = 0
        For i = 0 To DgVisor.Rows.Count - 1
            If DgVisor.Rows(i).Cells("ImprimirXec").Value = 1 Then
                total = Math.Round(total + parsejaImport(DgVisor.Rows(i).Cells("Debit").Value) - parsejaImport(DgVisor.Rows(i).Cells("Credit").Value), 2)
            End If
        Next
        Return Math.Abs(total)
    End Function
    ''' <summary>
    ''' DBNull, empty or unparsable values count as 0. Parsing follows the current culture.
    ''' </summary>
    Private Function parsejaImport(ByVal d As Object) As Double
        Dim suma As Double = 0
        Try : suma = Double.Parse(d) : Catch ex As Exception : End Try
        Return Math.Round(suma, 2)
    End Function
    Private Sub marcarTot()
        Try
            For i = 0 To DgVisor.Rows.Count - 1
                ' Stores CheckState rather than Boolean, so the comparisons with 1 elsewhere see
                ' Checked as 1.
                DgVisor.Rows(i).Cells("ImprimirXec").Value = CheckState.Checked
            Next
            CBXSeleccionarTot.Checked = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub desmarcarTot()
        Try
            For i = 0 To DgVisor.Rows.Count - 1
                DgVisor.Rows(i).Cells("ImprimirXec").Value = CheckState.Unchecked
            Next
            CBXSeleccionarTot.Checked = False
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The generation text is only editable and visible while grouping is on, and Visualitzar,
    ''' Imprimir and Exportar refuse to run with grouping on and that text blank.
    ''' </summary>
    Private Sub CBAgruparGeneracio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBAgruparGeneracio.CheckedChanged
        If CBAgruparGeneracio.Checked Then
            TXTTextGeneracio.Enabled = True
            TXTTextGeneracio.Visible = True
        Else
            TXTTextGeneracio.Enabled = False
            TXTTextGeneracio.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the selection query, shows it through ImpFormatBancs in mode 1, then offers to mark
    ''' the rows as issued. marcarXec always clears the form at the end.
    ''' </summary>
    Sub Visualitzar()
        Dim str As String = "", impresora As ImpFormatBancs
        If MirarSiMarcats() = False Then MsgBox("No hi ha cap efecte marcat") : Exit Sub
        If CBAgruparGeneracio.Checked Then
            If TXTTextGeneracio.Text.Replace(" ", "") = "" Then
                MsgBox("El text de generació es necessari per que la casella d'agrupació està marcada")
                str = ""
                Exit Sub
            Else
                GrupG = True
                str = " Group By compte "
                textG = TXTTextGeneracio.Text
            End If
        Else
            GrupG = False
            str = ""
            textG = ""
        End If
        ' generar is true only while this query is built, so the grouped column list matches the
        ' GROUP BY added below. It is reset straight afterwards.
        If GrupG Then generar = True Else generar = False
        consulta = retornaConsulta() : consulta &= consultaCampsSel() : generar = False
        ' The order is required: consultaCampsSel has to run before importsToString, so the words
        ' come from the current ticked rows.
        impresora = New ImpFormatBancs(con, cbxPaisTransfer.SelectedIndex, 1, consulta & str & " order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", importsToString(), DataXec.Value, False, CBAgruparGeneracio.Checked, textG, 2, 0, 0)
        impresora.ShowDialog()
        marcarXec()
        impresora.Dispose()
        impresora = Nothing
    End Sub
    ''' <summary>
    ''' Same flow as Visualitzar, but passes mode 2 and disposes the dialog before asking to mark
    ''' the rows.
    ''' </summary>
    Sub Imprimir()
        Dim str As String = "", impresora As ImpFormatBancs

        If MirarSiMarcats() = False Then MsgBox("No hi ha cap efecte marcat") : Exit Sub
        If CBAgruparGeneracio.Checked Then
            If TXTTextGeneracio.Text.Replace(" ", "") = "" Then
                MsgBox("El text de generació es necessari per que la casella d'agrupació està marcada")
                str = ""
                Exit Sub
            Else
                GrupG = True
                str = " Group By compte "
                textG = TXTTextGeneracio.Text
            End If
        Else
            GrupG = False
            str = ""
            textG = ""
        End If
        If GrupG Then generar = True Else generar = False
        consulta = retornaConsulta() : consulta &= consultaCampsSel() : generar = False
        impresora = New ImpFormatBancs(con, cbxPaisTransfer.SelectedIndex, 2, consulta & str & " order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", importsToString(), DataXec.Value, False, CBAgruparGeneracio.Checked, textG, 2, 0, 0)
        impresora.ShowDialog()
        Try
            impresora.Dispose()
        Catch ex As Exception : End Try
        marcarXec()
    End Sub
    ''' <summary>
    ''' Same flow as Visualitzar with mode 3.
    ''' </summary>
    Sub Exportar()
        Dim str As String = "", imprimir As ImpFormatBancs

        If MirarSiMarcats() = False Then MsgBox("No hi ha cap efecte marcat") : Exit Sub
        If CBAgruparGeneracio.Checked Then
            If TXTTextGeneracio.Text.Replace(" ", "") = "" Then
                MsgBox("El text de generació es necessari per que la casella d'agrupació està marcada")
                str = ""
                Exit Sub
            Else
                GrupG = True
                str = " Group By compte "
                textG = TXTTextGeneracio.Text
            End If
        Else
            GrupG = False
            str = ""
            textG = ""
        End If
        If GrupG Then generar = True Else generar = False
        consulta = retornaConsulta()
        consulta &= consultaCampsSel() : generar = False
        imprimir = New ImpFormatBancs(con, cbxPaisTransfer.SelectedIndex, 3, consulta & str & " order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", importsToString(), DataXec.Value, False, CBAgruparGeneracio.Checked, textG, 2, 0, 0)
        imprimir.ShowDialog()
        marcarXec()
        imprimir.Dispose()
    End Sub
    ''' <summary>
    ''' Sends the report in the viewer to the printer chosen in the dialog: its page range, copies
    ''' and collation, on A4 with automatic paper source. Cancelling or any error prints nothing.
    ''' </summary>
    Private Sub ImprimirRPT(ByRef Visor As ImpVisorXecs)
        Try
            If PrintDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim PrinterName As String
                Dim FromPage As Integer
                Dim ToPage As Integer
                Dim Collate As Boolean
                Dim Copies As Integer
                PrinterName = PrintDialog.PrinterSettings.PrinterName
                FromPage = PrintDialog.PrinterSettings.FromPage
                ToPage = PrintDialog.PrinterSettings.ToPage
                Collate = PrintDialog.PrinterSettings.Collate
                Copies = PrintDialog.PrinterSettings.Copies
                Visor.ImpXec1.PrintOptions.PrinterName = PrinterName
                Visor.ImpXec1.PrintOptions.PaperSize = PaperSize.PaperA4
                Visor.ImpXec1.PrintOptions.PaperSource = PaperSource.Auto
                Visor.ImpXec1.PrintToPrinter(Copies, Collate, FromPage, ToPage)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each per-account total is written out in words and followed by "#" and its account,
    ''' index-aligned with dsTemp.Major. If a conversion throws, the loop stops and the remaining
    ''' entries stay Nothing.
    ''' </summary>
    Function importsToString() As String()
        Dim i As Integer = 0
        Dim s(totalSeleccio.Length - 1) As String
        For i = 0 To totalSeleccio.Length - 1
            Try
                s(i) = XtoLL.dec2Lletres(totalSeleccio(i))
                s(i) &= "#" & dsTemp.Major.Rows(i).Item("Compte")
            Catch ex As Exception : Exit For : End Try
        Next
        Return s
    End Function
    ''' <summary>
    ''' Replaces a dot with enough zeros to reach 8 characters. For example, "43.1" (length 4) gets
    ''' 9-4 = 5 zeros and becomes "43000001". Text without a dot is left unchanged.
    ''' </summary>
    Sub afegirZeros()
        Dim str As String = ""
        Dim i As Integer
        For i = 0 To 7 - (TxtCompte.Text.Length - 1)
            str &= 0
        Next
        TxtCompte.Text = TxtCompte.Text.Replace(".", str)
    End Sub
    ''' <summary>
    ''' Resets the grid data, filters, flags and totals to their starting state: debit side, no date
    ''' filter, no grouping. It also empties consultaGenAuto, so entry generation needs a fresh
    ''' remittance.
    ''' </summary>
    Sub netejaTot()
        DsTaulesGral.Venciment.Clear()
        TxtCompte.Text = ""
        TxtDescCompte.Text = ""
        CbDivises.SelectedIndex = -1
        ' totalSeleccio is Nothing until the first selection, so clearing it is allowed to fail.
        Try : System.Array.Clear(totalSeleccio, 0, totalSeleccio.Length) : Catch ex As Exception : End Try
        VIE = 0
        sql = "" : consulta = "" : consultaGenAuto = ""
        TXTTextGeneracio.Text = ""
        RDDebit.Checked = True
        TxtTSaldo.Text = ""
        RDData.Checked = False
        DataMin.Enabled = False
        DataMax.Enabled = False
        DataMin.TabStop = False
        DataMax.TabStop = False
        CBAgruparGeneracio.Checked = False
        TXTTextGeneracio.Enabled = False
        TXTTextGeneracio.Visible = False
        GrupG = False : textG = ""
        CBXSeleccionarTot.Checked = False
        Total = 0
        cbxPaisTransfer.SelectedIndex = 0
        TxtCompte.Focus()
        DataMin.Value = Rutina.donamDataMinExer
        DataMax.Value = Rutina.donamDataMaxExer
    End Sub
#Region "Emissio"
    'marca efectes com a emesos
    Sub marcarXec()
        ' Asks whether to mark the ticked rows as issued. If yes, it first tries to post entries
        ' through generaOperacions and then sets Xec=1 and saves. The form is cleared whatever the
        ' answers.
        Dim i As Integer = 0, generaOper As Integer = 0
        generaOper = MsgBox("Marcar efectes com a emesos?", MsgBoxStyle.YesNo)
        If generaOper = MsgBoxResult.Yes Then
            'generem els apunts abans de marcar els xecs com a emesos
            Dim error1 As Boolean = False
            Dim gOperacions As New frmGeneraApunts
            ' If the entry dialog is cancelled, error1 stays False and the rows are marked issued
            ' without posting any entries.
            If gOperacions.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If DSGenAuto.Bancs.Rows.Count > 0 Then

                    If Not IsDBNull(DSGenAuto.Bancs.Rows(0).Item("ComptePlaCompte")) Then
                        If Not String.IsNullOrEmpty(DSGenAuto.Bancs.Rows(0).Item("ComptePlaCompte")) Then
                            ' consultaGenAuto and the bank row in DSGenAuto.Bancs are only
                            ' prepared by generarEfecteRebut. After the other actions this check
                            ' fails and the user is asked whether to mark the rows anyway.
                            If consultaGenAuto <> "" Then
                                DSGenAuto.Venciments.Clear()
                                dt = New MySqlDataAdapter(consultaGenAuto, con.myCon)
                                dt.Fill(DSGenAuto, "Venciments")
                                If DSGenAuto.Venciments.Rows.Count > 0 Then
                                    generaOperacions(gOperacions.ajuntar) 'generar apunts
                                Else : MsgBox("No s'ha carregat dades de Venciments") : error1 = True : End If
                            Else : MsgBox("No s'ha carregat dades de Venciments") : error1 = True : End If
                        Else : MsgBox("S'ha d'emplenar la informació del compte del pla de comptes corresponent a Fitxers > Bancs") : error1 = True : End If
                    Else : MsgBox("S'ha d'emplenar la informació del compte del pla de comptes corresponent a Fitxers > Bancs") : error1 = True : End If
                Else : MsgBox("No s'ha pogut recuperar les dades del banc seleccionat") : error1 = True : End If
            End If

            'No s'han pogut generar els apunts
            If error1 Then
                generaOper = MsgBox("No s'ha pogut generar les operacions automàticament, marcar xecs com a emesos igualment?", MsgBoxStyle.YesNo)
                If generaOper = MsgBoxResult.Yes Then
                    For i = 0 To DgVisor.Rows.Count - 1
                        ' Marks rows in the grid cells. GuardarXec then pushes these edits to the
                        ' database.
                        If DgVisor.Rows(i).Cells("ImprimirXec").Value = 1 Then DgVisor.Rows(i).Cells("Xec").Value = 1
                    Next
                    GuardarXec()
                End If
            Else
                For i = 0 To DgVisor.Rows.Count - 1
                    If DgVisor.Rows(i).Cells("ImprimirXec").Value = 1 Then DgVisor.Rows(i).Cells("Xec").Value = 1
                Next
                GuardarXec()
            End If
        End If
        netejaTot()
    End Sub
    ''' <summary>
    ''' Each maturity row produces a credit on its own account for its Debit, and the bank's plan
    ''' account receives one debit for the sum. With ajuntar False, every change of account closes
    ''' the operation with that bank entry and starts a new operation. This relies on
    ''' consultaGenAuto being ordered by Compte.
    ''' </summary>
    Private Sub generaOperacions(ByVal ajuntar As Boolean)
        Dim count As Integer
        Dim compte As String = "", compteEmps As String, desccompteEmps As String = "", desccompte As String, consulta As String = ""
        Dim sumaDebit As Double = 0, operSeguent As Integer, apunt As Integer = 0
        operSeguent = getOperSeguent() : apunt = 0
        compte = "" : desccompte = ""
        desccompteEmps = ""
        For count = 0 To DSGenAuto.Venciments.Rows.Count - 1
            ' Example with ajuntar False and rows A 100, A 50, B 30: operation n gets A 100, A 50
            ' and bank 150 as entries 1-3, then operation n+1 gets B 30 and bank 30.
            If ajuntar = False And compte <> DSGenAuto.Venciments.Rows(count).Item("Compte").ToString And compte <> "" Then
                apunt += 1 : desccompte = "Remesa " & DataXec.Value.ToString("dd/MM/yyyy") & " " & desccompteEmps
                crearApuntMajor(operSeguent, apunt, compteEmps, sumaDebit, 0, desccompte, DSGenAuto.Bancs.Rows(0).Item("NomBanc"))
                ' apunt is reset to 0 for the new operation. getOperSeguent reads the maximum
                ' after the inserts just made, so the new number follows the previous one.
                apunt += 1 : sumaDebit = 0 : operSeguent = getOperSeguent() : apunt = 0
            End If
            compte = DSGenAuto.Venciments.Rows(count).Item("Compte")
            desccompteEmps = DSGenAuto.Venciments.Rows(count).Item("descCompte")
            compteEmps = DSGenAuto.Bancs.Rows(0).Item("ComptePlaCompte")
            desccompte = concepteOperacio(count)
            consulta = "Remesa " & DataXec.Value.ToString("dd/MM/yyyy")
            If ajuntar = False Then consulta = consulta & " " & DSGenAuto.Venciments.Rows(count).Item("DescCompte")
            sumaDebit += DSGenAuto.Venciments.Rows(count).Item("Debit")
            apunt += 1
            crearApuntMajor(operSeguent, apunt, compte, 0, DSGenAuto.Venciments.Rows(count).Item("Debit"), desccompte, DSGenAuto.Venciments.Rows(count).Item("DescCompte"))
        Next
        ' The bank entry is written only when the accumulated amount is non-zero. This is what
        ' closes the last (or only) operation.
        If sumaDebit <> 0 Then 'crea apunt empresa
            apunt += 1
            If ajuntar = False Then
                desccompte = "Remesa " & DataXec.Value.ToString("dd/MM/yyyy") & " " & desccompteEmps
            Else
                desccompte = "Remesa " & DataXec.Value.ToString("dd/MM/yyyy")
            End If
            crearApuntMajor(operSeguent, apunt, compteEmps, sumaDebit, 0, desccompte, DSGenAuto.Bancs.Rows(0).Item("NomBanc"))
        End If
    End Sub
    ''' <summary>
    ''' With grouping and generation text, every entry shares that text. Otherwise each entry uses
    ''' its own row's Concepte.
    ''' </summary>
    Private Function concepteOperacio(ByVal i As Integer) As String
        If CBAgruparGeneracio.Checked Then
            If TXTTextGeneracio.Text <> "" Then
                Return "Remesa " & TXTTextGeneracio.Text
            Else
                Return "Remesa " & DSGenAuto.Venciments.Rows(i).Item("Concepte")
            End If
        Else
            Return "Remesa " & DSGenAuto.Venciments.Rows(i).Item("Concepte")
        End If
    End Function
    ''' <summary>
    ''' Writes one journal entry into major and reports failures in a message naming the operation.
    ''' Earlier entries of the same operation are not undone.
    ''' </summary>
    Sub crearApuntMajor(ByVal operacio As Integer, ByVal apunt As Integer, ByVal compte As String, ByVal debit As Double, ByVal credit As Double, ByVal concepte As String, ByVal desccompte As String)
        Dim consulta As String = ""
        Dim minim As Double = 0
        Try
            consulta = "Insert into major (`Operacio`,`Apunt`,`Dates`,`Moneda`,`Canvi`,`Compte`,`Clau`,`EstatOperacio`,`Usuari`,`Debit`,`Credit`,`CentreCost`,`NomExercici`,`Concepte`,`DescCompte`,`Import`,`IdEmpresa`) values("
            consulta &= "" & operacio & ","
            consulta &= "" & apunt & ","
            consulta &= "'" & comprovaDataExer(DataXec.Value) & "',"
            consulta &= "'1',"
            consulta &= "1,"
            consulta &= "'" & compte & "',"
            consulta &= "'V',"
            consulta &= "'Diari',"
            consulta &= "'Remesa',"
            ' A zero amount is stored as NULL, so each entry has only its debit or only its credit
            ' filled.
            If debit = 0 Then
                consulta &= "null,"
            Else
                ' Relies on a culture that groups with "." and uses "," for decimals. For example,
                ' 1234.5 becomes "1.234,50", then "1234,50", then "1234.50" for SQL.
                consulta &= "" & debit.ToString("N2").Replace(".", "").Replace(",", ".") & ","
            End If
            If credit = 0 Then
                consulta &= "null,"
            Else
                consulta &= "" & credit.ToString("N2").Replace(".", "").Replace(",", ".") & ","
            End If
            Try
                consulta &= "'" & Rutina.getCodiCentreCost & "',"
            Catch ex As Exception
                consulta &= "'0',"
            End Try
            consulta &= "'" & GVNomExercici & "',"
            ' Truncation to 50 characters happens before escaping, so doubled quotes can make the
            ' stored literal longer than 50 characters.
            If concepte.Length > 50 Then
                consulta &= "'" & concepte.Substring(0, 50).Replace("\", "\\").Replace("'", "''") & "',"
            Else
                consulta &= "'" & concepte.Replace("\", "\\").Replace("'", "''") & "',"
            End If
            If desccompte.Length > 50 Then
                consulta &= "'" & desccompte.Substring(0, 50).Replace("\", "\\").Replace("'", "''") & "',"
            Else
                consulta &= "'" & desccompte.Replace("\", "\\").Replace("'", "''") & "',"
            End If
            ' Import is signed: debit minus credit. A credit of 150 is stored as -150.00.
            minim = debit - credit
            consulta &= "" & minim.ToString("N2").Replace(".", "").Replace(",", ".") & ","
            consulta &= "" & GVIdEmpresa & ")"
            con.ExecutaInsert(consulta)
        Catch ex As Exception
            MsgBox("Error al crear l'apunt comptable automàtic, revisi la operació " & operacio & " a Entrada de dades")
        End Try
    End Sub
    ''' <summary>
    ''' Clamps the date into the exercise and returns it as dd/MM/yyyy. A date strictly between
    ''' start and end is kept, a date on or after the end becomes the end, and a date on or before
    ''' the start becomes the start.
    ''' </summary>
    Function comprovaDataExer(ByVal data As Date) As String
        omplirDsExercici()
        Dim dataIni As Date, dataFin As Date
        dataIni = DateTime.Parse(DSGenAuto.Exercicis.Rows(0).Item("DataInici"))
        dataFin = DateTime.Parse(DSGenAuto.Exercicis.Rows(0).Item("DataFinal"))
        If dataIni < data Then
            If data < dataFin Then
                Return data.Day.ToString("00") & "/" & data.Month.ToString("00") & "/" & data.Year
            Else : Return dataFin.Day.ToString("00") & "/" & dataFin.Month.ToString("00") & "/" & dataFin.Year : End If
        Else
            Return dataIni.Day.ToString("00") & "/" & dataIni.Month.ToString("00") & "/" & dataIni.Year
        End If
    End Function

    ''' <summary>
    ''' Ends the pending edits and saves the Venciment table through DTX. This assumes grid row i is
    ''' table row i.
    ''' </summary>
    Sub GuardarXec()
        Dim count As Integer, tancaTaula As Boolean, i As Integer
        For count = 0 To DgVisor.Rows.Count - 1
            DsTaulesGral.Venciment.Rows(count).EndEdit()
        Next count
        tancaTaula = False : i = 0
        ' Tries up to 31 times (i runs from 0 to 30). The changes are accepted only after a
        ' successful Update, so a failed save leaves them pending.
        Do
            tancaTaula = False
            Try
                DTX.Update(DsTaulesGral, "Venciment")
            Catch
                tancaTaula = True
            End Try
            If tancaTaula = False Then
                Exit Do
            End If
            i = i + 1
        Loop Until i > 30
        If tancaTaula Then
            MsgBox("No s'han pogut guardar els efectes emesos")
        Else
            DsTaulesGral.AcceptChanges()
        End If
    End Sub
#End Region

#Region "Omplir Taules"
    ''' <summary>
    ''' Loads the plan, currencies and banks of the current company into DsGral. The plan serves
    ''' account lookups, and the banks supply NomBanc in omplirXecs.
    ''' </summary>
    Sub omplirDs()
        dt = New MySqlDataAdapter("Select * From placompte Where NomExercici='" & GVNomExercici & "' and IdEmpresa=" & GVIdEmpresa, con.myCon)
        dt.Fill(DsGral, "PlaCompte")
        dt = New MySqlDataAdapter("Select * From moneda Where NomExercici='" & GVNomExercici & "' and IdEmpresa=" & GVIdEmpresa, con.myCon)
        dt.Fill(DsGral, "Divises")
        dt = New MySqlDataAdapter("Select * From bancs Where IdEmpresa=" & GVIdEmpresa, con.myCon)
        dt.Fill(DsGral, "Bancs")
    End Sub
    ''' <summary>
    ''' Clears the table first, so DSGenAuto.Bancs holds only the bank chosen in the remittance
    ''' dialog. marcarXec reads that row as row 0.
    ''' </summary>
    Sub omplirDsBanc(ByVal codiBanc As Integer)
        DSGenAuto.Bancs.Clear()
        dt = New MySqlDataAdapter("Select * From bancs Where IdEmpresa=" & GVIdEmpresa & " And CodiBanc=" & codiBanc, con.myCon)
        dt.Fill(DSGenAuto, "Bancs")
    End Sub
    ''' <summary>
    ''' comprovaDataExer reads only the first row of this table.
    ''' </summary>
    Sub omplirDsExercici()
        dt = New MySqlDataAdapter("Select * From exercicis Where IdEmpresa=" & GVIdEmpresa & " And NomExercici='" & GVNomExercici & "'", con.myCon)
        dt.Fill(DSGenAuto, "Exercicis")
    End Sub
    ''' <summary>
    ''' Next operation number for the current company and year. An empty journal gives 0+1 = 1.
    ''' </summary>
    Function getOperSeguent() As Integer
        DSGenAuto.Aux.Clear()
        dt = New MySqlDataAdapter("Select ifnull(max(operacio),0) as Valor From major Where IdEmpresa=" & GVIdEmpresa & " And NomExercici='" & GVNomExercici & "'", con.myCon)
        dt.Fill(DSGenAuto, "Aux")
        Return DSGenAuto.Aux.Rows(0).Item("Valor") + 1
    End Function

    ''' <summary>
    ''' Loads the grid ordered by the real date. The command builder lets DTX write changes back.
    ''' OverwriteChanges matches rows by key only, and SetAllValues False sends only the changed
    ''' columns.
    ''' </summary>
    Function omplirXecs(ByVal conSql As String) As Boolean
        Dim i As Integer = 0
        DsTaulesGral.Venciment.Clear()
        Try
            DTX = New MySqlDataAdapter(conSql & " order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", con.myCon)
            CBX = New MySqlCommandBuilder(DTX)
            CBX.ConflictOption = ConflictOption.OverwriteChanges
            CBX.SetAllValues = False
            If DTX.Fill(DsTaulesGral, "Venciment") > 0 Then
                ' Adds the computed issued column before the bank names are filled in.
                modCampXecEmes()
                Try
                    For i = 0 To DsTaulesGral.Venciment.Rows.Count - 1
                        Try
                            ' The bank name comes from the highest Banc value in the plan for the
                            ' row's account. A row whose lookup fails keeps an empty NomBanc.
                            DsTaulesGral.Venciment.Rows(i).Item("NomBanc") = DsGral.Bancs.Select("CodiBanc=" & DsGral.PlaCompte.Compute("Max(Banc)", "compte='" & DsTaulesGral.Venciment.Rows(i).Item("Compte") & "'"))(0).Item("NomBanc")
                        Catch ex As Exception : End Try
                    Next
                Catch ex As Exception : End Try
                ' Mono scrolls the grid the first time the current cell goes to the tick column: done here, not under the
                ' user's first click, whose release would miss the box.
                DgVisor.CurrentCell = DgVisor.Rows(0).Cells("ImprimirXec")
                Return True
            Else
                MsgBox("No hi ha cap efecte a mostrar")
                ' The caller ignores this result. These messages are the only feedback the user
                ' gets.
                Return False
            End If
        Catch ex As Exception
            MsgBox("Error Sql: " & ex.Message) : Return False
        End Try
    End Function
    ''' <summary>
    ''' Adding a column twice throws. On reloads the Catch therefore exits before the NomBanc column
    ''' is added again.
    ''' </summary>
    Private Sub modCampXecEmes()
        Dim i As Integer = 0
        Try
            DsTaulesGral.Venciment.Columns.Add("XecEme")
            ' Shows "Si" when Xec is 1 and "No" otherwise, recomputed by the DataTable itself.
            DsTaulesGral.Venciment.Columns("XecEme").Expression = "IIF(Xec=1,'Si','No')"
            DgVisor.Columns("XecEme").DataPropertyName = "XecEme"
        Catch ex As Exception
        Exit Sub    'sai de la subrutina per evitar duplicitats: aquest codi només és necessari executar-lo un cop 
        End Try
        Try
            DsTaulesGral.Venciment.Columns.Add("NomBanc")
        Catch ex As Exception
        End Try
    End Sub
#End Region
    'tractament de generació de ficers d'intercanvi de bancs
    Private Sub BTBIBMGenerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Looks up the bank code by name in DsGral.Bancs, builds a file through
        ' ImpFormatBancs.GenerarFitx, then offers marking and resets the grouping flags.
        Dim idBanc As Integer = 0
        If MirarSiMarcats() = False Then MsgBox("No hi ha cap efecte marcat") : Exit Sub
        textG = TXTTextGeneracio.Text : If CBAgruparGeneracio.Checked Then GrupG = True
        ' generar stays true here, so the grouped column list matches the GROUP BY used in the
        ' grouped branch.
        generar = True : consulta = retornaConsulta : consulta &= consultaCampsSel()
        'comprovem que existeix el banc TELDAREN a la taula i obtenim el codiBanc
        Try
            If DsGral.Bancs.Select("NomBanc='TELDAREN'", "").Length > 0 Then idBanc = DsGral.Bancs.Select("NomBanc='TELDAREN'", "")(0).Item("CodiBanc")
        Catch ex As Exception
            MsgBox("No es pot trobar el banc TELDAREN a la taula de bancs" & vbCrLf & "S'ha de crear amb el nom: TELDAREN")
            Exit Sub
        End Try

        If CBAgruparGeneracio.Checked Then
            SelBancs = New ImpFormatBancs(con, cbxPaisTransfer.SelectedIndex, 100, consulta & " Group by Compte order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", importsToString(), DataXec.Value, True, GrupG, textG, 2, 0, 0)
            If SelBancs.GenerarFitx(consulta & " Group by compte order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", idBanc, DataXec.Value, 0) Then
                Try
                    SelBancs.Dispose()
                Catch ex As Exception
                End Try
            Else
                MsgBox("Error al generar fitxer: TELDAREN" & DataXec.Value.ToString.Replace("/", ""))
            End If
        Else
            SelBancs = New ImpFormatBancs(con, cbxPaisTransfer.SelectedIndex, 100, consulta & " Group by Compte order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", importsToString(), DataXec.Value, True, GrupG, textG, 2, 0, 0)
            If SelBancs.GenerarFitx(consulta & " order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", idBanc, DataXec.Value, 0) Then
                Try
                    SelBancs.Dispose()
                Catch ex As Exception
                End Try
            Else
                MsgBox("Error al generar fitxer: TELDAREN" & DataXec.Value.ToString.Replace("/", ""))
            End If
        End If
        marcarXec()
        GrupG = False : textG = ""
        generar = False : CBAgruparGeneracio.Checked = False
    End Sub

    'Generar rebut ABA
    Private Sub btnABA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnABA.Click
        ' Both buttons share generarEfecteRebut and differ only in the last argument passed to
        ' ImpFormatBancs.
        generarEfecteRebut(0)
    End Sub
    Private Sub btnSEPA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSepa.Click
        generarEfecteRebut(1)
    End Sub
    ''' <summary>
    ''' Runs the remittance dialog on the ticked rows. Afterwards it loads the bank the user picked
    ''' and keeps the same selection, ordered by Compte, in consultaGenAuto so that marcarXec can
    ''' post entries.
    ''' </summary>
    Private Sub generarEfecteRebut(ByVal tipus As Integer)
        If MirarSiMarcats() = False Then MsgBox("No hi ha cap efecte marcat") : Exit Sub
        textG = TXTTextGeneracio.Text : If CBAgruparGeneracio.Checked Then GrupG = True
        generar = True : consulta = retornaConsulta : consulta &= consultaCampsSel()
        Try
            If CBAgruparGeneracio.Checked Then
                SelBancs = New ImpFormatBancs(con, cbxPaisTransfer.SelectedIndex, 1, consulta & " Group by Compte Order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)",
                importsToString(), DataXec.Value, True, GrupG, textG, 2, 0, tipus)
                SelBancs.ShowDialog()
                omplirDsBanc(SelBancs.codiBanc)
                ' Ordering by Compte keeps each account's rows together, which generaOperacions
                ' needs in order to split operations per account.
                consultaGenAuto = consulta & " GROUP BY Compte ORDER BY Compte"
            Else : textG = ""
                SelBancs = New ImpFormatBancs(con, cbxPaisTransfer.SelectedIndex, 1, consulta & " Order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)",
                importsToString(), DataXec.Value, True, GrupG, textG, 2, 0, tipus)
                SelBancs.ShowDialog()
                omplirDsBanc(SelBancs.codiBanc)
                consultaGenAuto = consulta & " ORDER BY Compte"
            End If
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
            SelBancs = Nothing
        End Try

        ' Marking is offered only when the dialog reports a completed process and did not throw.
        If SelBancs IsNot Nothing AndAlso SelBancs.okProces Then
            marcarXec()
        End If

        GrupG = False : textG = ""
        ' Unchecking grouping also hides the generation text through its CheckedChanged handler.
        generar = False : CBAgruparGeneracio.Checked = False
    End Sub

    ''' <summary>
    ''' True as soon as one row is ticked. A row whose cell cannot be compared is skipped.
    ''' </summary>
    Private Function MirarSiMarcats() As Boolean
        Dim i As Integer = 0, marcat As Boolean = False
        For i = 0 To DgVisor.Rows.Count - 1
            Try
                If DgVisor.Rows(i).Cells("ImprimirXec").Value = 1 Then
                    marcat = True
                    Exit For
                End If
            Catch ex As Exception
            End Try
        Next
        Return marcat
    End Function
    ''' <summary>
    ''' Opens the account lookup filtered by code prefix if a code is typed, otherwise by
    ''' description substring, otherwise over the whole plan. The chosen account is copied back only
    ''' if it exists in DsGral.PlaCompte.
    ''' </summary>
    Private Sub ajudacompte()
        If Not String.IsNullOrEmpty(TxtCompte.Text.Replace(" ", "")) Then '-> està emplenat
            Dim ajuda As New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And cast(Compte as char) like'" & TxtCompte.Text.Replace(" ", "").Replace("\", "\\").Replace("'", "''") & "%'", TxtCompte.Text.Replace(" ", ""))
            ajuda.ShowDialog()
            If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                TxtCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        Else
            If Not String.IsNullOrEmpty(TxtDescCompte.Text) Then
                Dim ajuda As New AjudesPetites.AjudaCompte(con)
                ajuda.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and Designacio LIKE'%" & TxtDescCompte.Text.Replace("\", "\\").Replace("'", "''") & "%' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)
                ajuda.ShowDialog()
                If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                    TxtCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                    TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                End If
            Else
                Dim ajuda As New AjudesPetites.AjudaCompte(con)
                ajuda.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)
                ajuda.ShowDialog()
                If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                    TxtCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                    TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                End If
            End If
        End If
    End Sub

    Private Sub TBTCalculadora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTCalculadora.Click
        obrirCalc()
    End Sub
End Class
