' Lists due payments from the venciment table whose account has formaPagament 10. The user ticks
' rows, prints or exports them as cheques through a bank-format dialog, and can then mark them as
' issued and post journal entries into the major table. MuntarSql turns the form's filters into a
' WHERE fragment, retornaConsulta wraps it, and omplirXecs loads the result into the grid through
' DTX; GuardarXec later writes the Xec and NumXec edits back through that same adapter.
' consultaCampsSel narrows the query to the ticked rows and fills the per-account totals that
' importsToString turns into words. passarCon must run before the form is shown, because the Shown
' handler and every query use con and Rutina.
Imports MySql.Data.MySqlClient
Imports GlobalVars
Public Class VisuaXecs
    ''' <summary>
    ''' Database wrapper set by passarCon; every adapter and insert in this form uses its
    ''' connection.
    ''' </summary>
    Dim con As ClassesBd.UtilitatsBD
    Dim Rutina As ClassesBd.RutinesUtilitaris
    Dim XtoLL As ClassesBd.X2Lletra
    ''' <summary>
    ''' Scratch adapter for read-only loads; each loader replaces it, so it never keeps a query
    ''' between calls.
    ''' </summary>
    Dim dt As MySql.Data.MySqlClient.MySqlDataAdapter
    ''' <summary>
    ''' Adapter that filled DsTaulesGral.Venciment; it is kept so GuardarXec can push the grid edits
    ''' back with the commands CBX generates for it.
    ''' </summary>
    Dim DTX As MySql.Data.MySqlClient.MySqlDataAdapter
    Dim CBX As MySql.Data.MySqlClient.MySqlCommandBuilder
    ''' <summary>
    ''' Its Major table is only used here as a scratch table holding one row per distinct ticked
    ''' account, with the summed amount.
    ''' </summary>
    Dim dsTemp As New DsGeneral
    ''' <summary>
    ''' WHERE fragment rebuilt by MuntarSql on each call; crearApuntMajor declares its own local sql
    ''' and does not touch this one.
    ''' </summary>
    Dim sql As String = ""
    Dim SelBancs As ImpFormatBancs
    Dim VIE As Integer = 0
    Dim Total As Decimal = 0
    ''' <summary>
    ''' Last full query, made of the form filters plus the ticked-id fragment.
    ''' </summary>
    Dim consulta As String = ""
    ''' <summary>
    ''' The same selection ordered by Compte, so marcarXec finds all due rows of one account next to
    ''' each other.
    ''' </summary>
    Dim consultaGenAuto As String = ""
    ''' <summary>
    ''' One summed amount per distinct ticked account, in the same index order as dsTemp.Major rows;
    ''' importsToString depends on that alignment.
    ''' </summary>
    Dim totalSeleccio As Double()
    Dim Calculadora As Calculadora
    ''' <summary>
    ''' Cheque number typed in marcarXec; it goes into NumXec and into the concepts of the generated
    ''' entries.
    ''' </summary>
    Dim numXecUsr As String = ""
    ''' <summary>
    ''' Prefix for generated entry concepts; Shown swaps this and textXecUsuari for other wording
    ''' when the company name matches one fixed value.
    ''' </summary>
    Dim textXecApunt As String = "Xec "
    Dim textXecUsuari As String = "Xec"

    ''' <summary>
    ''' Must be called before showing the form; both helpers are built on the same connection.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As ClassesBd.UtilitatsBD)
        Me.con = connectar
        Me.Rutina = New ClassesBd.RutinesUtilitaris(connectar)
        Me.XtoLL = New ClassesBd.X2Lletra(connectar)
    End Sub

    ''' <summary>
    ''' Calculadora is Nothing until F5 is pressed or may already be disposed; the empty Catch lets
    ''' the form close in every case.
    ''' </summary>
    Private Sub VisuaVenciment_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Calculadora.Close()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' F5 opens the calculator and Ctrl+N clears the whole form.
    ''' </summary>
    Private Sub VisuaXecs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            obrirCalc()
        ElseIf e.Control Then
            If e.KeyCode = Keys.N Then
                netejaTot()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reuses the existing calculator window; if it was never created or has been disposed, Hide
    ''' throws and a new one is built with this form as argument.
    ''' </summary>
    Private Sub obrirCalc()
        Try
            Calculadora.Hide()
            Calculadora.Show()
        Catch
            Calculadora = New Calculadora(Me)
            Calculadora.Show()
        End Try
    End Sub
    ''' <summary>
    ''' Closes straight away when no exercise exists, because the date range and every query need
    ''' one.
    ''' </summary>
    Private Sub VisuaXecs_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If Rutina.HiHaExercici = False Then
            MsgBox("No hi ha Exercicis")
            Close()
            Exit Sub
        End If
        Try
            ' If reading the company name fails, the default cheque wording is kept.
            If con.getNomEmpresa = "RALLAZO" Then
                Me.textXecApunt = "Pag. "
                Me.textXecUsuari = "Pagament"
            End If
        Catch ex As Exception

        End Try
        Cursor.Current = Cursors.WaitCursor
        omplirDs()
        ' Clears the currency choice after loading; with nothing selected, MuntarSql falls back to
        ' Divisa=1.
        CbDivises.SelectedIndex = -1
        Text &= " - " & con.getNomEmpresa()
        DataMin.Value = Rutina.donamDataMinExer
        DataMax.Value = Rutina.donamDataMaxExer
        ' If GV.GVDates cannot be assigned (for example, a date outside the picker's range), the
        ' rest of the setup is skipped and the currency combo keeps its designer state.
        Try
            DataXec.Value = GV.GVDates
        Catch ex As Exception
            Exit Sub
        End Try
        Try
            ' Only multi-currency companies may pick a currency; the combo then starts on value 1.
            If Rutina.GetIsMultiMoneda = True Then
                CbDivises.Enabled = True
                Try
                    CbDivises.SelectedValue = 1L
                Catch ex As Exception

                End Try
            Else
                CbDivises.Enabled = False
            End If
        Catch ex As Exception
            Exit Sub
        End Try

        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Because MuntarSql always adds at least the currency and account-plan conditions, the first
    ''' branch is the one taken, which gives the form "Select * From venciment Where IdEmpresa=n And
    ''' (Divisa=1) AND (Compte in …)".
    ''' </summary>
    Function retornaConsulta() As String
        retornaConsulta = ""
        MuntarSql()
        If sql <> "" Then
            retornaConsulta = "Select * From venciment Where IdEmpresa=" & GV.GVIdEmpresa & " And " & sql
        Else
            retornaConsulta = "Select * From venciment Where IdEmpresa=" & GV.GVIdEmpresa
        End If

    End Function
    ''' <summary>
    ''' Rebuilds sql from scratch on each call: the account box either sets it or empties it. Each
    ''' later condition is joined with AND only when sql already holds something.
    ''' </summary>
    Sub MuntarSql()
        Dim comp As String = ""
        ' Limits rows to accounts of the current company and exercise whose plan entry has
        ' formaPagament 10; this condition is always appended last.
        comp = " (Compte in (Select compte From placompte Where (idempresa=" & GV.GVIdEmpresa & " and nomexercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "') and formaPagament=10))"

        If TxtCompte.Text <> "" Then
            ' Prefix match, so typing 43 selects every account that starts with 43.
            sql = " (Compte Like'" & MySqlHelper.EscapeString(TxtCompte.Text) & "%') "
        Else
            sql = ""
        End If
        ' Data is stored as dd/mm/yyyy text. MySQL's 1-based SUBSTRING takes year 7-10, month 4-5
        ' and day 1-2 and rebuilds yyyy-mm-dd so the text can be cast and compared as a date.
        If RDData.Checked = True Then
            If sql <> "" Then
                sql = sql + " And (Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date) Between cast('" & DataMin.Value.ToString("yyyy/MM/dd") & "' as date) AND cast('" & DataMax.Value.ToString("yyyy/MM/dd") & "'as date)" +
                " OR Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date) Between cast('" & DataMin.Value.ToString("yyyy/MM/dd") & "' as date) AND cast('" & DataMax.Value.ToString("yyyy/MM/dd") & "' as date))"
            Else
                sql = "(Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date) Between cast('" & DataMin.Value.ToString("yyyy/MM/dd") & "' as date) AND cast('" & DataMax.Value.ToString("yyyy/MM/dd") & "' as date)" +
                " OR Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date) Between cast('" & DataMin.Value.ToString("yyyy/MM/dd") & "' as date) AND cast('" & DataMax.Value.ToString("yyyy/MM/dd") & "' as date))"
            End If
        End If
        ' Debit or Credit keeps only rows with a non-zero amount on that side; with neither
        ' checked, amounts are not filtered.
        If RDDebit.Checked = True Then
            If sql <> "" Then
                sql = sql + " and (Debit<>0 and Debit Is Not Null)"
            Else
                sql = " (Debit<>0 and Debit Is Not Null)"
            End If
        ElseIf RDCredit.Checked = True Then
            If sql <> "" Then
                sql = sql + " And (Credit<>0 and Credit IS NOT NULL)"
            Else
                sql = " (Credit<>0 and Credit IS NOT NULL)"
            End If
        Else

        End If
        ' The combo value is written into the SQL as-is; when no currency is selected, currency 1
        ' is used.
        If CbDivises.SelectedValue IsNot Nothing Then
            If sql <> "" Then
                sql = sql + " AND (Divisa=" & CbDivises.SelectedValue & ") "
            Else
                sql = " (Divisa=" & CbDivises.SelectedValue & ") "
            End If
        Else
            If sql <> "" Then
                sql = sql + " AND (Divisa=1) "
            Else
                sql = " (Divisa=1) "
            End If
        End If 'Verifica quina divisa hem triat

        ' Pending also includes rows whose Xec is null; Tots adds no condition. sql always holds
        ' the currency clause by now, so these conditions are appended.
        If RbPendent.Checked = True Then
            If sql <> "" Then
                sql = sql + " AND (Xec=0 or Xec is null)"
            End If
        ElseIf RbEmes.Checked = True Then
            If sql <> "" Then
                sql = sql + " AND Xec=1"
            End If
        ElseIf RbTots.Checked = True Then

        End If

        If sql <> "" Then
            sql = sql + " AND " + comp 'Unim la condició amb els comptes de forma de pagament 10
        Else
            sql += comp
        End If


    End Sub
    ''' <summary>
    ''' Returns " AND (…)" listing the ids of ticked rows whose Import is not null. For ids 7 and 9
    ''' the loop builds " AND (id=7)  or (id=9) "; Substring(5) drops the leading " AND " and the
    ''' result becomes " AND ((id=7)  or (id=9) )". A single id stays " AND (id=7) ".
    ''' </summary>
    Function consultaCampsSel() As String
        Dim i As Integer
        consultaCampsSel = ""
        i = 0
        'Recorrem la graella per poder imprimir únicament les files marcades
        While i <= DgVisor.Rows.Count - 1
            ' Rows never ticked hold DBNull in the unbound ImprimirXec cell and are skipped.
            If DgVisor.Rows(i).Cells("ImprimirXec").Value Is DBNull.Value = False Then
                If DgVisor.Rows(i).Cells("Xec").Value Is DBNull.Value = True Then
                    If DgVisor.Rows(i).Cells("ImprimirXec").Value = 1 Then
                        If DgVisor.Rows(i).Cells("Import").Value Is DBNull.Value = False Then
                            If consultaCampsSel <> "" Then
                                consultaCampsSel += " or (id=" & DgVisor.Rows(i).Cells("id").Value & ") "
                            Else
                                consultaCampsSel += " AND (id=" & DgVisor.Rows(i).Cells("id").Value & ") "
                            End If
                        End If
                    End If
                ElseIf DgVisor.Rows(i).Cells("Xec").Value = 0 Or DgVisor.Rows(i).Cells("Xec").Value = False Then
                    If DgVisor.Rows(i).Cells("ImprimirXec").Value = 1 Then
                        If DgVisor.Rows(i).Cells("Import").Value Is DBNull.Value = False Then
                            If consultaCampsSel <> "" Then
                                consultaCampsSel += " or (id=" & DgVisor.Rows(i).Cells("id").Value & ") "
                            Else
                                consultaCampsSel += " AND (id=" & DgVisor.Rows(i).Cells("id").Value & ") "
                            End If

                        End If
                    End If
                ElseIf DgVisor.Rows(i).Cells("Xec").Value = 1 Or DgVisor.Rows(i).Cells("Xec").Value = True Then
                    If DgVisor.Rows(i).Cells("ImprimirXec").Value = 1 Then
                        If DgVisor.Rows(i).Cells("Import").Value Is DBNull.Value = False Then
                            If consultaCampsSel <> "" Then
                                consultaCampsSel += " or (id=" & DgVisor.Rows(i).Cells("id").Value & ") "
                            Else
                                consultaCampsSel += " AND (id=" & DgVisor.Rows(i).Cells("id").Value & ") "
                            End If
                        End If
                    End If
                End If
            Else
                'Row vació - No Es demana processar
            End If
            i = i + 1
        End While
        ' With nothing ticked, the always-false condition makes the printed query return no rows.
        If consultaCampsSel = "" Then
            consultaCampsSel = " AND (1=0) "
        ElseIf consultaCampsSel.Contains(" or ") Then
            consultaCampsSel = " AND (" & consultaCampsSel.Substring(5) & ")"
        End If
        ' Rebuilds dsTemp and totalSeleccio as a side effect; importsToString, called afterwards
        ' by the print paths, reads them.
        NumDiferentComptes()

    End Function

    ''' <summary>
    ''' Groups ticked rows by Compte and sums their Credit values into dsTemp.Major, then copies the
    ''' sums into totalSeleccio. Unlike consultaCampsSel, it does not check Import.
    ''' </summary>
    Sub NumDiferentComptes()
        Dim i As Integer = 0
        Dim numCompte As Integer = 0
        dsTemp.Clear()
        For i = 0 To DgVisor.Rows.Count - 1
            If DgVisor.Rows(i).Cells("ImprimirXec").Value Is DBNull.Value = False Then
                If DgVisor.Rows(i).Cells("ImprimirXec").Value = 1 Then
                    Try
                        numCompte = DgVisor.Rows(i).Cells("Compte").Value
                        ' Example: ticked rows for one account with credits 100 and 50 leave one
                        ' dsTemp row with Import 150; a second account gets its own row.
                        If dsTemp.Major.Select("Compte=" & numCompte, "").Length > 0 Then
                            dsTemp.Major.Select("Compte=" & numCompte, "")(0)("Import") = dsTemp.Major.Select("Compte=" & numCompte, "")(0)("Import") + DgVisor.Rows(i).Cells("Credit").Value
                            dsTemp.Major.Select("Compte=" & numCompte, "")(0).EndEdit()
                        Else
                            ' The values are positional, so this array must follow the column
                            ' order of dsTemp.Major.
                            dsTemp.Major.Rows.Add(New Object() {0, Nothing, Nothing, Nothing, Nothing, numCompte, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, DgVisor.Rows(i).Cells("Credit").Value, Nothing}).EndEdit()
                        End If
                    Catch ex As Exception
                        MsgBox("Error comptes")
                    End Try
                End If
            End If
        Next
        ' Sized to the number of distinct accounts; with none ticked this gives an empty array.
        ReDim totalSeleccio(dsTemp.Major.Rows.Count - 1)
        'Creem un array amb tantes posicions com diferents comptes a imprimir
        For i = 0 To dsTemp.Major.Rows.Count - 1
            totalSeleccio(i) = dsTemp.Major.Rows(i)("Import")
        Next
    End Sub

    ''' <summary>
    ''' Space is swallowed and opens the account lookup instead.
    ''' </summary>
    Private Sub TxtCompte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCompte.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ChrW(0) 'Anulem el espay
            ajudaCompte()
        End If
    End Sub
    Private Sub TxtDescCompte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescCompte.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ChrW(0) 'Anulem el espay
            ajudaCompte()
        End If
    End Sub

    ''' <summary>
    ''' Expands a dot shorthand in the account number once the box loses focus.
    ''' </summary>
    Private Sub TxtCompte_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompte.LostFocus
        If TxtCompte.Text <> "" Then
            afegirZeros()
        End If
    End Sub

    ''' <summary>
    ''' Only enables the pickers; they are disabled again only by netejaTot.
    ''' </summary>
    Private Sub RDData_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RDData.CheckStateChanged
        If RDData.Checked = True Then
            DataMin.Enabled = True
            DataMax.Enabled = True
            DataMin.TabStop = True
            DataMax.TabStop = True
        End If
    End Sub

    Private Sub RDData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RDData.Click
        If RDData.Checked = True Then
            DataMin.Enabled = True
            DataMax.Enabled = True
            DataMin.TabStop = True
            DataMax.TabStop = True
        End If
    End Sub
    ''' <summary>
    ''' Fills the description from the loaded account plan when the account box holds a number that
    ''' exists there.
    ''' </summary>
    Private Sub TxtDescCompte_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescCompte.GotFocus
        Dim compteNum As Long
        If TxtCompte.Text.Replace(" ", "") <> "" AndAlso Long.TryParse(TxtCompte.Text.Replace(" ", ""), compteNum) Then
            If DsGral.PlaCompte.FindByCompte(compteNum) IsNot Nothing Then
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(compteNum).Designacio
            End If
        End If
    End Sub
    Private Sub BtAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAjuda.Click
        ajudaCompte()

    End Sub
    ''' <summary>
    ''' The form button and the toolbar button share each of these handlers.
    ''' </summary>
    Private Sub BtVisualitzar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtVisualitzar.Click, TbtVisualitzar.Click
        Visualitzar()
    End Sub
    Private Sub BtImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimir.Click, TBTImprimir.Click
        Imprimir()
    End Sub
    Private Sub BtExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtExportar.Click, TbtExportar.Click
        Exportar()
    End Sub
    Private Sub TbtNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbtNou.Click
        netejaTot()
    End Sub
    ''' <summary>
    ''' Loads the grid with the filters only; the ticked-id fragment is not used here.
    ''' </summary>
    Private Sub BtCarregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCarregar.Click
        omplirXecs(retornaConsulta())
    End Sub
    ''' <summary>
    ''' Differs from Imprimir and Exportar only in the third ImpFormatBancs argument (1, 2 or 3).
    ''' consultaCampsSel must run before importsToString, because importsToString reads the totals
    ''' that consultaCampsSel rebuilds; the order of the argument expressions ensures that.
    ''' </summary>
    Public Sub Visualitzar()
        consulta = retornaConsulta() 'Afegeix els camps sql de la ventana 
        consulta = consulta + consultaCampsSel()
        SelBancs = New ImpFormatBancs(con, 0, 1, consulta + " order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", importsToString(), DataXec.Value, False, False, "", 0, 0, 0)
        ' Ordered by account so marcarXec can group consecutive rows.
        consultaGenAuto = consulta + " order by Compte"
        SelBancs.ShowDialog()
        ' Loads the bank chosen in the dialog into DSGenAuto.Bancs, which marcarXec needs for the
        ' bank account and name.
        omplirDsBanc(SelBancs.codiBanc)
        marcarXec()
        SelBancs.Dispose()
    End Sub

    Public Sub Imprimir()
        consulta = retornaConsulta() 'Afegeix els camps sql de la ventana
        consulta = consulta + consultaCampsSel()
        SelBancs = New ImpFormatBancs(con, 0, 2, consulta + " order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", importsToString(), DataXec.Value, False, False, "", 0, 0, 0)
        consultaGenAuto = consulta + " order by Compte"
        SelBancs.ShowDialog()
        omplirDsBanc(SelBancs.codiBanc)
        marcarXec()
        SelBancs.Dispose()
    End Sub

    Public Sub Exportar()
        consulta = retornaConsulta() 'Afegeix els camps sql de la ventana
        consulta = consulta + consultaCampsSel()
        SelBancs = New ImpFormatBancs(con, 0, 3, consulta + " order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", importsToString(), DataXec.Value, False, False, "", 0, 0, 0)
        consultaGenAuto = consulta + " order by Compte"
        SelBancs.ShowDialog()
        omplirDsBanc(SelBancs.codiBanc)
        marcarXec()
        SelBancs.Dispose()
    End Sub

    ''' <summary>
    ''' Builds one string per distinct ticked account: the dec2Lletres wording of its total, then
    ''' "#", then the account number, in dsTemp.Major order. If a conversion throws, the loop stops
    ''' and the remaining entries stay Nothing.
    ''' </summary>
    Public Function importsToString() As String()
        Dim i As Integer = 0
        Dim [imports](totalSeleccio.Length - 1) As String
        Do While i <= totalSeleccio.Length - 1
            Try
                [imports](i) = XtoLL.dec2Lletres(totalSeleccio(i))
                [imports](i) = [imports](i) & "#" & dsTemp.Major.Rows(i)("Compte")
            Catch ex As Exception
                Exit Do
            End Try
            i = i + 1
        Loop
        Return [imports]
    End Function

    ''' <summary>
    ''' Replaces the dot with enough zeros to reach eight characters. Example: "43.1" has length 4,
    ''' so the loop runs 0 to 4, giving five zeros, and the result is "43000001". Text without a dot
    ''' is unchanged.
    ''' </summary>
    Sub afegirZeros()
        Dim zeros As String = ""
        Dim i As Integer = 0
        For i = 0 To (7 - (TxtCompte.Text.Length - 1))
            zeros = zeros & 0
        Next
        TxtCompte.Text = TxtCompte.Text.Replace(".", zeros)
    End Sub

    ''' <summary>
    ''' Neteja tots els controls inserits
    ''' </summary>
    ''' <remarks></remarks>
    Sub netejaTot()
        ' Empties the grid table; the grid and its ticks go with it.
        DsTaulesGral.Venciment.Clear()
        TxtCompte.Text = ""
        TxtDescCompte.Text = ""
        CbDivises.SelectedIndex = -1
        ' totalSeleccio stays Nothing until a selection has been built, so the clear may throw;
        ' the Catch ignores that.
        Try
            Array.Clear(totalSeleccio, 0, totalSeleccio.Length)
        Catch ex As Exception
        End Try
        VIE = 0
        sql = ""
        consulta = ""
        ' Credit is the default amount filter after a reset.
        RDCredit.Checked = True
        TxtTSaldo.Text = ""
        RDData.Checked = False
        DataMin.Enabled = False
        DataMax.Enabled = False
        DataMin.TabStop = False
        DataMax.TabStop = False
        Total = 0
        DataMin.Value = Rutina.donamDataMinExer
        DataMax.Value = Rutina.donamDataMaxExer
        CBXSeleccionarTot.Checked = False
    End Sub


    '********************************************************************
    'Creació automàtica d'apunts a Entrada de dades
    '********************************************************************

    ''' <summary>
    ''' Verificarà quins xecs pagarès s'han imprès per a marcar-los a la BBDD com a emesos
    ''' </summary>
    ''' <remarks></remarks>
    Sub marcarXec()
        Dim des As Boolean = False
        Dim genAuto As Integer = 0
        Dim marcarDesmarcar As Integer = 0
        ' MsgBox returns a MsgBoxResult, so comparing the stored Integer with MsgBoxResult.Yes
        ' works.
        marcarDesmarcar = MsgBox("Marcar xecs com a emesos?", MsgBoxStyle.YesNo)
        If marcarDesmarcar = MsgBoxResult.Yes Then
            numXecUsr = InputBox("Introdueix el número del xec:", "Número de xec")
            genAuto = MsgBox("Generar apunts comptables automàticament?", MsgBoxStyle.YesNo)
            If genAuto = MsgBoxResult.Yes Then
                ' Entry generation needs the bank row to carry its account-plan account; every
                ' missing piece leads to des = True instead of a partial run.
                If DSGenAuto.Bancs.Rows.Count > 0 Then
                    If DSGenAuto.Bancs.Rows(0)("ComptePlaCompte") Is DBNull.Value = False Then
                        If String.IsNullOrEmpty(DSGenAuto.Bancs.Rows(0)("ComptePlaCompte")) = False Then
                            If consultaGenAuto <> "" Then 'Carreguem les dades
                                DSGenAuto.Venciments.Clear()
                                dt = New MySql.Data.MySqlClient.MySqlDataAdapter(Me.consultaGenAuto, con.myCon)
                                ' Reloads the selection ordered by Compte rather than reading the
                                ' grid, so the grouping below sees rows in account order.
                                dt.Fill(DSGenAuto, "Venciments")
                                If DSGenAuto.Venciments.Rows.Count > 0 Then
                                    Dim i As Integer = 0
                                    Dim compteVenc As String = ""
                                    Dim compteBanc As String = ""
                                    Dim importTotal As Double = 0
                                    Dim automatic As Boolean = False
                                    ' Operation numbers continue from the highest existing one and
                                    ' increase by one for each account group.
                                    Dim operacio As Integer = getOperSeguent()
                                    Dim apunt As Integer = 1
                                    While i < DSGenAuto.Venciments.Rows.Count
                                        importTotal = 0
                                        compteVenc = DSGenAuto.Venciments.Rows(i)("Compte")
                                        compteBanc = DSGenAuto.Bancs.Rows(0)("ComptePlaCompte")
                                        importTotal = DSGenAuto.Venciments.Rows(i)("Credit")
                                        ' Looks ahead one row; automatic is True while the next
                                        ' row belongs to the same account.
                                        If i + 1 < DSGenAuto.Venciments.Rows.Count Then
                                            If DSGenAuto.Venciments.Rows(i + 1)("Compte") = compteVenc Then
                                                automatic = True
                                            Else
                                                automatic = False
                                            End If
                                        Else
                                            automatic = False
                                        End If
                                        'Creem apunt al Major a Apunts Pendents
                                        crearApuntMajor(operacio, apunt, compteVenc, DSGenAuto.Venciments.Rows(i)("Credit"), 0, Me.textXecApunt + numXecUsr + " " & DSGenAuto.Venciments.Rows(i)("Concepte"), DSGenAuto.Venciments.Rows(i)("DescCompte"))
                                        apunt = apunt + 1
                                        ' Consumes the rest of the group, adding each credit to
                                        ' importTotal and writing one debit entry per row.
                                        While automatic
                                            i = i + 1
                                            importTotal = importTotal + DSGenAuto.Venciments.Rows(i)("Credit")
                                            If i + 1 < DSGenAuto.Venciments.Rows.Count Then
                                                If DSGenAuto.Venciments.Rows(i + 1)("Compte") = compteVenc Then
                                                    automatic = True
                                                Else
                                                    automatic = False
                                                End If
                                            Else
                                                automatic = False
                                            End If
                                            'Creem apunt al Major a Apunts Pendents
                                            crearApuntMajor(operacio, apunt, compteVenc, DSGenAuto.Venciments.Rows(i)("Credit"), 0, Me.textXecApunt + numXecUsr + " " & DSGenAuto.Venciments.Rows(i)("Concepte"), DSGenAuto.Venciments.Rows(i)("DescCompte"))
                                            apunt = apunt + 1
                                        End While
                                        'Creem apunt al Major a Apunts Pendents
                                        crearApuntMajor(operacio, apunt, compteBanc, 0, importTotal, Me.textXecApunt + numXecUsr + " " & DSGenAuto.Venciments.Rows(i)("DescCompte"), DSGenAuto.Bancs.Rows(0)("NomBanc"))
                                        ' Moves past the group, starts a new operation and
                                        ' restarts entry numbering at 1.
                                        i = i + 1
                                        operacio = operacio + 1
                                        apunt = 1
                                    End While
                                Else
                                    MsgBox("No s'ha carregat dades de Venciments")
                                    des = True
                                End If
                            Else
                                MsgBox("No s'ha carregat dades de Venciments")
                                des = True
                            End If
                        Else
                            MsgBox("S'ha d'emplenar la informació del compte del pla de comptes corresponent a Fitxers > Bancs")
                            des = True
                        End If
                    Else
                        MsgBox("S'ha d'emplenar la informació del compte del pla de comptes corresponent a Fitxers > Bancs")
                        des = True
                    End If
                Else
                    MsgBox("No s'ha pogut recuperar les dades del banc seleccionat")
                    des = True
                End If
            End If
            If des = True Then
                marcarDesmarcar = MsgBox("No s'ha pogut generar les operacions automàticament, marcar xecs com a emesos igualment?", MsgBoxStyle.YesNo)
                If marcarDesmarcar = MsgBoxResult.Yes Then
                    GuardarXec()
                End If
            Else
                ' Reached both when generation succeeded and when the user chose not to generate
                ' entries.
                GuardarXec()
            End If
        End If
        ' Runs even when the user declined, so the grid and selection are emptied after every
        ' print.
        netejaTot()

    End Sub


    ''' <summary>
    ''' Insereix les dades dels venciments a l'apunt del Major corresponent al Exercici
    ''' </summary>
    ''' <param name="operacio">Número de l'operació</param>
    ''' <param name="apunt">Nombre de l'apunt dins de l'operació</param>
    ''' <param name="compte">Número del compte</param>
    ''' <param name="debit">Import Dèbit</param>
    ''' <param name="credit">Import Crèdit</param>
    ''' <remarks></remarks>
    Sub crearApuntMajor(ByVal operacio As Integer, ByVal apunt As Integer, ByVal compte As String, ByVal debit As Double, ByVal credit As Double, ByVal concepte As String, ByVal desccompte As String)
        Try
            Dim sql As String = ""
            Dim importApunt As Double = 0
            sql = "Insert into major " &
            "(`Operacio`,`Apunt`,`Dates`,`Moneda`,`Canvi`,`Compte`,`Clau`,`EstatOperacio`,`Usuari`,`Debit`,`Credit`,`CentreCost`,`NomExercici`,`Concepte`,`DescCompte`,`Import`,`IdEmpresa`) " &
            "values("
            sql = sql & operacio & ","
            sql = sql & apunt & ","
            ' The entry date is clamped into the current exercise by comprovaDataExer.
            sql = sql + "'" & Me.comprovaDataExer(DataXec.Value) & "',"
            sql = sql + "'1',"
            sql = sql + "1,"
            sql = sql + "'" & MySqlHelper.EscapeString(compte) & "',"
            sql = sql + "'V',"
            sql = sql + "'Diari',"
            sql = sql + "'" + Me.textXecUsuari + "',"
            If debit = 0 Then
                sql = sql + "null,"
            Else
                ' N2 formatting under a culture that groups with "." and uses "," for decimals
                ' turns 1234.5 into "1.234,50"; removing "." and then changing "," into "." gives
                ' "1234.50" for SQL.
                sql = sql + debit.ToString("N2").Replace(".", "").Replace(",", ".") + ","
            End If
            If credit = 0 Then
                sql = sql + "null,"
            Else
                sql = sql + credit.ToString("N2").Replace(".", "").Replace(",", ".") + ","
            End If

            ' If the cost centre lookup throws, the value '0' is written instead.
            Try
                sql = sql + "'" & MySqlHelper.EscapeString(CStr(Rutina.getCodiCentreCost)) & "',"
            Catch ex As Exception
                sql = sql + "'" & 0 & "',"
            End Try
            sql = sql + "'" & MySqlHelper.EscapeString(GV.GVNomExercici) & "',"

            ' Concept and account description are cut to their first 50 characters.
            If concepte.Length > 50 Then
                sql = sql + "'" & MySqlHelper.EscapeString(concepte.Substring(0, 50)) & "',"
            Else
                sql = sql + "'" & MySqlHelper.EscapeString(concepte) & "',"
            End If
            If desccompte.Length > 50 Then
                sql = sql + "'" & MySqlHelper.EscapeString(desccompte.Substring(0, 50)) & "',"
            Else
                sql = sql + "'" & MySqlHelper.EscapeString(desccompte) & "',"
            End If
            ' Signed amount: a debit of 150 gives 150, and a bank credit of 150 gives -150.
            importApunt = debit - credit
            sql = sql + importApunt.ToString("N2").Replace(".", "").Replace(",", ".") + ","
            sql = sql & GV.GVIdEmpresa & ")"
            con.ExecutaInsert(sql)
        Catch ex As Exception
            MsgBox("Error al crear l'apunt comptable automàtic, revisi la operació " + CStr(operacio) + " a Entrada de dades")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the date as dd/mm/yyyy, moved into the exercise range: dates up to its start give
    ''' the start date, dates from its end give the end date. It reloads the exercise row on each
    ''' call.
    ''' </summary>
    Function comprovaDataExer(ByVal data As DateTime) As String
        omplirDsExercici()
        Dim ini As DateTime = DateTime.Parse(DSGenAuto.Exercicis.Rows(0)("DataInici"))
        Dim fi As DateTime = DateTime.Parse(DSGenAuto.Exercicis.Rows(0)("DataFinal"))

        If ini < data Then
            If data < fi Then
                Return data.Day.ToString("00") + "/" + data.Month.ToString("00") + "/" & data.Year
            Else
                Return fi.Day.ToString("00") + "/" + fi.Month.ToString("00") + "/" & fi.Year
            End If
        Else
            Return ini.Day.ToString("00") + "/" + ini.Month.ToString("00") + "/" & ini.Year
        End If
    End Function

    ''' <summary>
    ''' Marca com a emesos els xecs marcats a la graella visor
    ''' </summary>
    ''' <remarks></remarks>
    Sub GuardarXec()
        Dim i As Integer = 0
        For i = 0 To DgVisor.Rows.Count - 1
            ' ImprimirXec is unbound and holds CheckState.Checked (= 1) or CheckState.Unchecked.
            If DgVisor.Rows(i).Cells("ImprimirXec").Value = 1 Then
                DgVisor.Rows(i).Cells("Xec").Value = 1
                DgVisor.Rows(i).Cells("NumXec").Value = Me.numXecUsr
            End If
        Next
        ' Assumes grid row i is bound to table row i, so the grid order must match the table.
        For i = 0 To DgVisor.Rows.Count - 1
            DsTaulesGral.Venciment.Rows(i).EndEdit()
        Next

        ' Uses the commands built by CBX; with SetAllValues False, an update sends only the
        ' changed columns. AcceptChanges runs only after a successful update.
        Try
            If DsTaulesGral.HasChanges() Then
                DTX.Update(Me.DsTaulesGral, "Venciment")
                DsTaulesGral.AcceptChanges()
            End If
        Catch ex As MySqlException
            MsgBox("No s'ha pogut inserir les dades: " & ex.Message)
            Exit Try
        Catch ex As System.Data.DBConcurrencyException
            MsgBox("No s'ha pogut inserir les dades, error de concurrència")
            Exit Try
        End Try
    End Sub
    ''' <summary>
    ''' Loads the current exercise's account plan, used for lookups, and its currencies, used by the
    ''' currency combo.
    ''' </summary>
    Sub omplirDs()
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From placompte Where NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "' and IdEmpresa=" & GV.GVIdEmpresa, con.myCon)
        dt.Fill(DsGral, "PlaCompte")
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From moneda Where NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "' and IdEmpresa=" & GV.GVIdEmpresa, con.myCon)
        dt.Fill(DsGral, "Divises")

    End Sub
    ''' <summary>
    ''' Clears first, so Bancs holds only the chosen bank; if no bank matches, it stays empty and
    ''' marcarXec reports that.
    ''' </summary>
    Sub omplirDsBanc(ByVal codiBanc As Integer)
        DSGenAuto.Bancs.Clear()
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From bancs Where IdEmpresa=" & GV.GVIdEmpresa & " And CodiBanc=" & codiBanc, con.myCon)
        dt.Fill(Me.DSGenAuto, "Bancs")
    End Sub

    Sub omplirDsExercici()
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From exercicis Where IdEmpresa=" & GV.GVIdEmpresa & " And NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "'", con.myCon)
        dt.Fill(Me.DSGenAuto, "Exercicis")
    End Sub

    ''' <summary>
    ''' Next operation number is the company and exercise maximum plus one, or 1 when none exist
    ''' yet.
    ''' </summary>
    Function getOperSeguent() As Integer
        DSGenAuto.Aux.Clear()
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select ifnull(max(operacio),0) as Valor From major Where IdEmpresa=" & GV.GVIdEmpresa & " And NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "'", con.myCon)
        dt.Fill(DSGenAuto, "Aux")
        Return DSGenAuto.Aux.Rows(0)("Valor") + 1
    End Function

    ''' <summary>
    ''' Loads the grid in date order and sets up the command builder that GuardarXec relies on.
    ''' Returns True only when rows came back; any SQL error is shown and returns False.
    ''' </summary>
    Public Function omplirXecs(ByVal conSql As String) As Boolean
        DsTaulesGral.Venciment.Clear()

        Try
            DTX = New MySql.Data.MySqlClient.MySqlDataAdapter(conSql + " order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", con.myCon)
            CBX = New MySql.Data.MySqlClient.MySqlCommandBuilder(Me.DTX)
            CBX.SetAllValues = False
            If DTX.Fill(DsTaulesGral, "Venciment") > 0 Then
                modCampXecEmes()
                Return True
            Else
                MsgBox("No hi ha cap xec a mostrar")
                Return False
            End If
        Catch ex As Exception
            MsgBox("Error Sql: " & ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Adds a computed Si/No column from Xec for the grid. Clearing the table keeps its columns, so
    ''' on later loads Columns.Add throws and the existing column is kept.
    ''' </summary>
    Private Sub modCampXecEmes()
        Dim i As Integer = 0
        Try
            DsTaulesGral.Venciment.Columns.Add("XecEme")
            DsTaulesGral.Venciment.Columns("XecEme").Expression = "IIF(Xec=1,'Si','No')"
            DgVisor.Columns("XecEme").DataPropertyName = "XecEme"
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' For clicks in the tick column, it commits the edit and keeps the select-all box in step. If
    ''' the box was checked, any click unchecks it. Otherwise the box is checked only when every row
    ''' is ticked. It then refreshes the total.
    ''' </summary>
    Private Sub DgVisor_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgVisor.CellContentClick
        Try
            Dim NomColumna As String = ""
            Dim i As Integer = 0
            Dim tota As Boolean = True
            NomColumna = DgVisor.Columns(e.ColumnIndex).Name
            If NomColumna = "Compte" Then
            ElseIf NomColumna = "ImprimirXec" Then 'Click a la columna selecció (Imprimir Bo)
                Dim cela As DataGridViewCell = DgVisor.Rows(e.RowIndex).Cells(e.ColumnIndex)
                Me.DgVisor.EndEdit()
                ' Mono stores a Boolean and stores it again when the cell is left: the edit ends here and
                ' the row takes the CheckState that marcarTot gives (drawn ticked, equal to 1 or 0).
                If TypeOf cela.Value Is Boolean Then cela.Value = If(CBool(cela.Value), CheckState.Checked, CheckState.Unchecked)
                If CBXSeleccionarTot.Checked = True Then
                    CBXSeleccionarTot.Checked = False
                Else
                    tota = True
                    i = 0
                    While i < DgVisor.Rows.Count And tota = True
                        ' CheckState.Checked (1) converts to True and Unchecked (0) to False; a
                        ' DBNull cell throws, and the empty Catch ends the handler.
                        tota = DgVisor.Rows(i).Cells("ImprimirXec").Value
                        i = i + 1
                    End While
                    If tota = True Then
                        CBXSeleccionarTot.Checked = True
                    Else
                        CBXSeleccionarTot.Checked = False
                    End If
                End If
                TxtTSaldo.Text = (Me.totalGraellaMarcats).ToString("N2")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BTREfAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTREfAjuda.Click
        Dim ajuda As New AjudaRef.ReferenciaAplicacio("VisuaXecs.rtf")
        ajuda.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints straight to the printer through ImpVisorXecs with a fixed report name, with no bank
    ''' dialog, then runs the same marking flow.
    ''' </summary>
    Private Sub BTPagareTELDAREN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        consulta = retornaConsulta() 'Afegeix els camps sql de la ventana 
        consulta = consulta + consultaCampsSel()
        Dim pagare As ImpVisorXecs
        pagare = New ImpVisorXecs(con, consulta + " order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", "PAGAREBIBM", importsToString(), DataXec.Value, "", "", "", "")
        pagare.CRVisor.PrintReport()
        marcarXec()
    End Sub

    Private Sub BTXecTELDAREN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        consulta = retornaConsulta() 'Afegeix els camps sql de la ventana 
        consulta = consulta + consultaCampsSel()
        Dim pagare As ImpVisorXecs
        pagare = New ImpVisorXecs(con, consulta + " order by Cast(Concat(Substring(`Data`,7,4),'-',Substring(`Data`,4,2),'-',Substring(`Data`,1,2))as Date)", "TELDAREN", importsToString(), DataXec.Value, "", "", "", "")
        pagare.CRVisor.PrintReport()
        marcarXec()
    End Sub

    ''' <summary>
    ''' Opens the account lookup in one of three modes: by account prefix when the account box has
    ''' text, by description substring when only the description has text, or over the whole plan.
    ''' The chosen account is read back from AjudesPetites.Valors and copied only if it exists in
    ''' DsGral.
    ''' </summary>
    Private Sub ajudaCompte()
        Dim ajuda As AjudesPetites.AjudaCompte
        If String.IsNullOrEmpty(TxtCompte.Text.Replace(" ", "")) = False Then
            ajuda = New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "' and idEmpresa=" & GV.GVIdEmpresa & " And cast(Compte as char) like'" & MySqlHelper.EscapeString(TxtCompte.Text.Replace(" ", "")) & "%'", CInt(TxtCompte.Text.Replace(" ", "")))
            ajuda.ShowDialog()
            If DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TxtCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        ElseIf String.IsNullOrEmpty(TxtDescCompte.Text) = False Then
            ajuda = New AjudesPetites.AjudaCompte(con)
            ajuda.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "' and Designacio LIKE'%" & MySqlHelper.EscapeString(TxtDescCompte.Text) & "%' and idEmpresa=" & GV.GVIdEmpresa)
            ajuda.ShowDialog()
            If DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TxtCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        Else
            ajuda = New AjudesPetites.AjudaCompte(con)
            ajuda.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "' and idEmpresa=" & GV.GVIdEmpresa)
            ajuda.ShowDialog()
            If DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TxtCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        End If
    End Sub

    ''' <summary>
    ''' The box's new state decides whether every row is ticked or unticked; the total is then
    ''' recomputed.
    ''' </summary>
    Private Sub CBXSeleccionarTot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBXSeleccionarTot.Click
        If CBXSeleccionarTot.Checked = True Then
            marcarTot()
        Else
            desmarcarTot()
        End If
        TxtTSaldo.Text = (Me.totalGraellaMarcats).ToString("N2")
    End Sub

    ''' <summary>
    ''' Sums Debit minus Credit over ticked rows, rounding at each step, and returns the absolute
    ''' value. Example: ticked credits 100.25 and 50 give -150.25, shown as 150.25.
    ''' </summary>
    Private Function totalGraellaMarcats() As Double
        totalGraellaMarcats = 0d
        Dim i As Integer = 0
        For i = 0 To DgVisor.Rows.Count - 1
            If DgVisor.Rows(i).Cells("ImprimirXec").Value = 1 Then
                totalGraellaMarcats = Math.Round((totalGraellaMarcats + parsejaImport(DgVisor.Rows(i).Cells("Debit").Value)) - parsejaImport(DgVisor.Rows(i).Cells("Credit").Value), 2)
            End If
        Next
        Return Math.Abs(totalGraellaMarcats)
    End Function

    ''' <summary>
    ''' Returns 0 for DBNull or any text that does not parse, so blank amounts do not break the
    ''' total.
    ''' </summary>
    Private Function parsejaImport(ByVal d As Object) As Double
        parsejaImport = 0d
        Try
            parsejaImport = Double.Parse(d)
        Catch ex As Exception
        End Try
        Return Math.Round(parsejaImport, 2)
    End Function

    ''' <summary>
    ''' Stores CheckState values rather than Booleans, to match what GuardarXec and
    ''' totalGraellaMarcats compare against 1.
    ''' </summary>
    Private Sub marcarTot()
        Try
            Dim i As Integer = 0
            For i = 0 To DgVisor.Rows.Count - 1
                DgVisor.Rows(i).Cells("ImprimirXec").Value = CheckState.Checked
            Next
            CBXSeleccionarTot.Checked = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub desmarcarTot()
        Try
            Dim i As Integer = 0
            For i = 0 To DgVisor.Rows.Count - 1
                DgVisor.Rows(i).Cells("ImprimirXec").Value = CheckState.Unchecked
            Next
            CBXSeleccionarTot.Checked = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TBTCalculadora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTCalculadora.Click
        obrirCalc()
    End Sub
End Class
