' Builds a filter over the company's due-date records in the venciment table from the form's
' controls, and passes the resulting query to ImpVisorVenciments to show it on screen, print it
' directly or export it. passarCon must run before the form is shown, because the Shown handler
' uses the RutinesUtilitaris it creates to check for an exercise, load the exercise date bounds
' and decide whether the currency combo stays enabled. MuntarSql writes the shared fields sql and
' OrderSql from the account boxes, date range, debit or credit choice, currency and the two
' combos. Visualitzar, Imprimir and Exportar each call it first and then wrap those fields in a
' SELECT on venciment. Account boxes are filled by typing, with zero padding when focus leaves the
' box, or through the AjudaCompte lookup dialog, and the view options can be saved to and reloaded
' from application settings.
Imports ClassesBd
Imports MySql.Data.MySqlClient
Imports Log.Log
Imports System.Windows.Forms
Imports GlobalVars

Public Class VisuaVenciment

    ''' <summary>
    ''' Connection set by passarCon and used by every query here; it is also handed to the viewer
    ''' and to the lookup dialogs.
    ''' </summary>
    Dim con As UtilitatsBD
    Dim rutines As RutinesUtilitaris
    ''' <summary>
    ''' A single adapter field that each query in omplirDs replaces with a new one.
    ''' </summary>
    Dim dt As MySqlDataAdapter
    ''' <summary>
    ''' WHERE fragment with no leading WHERE or And, rebuilt on every MuntarSql call; an empty value
    ''' means no filter beyond the company.
    ''' </summary>
    Dim sql As String = ""
    ''' <summary>
    ''' ORDER BY clause set by MuntarSql. It starts empty and keeps its last value when neither
    ''' ordering radio is checked.
    ''' </summary>
    Dim OrderSql As String = ""
    ''' <summary>
    ''' Created lazily by obrirCalc and closed together with this form.
    ''' </summary>
    Dim Calculadora As Calculadora
    ''' <summary>
    ''' Must be called before the form is shown; otherwise rutines is Nothing when the Shown handler
    ''' uses it.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As UtilitatsBD)
        con = connectar
        rutines = New RutinesUtilitaris(connectar)
    End Sub

    Private Sub VisuaVenciment_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Calculadora is Nothing if the calculator was never opened, and the empty Catch lets
            ' the close continue in that case.
            Me.Calculadora.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub VisuaVenciment_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F5 opens the calculator and Ctrl+N resets every filter through netejaTot, the same reset
        ' as the TbtNou button.
        If e.KeyCode = Keys.F5 Then
            obrirCalc()
        ElseIf e.Control Then
            If e.KeyCode = Keys.N Then
                netejaTot()
            End If
        End If
    End Sub

    Private Sub obrirCalc()
        ' The exception is the branch. If Calculadora is Nothing, or was closed and disposed, Hide
        ' or Show throws and the Catch builds a new one; otherwise Hide followed by Show
        ' redisplays the existing window.
        Try
            Me.Calculadora.Hide()
            Me.Calculadora.Show()
        Catch
            Me.Calculadora = New Calculadora(Me)
            Me.Calculadora.Show()
        End Try
    End Sub

    Private Sub VisuaVenciment_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Without an exercise there is nothing to filter, so the form closes immediately.
        If Not rutines.HiHaExercici Then
            MsgBox("No hi ha Exercicis.")
            Me.Close()
        Else

            Me.Show()
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' PlaCompte must be loaded here, because the description lookups and the ajudaCompte
            ' handlers search DsGral.PlaCompte.
            omplirDs()
            Try
                ' Defaults the date range to the exercise bounds. Any failure is ignored and
                ' leaves the pickers at their designer values.
                DataMin.Value = rutines.donamDataMinExer
                DataMin.Refresh()
                DataMax.Value = rutines.donamDataMaxExer
                DataMax.Refresh()
            Catch ex As Exception

            End Try

            ' Disabling the combo also removes the Divisa condition, because MuntarSql tests
            ' CbDivises.Enabled.
            If Not rutines.GetIsMultiMoneda Then
                CbDivises.Enabled = False
            Else

                Try
                    ' Preselects the entry whose value is 1; any failure leaves the selection
                    ' unchanged.
                    CbDivises.SelectedValue = 1L
                Catch ex As Exception

                End Try

            End If
            ' Index 0 in both combos gives case 1 in MuntarSql, so it adds no payment and no
            ' cheque condition.
            CBFormaPagament.SelectedIndex = 0
            CBFiltrar.SelectedIndex = 0

            Me.Text = Me.Text & " - " & Me.con.getNomEmpresa
            Windows.Forms.Cursor.Current = Cursors.Default

            ' Runs last so saved settings override the defaults set above; if loading throws,
            ' CarregarParam falls back to netejaTot.
            CarregarParam()
        End If

    End Sub

    ''' <summary>
    ''' Loads the current exercise and company rows into three DsGral tables. On the repeated Fill
    ''' calls, tables with a primary key, such as PlaCompte keyed on Compte, have matching rows
    ''' merged.
    ''' </summary>
    Public Sub omplirDs()
        dt = New MySqlDataAdapter("Select * From exercicis Where NomExercici='" & GVNomExercici & "' and IdEmpresa=" & GVIdEmpresa, con.myCon)
        dt.Fill(DsGral, "Exercicis")

        dt = New MySqlDataAdapter("Select * From placompte Where NomExercici='" & GVNomExercici & "' and IdEmpresa=" & GVIdEmpresa, con.myCon)
        dt.Fill(DsGral, "PlaCompte")

        dt = New MySqlDataAdapter("Select * From moneda Where NomExercici='" & GVNomExercici & "' and IdEmpresa=" & GVIdEmpresa, con.myCon)
        dt.Fill(DsGral, "Divises")
    End Sub

    Private Sub BtVisualitzar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtVisualitzar.Click, TbtVisualitzar.Click
        ' Copies a single filled account into the empty box, so one account becomes a range from
        ' that account to itself.
        If TxtCompte.Text = "" Then
            TxtCompte.Text = TxtCompte2.Text
            TxtDescCompte.Text = TxtDescCompte2.Text
        End If
        If TxtCompte2.Text = "" Then
            TxtCompte2.Text = TxtCompte.Text
            TxtDescCompte2.Text = TxtDescCompte.Text
        End If
        Visualitzar()

    End Sub
    Private Sub BtImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimir.Click, TBTImprimir.Click
        Imprimir()
    End Sub

    Private Sub BtExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtExportar.Click, TbtExportar.Click
        Exportar()
    End Sub

    ''' <summary>
    ''' Shows the report on screen. Unlike Imprimir and Exportar, its query also requires Data
    ''' &lt;&gt; ''. The gathered strings are passed to ImpVisorVenciments along with the query.
    ''' </summary>
    Public Sub Visualitzar()
        MuntarSql()
        ' Logs the bare WHERE fragment under VENCI; the full query is logged again below.
        escriuLiniaLog("VENCI", sql)
        Dim CompteMin As String = TxtCompte.Text
        Dim CompteMax As String = TxtCompte2.Text
        Dim DataMini As String
        Dim DataMaxim As String
        Dim formapag As String
        Dim Filtra As String
        Dim visualitza As String
        Dim ordena As String
        ' The date texts are passed only when the date range is active, and blank strings are
        ' passed otherwise.
        If RDData.Checked Then
            DataMini = DataMin.Text
            DataMaxim = DataMax.Text
        Else
            DataMini = ""
            DataMaxim = ""
        End If
        ' SelectedItem is converted to String implicitly, and "Tots" stands in when nothing is
        ' selected.
        If CBFormaPagament.SelectedIndex > -1 Then
            formapag = CBFormaPagament.SelectedItem
        Else
            formapag = "Tots"
        End If
        If CBFiltrar.SelectedIndex > -1 Then
            Filtra = CBFiltrar.SelectedItem
        Else
            Filtra = "Tots"
        End If
        ' Mirrors the debit or credit radio that MuntarSql turns into a condition, as a label
        ' string.
        If RDDebit.Checked Then
            visualitza = "Dèbit"
        Else
            If RDCredit.Checked Then
                visualitza = "Crèdit"
            Else
                visualitza = ""
            End If
        End If
        If RDOData.Checked Then
            ordena = "Data"
        Else
            ordena = "Compte"
        End If

        ' With company 5 and no filters, the query is "Select * From venciment Where Data <> ''
        ' and IdEmpresa=5  Order By cast(...)". With filters, " And " plus sql is inserted before
        ' the ORDER BY.
        If sql = "" Then
            Dim vis As New ImpVisorVenciments(con, "Select * From venciment Where Data <> '' and IdEmpresa=" & GlobalVars.GVIdEmpresa & " " & OrderSql, RDOData.Checked, selLListatRPT(), CompteMin, CompteMax, DataMini, DataMaxim, formapag, Filtra, visualitza, ordena)
            escriuLiniaLog("VENCI", "Select * From venciment Where Data <> '' and IdEmpresa=" & GlobalVars.GVIdEmpresa & " " & OrderSql)
            vis.Show()
        Else
            Dim vis As New ImpVisorVenciments(con, "Select * From venciment Where Data <> '' and IdEmpresa=" & GlobalVars.GVIdEmpresa & " And " & sql & " " & OrderSql, RDOData.Checked, selLListatRPT(), CompteMin, CompteMax, DataMini, DataMaxim, formapag, Filtra, visualitza, ordena)
            escriuLiniaLog("VENCI", "Select * From venciment Where Data <> '' and IdEmpresa=" & GlobalVars.GVIdEmpresa & " And " & sql & " " & OrderSql)
            vis.Show()
        End If
    End Sub

    ''' <summary>
    ''' Builds the same viewer as Visualitzar without showing it, and sends its report straight to
    ''' the printer through ImprimirRPT.
    ''' </summary>
    Public Sub Imprimir()
        MuntarSql()

        Dim CompteMin As String = TxtCompte.Text
        Dim CompteMax As String = TxtCompte2.Text
        Dim DataMini As String
        Dim DataMaxim As String
        Dim formapag As String
        Dim Filtra As String
        Dim visualitza As String
        Dim ordena As String
        If RDData.Checked Then
            DataMini = DataMin.Text
            DataMaxim = DataMax.Text
        Else
            DataMini = ""
            DataMaxim = ""
        End If
        If CBFormaPagament.SelectedIndex > -1 Then
            formapag = CBFormaPagament.SelectedItem
        Else
            formapag = "Tots"
        End If
        If CBFiltrar.SelectedIndex > -1 Then
            Filtra = CBFiltrar.SelectedItem
        Else
            Filtra = "Tots"
        End If
        If RDDebit.Checked Then
            visualitza = "Dèbit"
        Else
            If RDCredit.Checked Then
                visualitza = "Crèdit"
            Else
                visualitza = ""
            End If
        End If
        If RDOData.Checked Then
            ordena = "Data"
        Else
            ordena = "Compte"
        End If
        If sql = "" Then
            Dim vis As New ImpVisorVenciments(con, "Select * From venciment Where IdEmpresa=" & GlobalVars.GVIdEmpresa & " " & OrderSql, RDOData.Checked, selLListatRPT(), CompteMin, CompteMax, DataMini, DataMaxim, formapag, Filtra, visualitza, ordena)
            Try
                ' Print errors are swallowed here as well as inside ImprimirRPT, so a failed print
                ' shows no message.
                ImprimirRPT(vis)
            Catch ex As Exception

            End Try
        Else
            Dim vis As New ImpVisorVenciments(con, "Select * From venciment Where IdEmpresa=" & GlobalVars.GVIdEmpresa & " And " & sql & " " & OrderSql, RDOData.Checked, selLListatRPT(), CompteMin, CompteMax, DataMini, DataMaxim, formapag, Filtra, visualitza, ordena)
            Try
                ImprimirRPT(vis)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds the viewer without showing it, and hands its CRVisor to
    ''' ExportarDadesCRV.exportaReport, which performs the export.
    ''' </summary>
    Public Sub Exportar()
        MuntarSql()

        Dim CompteMin As String = TxtCompte.Text
        Dim CompteMax As String = TxtCompte2.Text
        Dim DataMini As String
        Dim DataMaxim As String
        Dim formapag As String
        Dim Filtra As String
        Dim visualitza As String
        Dim ordena As String
        If RDData.Checked Then
            DataMini = DataMin.Text
            DataMaxim = DataMax.Text
        Else
            DataMini = ""
            DataMaxim = ""
        End If
        If CBFormaPagament.SelectedIndex > -1 Then
            formapag = CBFormaPagament.SelectedItem
        Else
            formapag = "Tots"
        End If
        If CBFiltrar.SelectedIndex > -1 Then
            Filtra = CBFiltrar.SelectedItem
        Else
            Filtra = "Tots"
        End If
        If RDDebit.Checked Then
            visualitza = "Dèbit"
        Else
            If RDCredit.Checked Then
                visualitza = "Crèdit"
            Else
                visualitza = ""
            End If
        End If
        If RDOData.Checked Then
            ordena = "Data"
        Else
            ordena = "Compte"
        End If
        If sql = "" Then
            Dim vis As New ImpVisorVenciments(con, "Select * From venciment Where IdEmpresa=" & GlobalVars.GVIdEmpresa & " " & OrderSql, RDOData.Checked, selLListatRPT(), CompteMin, CompteMax, DataMini, DataMaxim, formapag, Filtra, visualitza, ordena)
            ExportarDadesCRV.exportaReport(vis.CRVisor)
        Else
            Dim vis As New ImpVisorVenciments(con, "Select * From venciment Where IdEmpresa=" & GlobalVars.GVIdEmpresa & " And " & sql & " " & OrderSql, RDOData.Checked, selLListatRPT(), CompteMin, CompteMax, DataMini, DataMaxim, formapag, Filtra, visualitza, ordena)
            ExportarDadesCRV.exportaReport(vis.CRVisor)
        End If
    End Sub
    ''' <summary>
    ''' Prints directly with the printer, copies, page range and collation chosen in PrintDialog.
    ''' Paper is set to A4 with automatic source whatever the dialog holds.
    ''' </summary>
    Private Sub ImprimirRPT(ByRef Visor As ImpVisorVenciments)
        ' En aquest punt poso la impressió de l'ImpVisorVenciments de manera directe.
        ' Sense visualitzar el report.
        Try

            If PrintDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' Obtenir la impressora seleccionada pel diàleg impressora (PrintDialog) de l'usuari.
                Dim ImpressoraCopies As Integer = PrintDialog.PrinterSettings.Copies
                Dim ImpressoraNom As String = PrintDialog.PrinterSettings.PrinterName
                ' When no page range is chosen these are 0, which PrintToPrinter treats as the
                ' whole report.
                Dim ImpressoraDesde As Integer = PrintDialog.PrinterSettings.FromPage
                Dim ImpressoraFinsA As Integer = PrintDialog.PrinterSettings.ToPage
                Dim ImpressoraCollate As Boolean = PrintDialog.PrinterSettings.Collate

                Visor.ImpVenciment1.PrintOptions.PrinterName = ImpressoraNom
                ' Amb aquesta instruccio havria de triar segons format (A4) des de la Impressora.
                Visor.ImpVenciment1.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                Visor.ImpVenciment1.PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Auto
                ' Procedir a la impressió de l'informe (NO visualitzar).
                Visor.ImpVenciment1.PrintToPrinter(ImpressoraCopies, ImpressoraCollate, ImpressoraDesde, ImpressoraFinsA)
            Else
                ' Usuari ha cancel·lat la impressió, amb el botó "Cancel·lar" de PrintDialog.
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Picks the report layout. Account ordering selects ImpVenciment2.rpt, while date ordering or
    ''' no ordering selects ImpVenciment.rpt; the Compte check comes second, so it wins if both are
    ''' set.
    ''' </summary>
    Private Function selLListatRPT() As String
        Dim aux As String = ""
        If RDOData.Checked = True Then
            aux = "ImpVenciment.rpt"
        End If
        If RDOCompte.Checked Then
            aux = "ImpVenciment2.rpt"
        End If
        If aux = "" Then
            aux = "ImpVenciment.rpt"
        End If
        Return aux

    End Function

    ''' <summary>
    ''' Returns the same debit or credit condition that MuntarSql builds, but with a leading "and"
    ''' so it can be appended directly; it returns an empty string when neither radio is checked.
    ''' </summary>
    Public Function VisualDebCred() As String
        Dim condicio As String
        If RDDebit.Checked Then
            condicio = " and Debit<>0 and Debit Is Not Null"
        Else
            If RDCredit.Checked Then
                condicio = " And Credit<>0 and Credit IS NOT NULL"
            Else
                condicio = ""
            End If
        End If
        Return condicio
    End Function

    ''' <summary>
    ''' Resets every filter to its initial state: no accounts, exercise date bounds, no currency,
    ''' first combo entries, date ordering, no date range and no debit or credit filter.
    ''' </summary>
    Public Sub netejaTot()
        TxtCompte.Text = ""
        TxtCompte2.Text = ""
        TxtDescCompte.Text = ""
        TxtDescCompte2.Text = ""
        Try
            DataMin.Value = rutines.donamDataMinExer
            DataMin.Refresh()
            DataMax.Value = rutines.donamDataMaxExer
            DataMax.Refresh()
        Catch ex As Exception

        End Try
        ' Index -1 leaves SelectedValue as Nothing, so MuntarSql adds no Divisa condition.
        CbDivises.SelectedIndex = -1
        CBFormaPagament.SelectedIndex = 0
        CBFiltrar.SelectedIndex = 0
        RDOData.Checked = True
        RDOCompte.Checked = False
        ' The pickers are disabled again here; RDData_Click is the only code in this form that
        ' enables them.
        RDData.Checked = False
        RDDebit.Checked = False
        RDCredit.Checked = False
        DataMin.Enabled = False
        DataMax.Enabled = False
        DataMin.TabStop = False
        DataMax.TabStop = False
    End Sub

    ''' <summary>
    ''' Only enables the pickers; unchecking RDData leaves them enabled, but MuntarSql ignores their
    ''' values unless RDData is checked.
    ''' </summary>
    Private Sub RDData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDData.Click
        If RDData.Checked = True Then
            DataMin.Enabled = True
            DataMax.Enabled = True
            DataMin.TabStop = True
            DataMax.TabStop = True

        End If
    End Sub

    Private Sub TxtDescCompte_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescCompte.GotFocus
        Dim compteNum As Long
        ' PlaCompte is looked up by Compte as a Long, so a box that holds more than digits is skipped.
        If Not TxtCompte.Text = "" AndAlso Long.TryParse(TxtCompte.Text, compteNum) Then
            ' Fills the description only when the number exists in the PlaCompte rows loaded by
            ' omplirDs; otherwise the box keeps its text.
            If Not DsGral.PlaCompte.FindByCompte(compteNum) Is Nothing Then
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(compteNum).Designacio
            End If
        End If
    End Sub

    Private Sub TxtDescCompte2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescCompte2.GotFocus
        Dim compteNum As Long
        If Not TxtCompte2.Text = "" AndAlso Long.TryParse(TxtCompte2.Text, compteNum) Then
            If Not DsGral.PlaCompte.FindByCompte(compteNum) Is Nothing Then
                TxtDescCompte2.Text = DsGral.PlaCompte.FindByCompte(compteNum).Designacio
            End If
        End If
    End Sub

    Private Sub BtAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAjuda.Click
        ajudaCompte()
    End Sub

    Private Sub BtAjuda2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAjuda2.Click
        ajudaCompte2()
    End Sub

    ''' <summary>
    ''' Expands a dot in the account text into zeros so the result is eight characters. dif is 7
    ''' minus (length - 1), and the loop writes dif + 1 zeros. For example, "43." has length 3, so
    ''' dif is 5, six zeros replace the dot and the result is "43000000". For text of nine or more
    ''' characters, dif is negative, the loop does not run, and the dot is simply removed. Text
    ''' without a dot is unchanged.
    ''' </summary>
    Public Sub afegirZeros()
        Dim dif As Integer
        Dim cadena As String = ""
        Dim i As Integer = 0
        dif = 7 - (TxtCompte.Text.Length - 1)
        For i = 0 To dif
            cadena = cadena & 0
        Next
        TxtCompte.Text = TxtCompte.Text.Replace(".", cadena)
    End Sub

    ''' <summary>
    ''' Same zero padding as afegirZeros, applied to the second account box.
    ''' </summary>
    Public Sub afegirZeros2()
        Dim dif As Integer
        Dim cadena As String = ""
        Dim i As Integer = 0
        dif = 7 - (TxtCompte2.Text.Length - 1)
        For i = 0 To dif
            cadena = cadena & 0
        Next
        TxtCompte2.Text = TxtCompte2.Text.Replace(".", cadena)
    End Sub

    ''' <summary>
    ''' Opens the account lookup in one of three modes. If an account is typed, it searches by that
    ''' number as a prefix; else if a description is typed, it searches Designacio containing that
    ''' text; otherwise it lists the whole chart. After the dialog closes, it reads
    ''' AjudesPetites.Valors.getCompte and fills both boxes only when that account is found in
    ''' DsGral.PlaCompte.
    ''' </summary>
    Private Sub ajudaCompte()


        If Not String.IsNullOrEmpty(TxtCompte.Text.Replace(" ", "")) Then
            ' The prefix match compares Compte as text, so "43" finds 43000000 and 43100000. The
            ' typed text is also passed through CInt, so it must convert to an Integer.
            Dim ajudaComp As AjudesPetites.AjudaCompte = New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GVNomExercici & "' and idEmpresa=" & GVIdEmpresa & " And cast(Compte as char) like'" + MySqlHelper.EscapeString(TxtCompte.Text.Replace(" ", "")) + "%'", CInt(TxtCompte.Text.Replace(" ", "")))
            ajudaComp.ShowDialog()
            If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                TxtCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        Else
            If Not String.IsNullOrEmpty(TxtDescCompte.Text) Then
                Dim ajudaCompte As AjudesPetites.AjudaCompte = New AjudesPetites.AjudaCompte(con)
                ajudaCompte.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GVNomExercici & "' and Designacio LIKE'%" + MySqlHelper.EscapeString(TxtDescCompte.Text) + "%' and idEmpresa=" & GVIdEmpresa)
                ajudaCompte.ShowDialog()
                If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                    TxtCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                    TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                End If
            Else
                Dim ajudaCompte As AjudesPetites.AjudaCompte = New AjudesPetites.AjudaCompte(con)
                ajudaCompte.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GVNomExercici & "' and idEmpresa=" & GVIdEmpresa)
                ajudaCompte.ShowDialog()
                If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                    TxtCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                    TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same three-mode lookup as ajudaCompte, feeding the second account and description boxes.
    ''' </summary>
    Private Sub ajudaCompte2()


        If Not String.IsNullOrEmpty(TxtCompte2.Text.Replace(" ", "")) Then
            Dim ajudaComp As AjudesPetites.AjudaCompte = New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GVNomExercici & "' and idEmpresa=" & GVIdEmpresa & " And cast(Compte as char) like'" + MySqlHelper.EscapeString(TxtCompte2.Text.Replace(" ", "")) + "%'", CInt(TxtCompte2.Text.Replace(" ", "")))
            ajudaComp.ShowDialog()
            If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                TxtCompte2.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescCompte2.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        Else
            If Not String.IsNullOrEmpty(TxtDescCompte2.Text) Then
                Dim ajudaCompte As AjudesPetites.AjudaCompte = New AjudesPetites.AjudaCompte(con)
                ajudaCompte.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GVNomExercici & "' and Designacio LIKE'%" + MySqlHelper.EscapeString(TxtDescCompte2.Text) + "%' and idEmpresa=" & GVIdEmpresa)
                ajudaCompte.ShowDialog()
                If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                    TxtCompte2.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                    TxtDescCompte2.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                End If
            Else
                Dim ajudaCompte As AjudesPetites.AjudaCompte = New AjudesPetites.AjudaCompte(con)
                ajudaCompte.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GVNomExercici & "' and idEmpresa=" & GVIdEmpresa)
                ajudaCompte.ShowDialog()
                If Not DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                    TxtCompte2.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                    TxtDescCompte2.Text = DsGral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A space opens the lookup instead of being typed, using whatever is already in the box as the
    ''' search.
    ''' </summary>
    Private Sub TxtCompte_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCompte.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ""
            Me.ajudaCompte()
        End If
    End Sub

    Private Sub TxtCompte2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCompte2.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ""
            Me.ajudaCompte2()
        End If
    End Sub

    ''' <summary>
    ''' In the description box, a space also opens the lookup, using the account box first and the
    ''' description text only when the account box is empty.
    ''' </summary>
    Private Sub TxtDescCompte_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescCompte.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ""
            Me.ajudaCompte()
        End If
    End Sub

    Private Sub TxtDescCompte2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescCompte2.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ""
            Me.ajudaCompte2()
        End If
    End Sub

    ''' <summary>
    ''' Pads the account to eight digits when it holds a dot, then copies it into the second box if
    ''' that box is still empty.
    ''' </summary>
    Private Sub TxtCompte_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompte.LostFocus
        If Not TxtCompte.Text.Replace(" ", "") = "" Then
            afegirZeros()
        End If
        If TxtCompte2.Text = "" Then
            TxtCompte2.Text = TxtCompte.Text
            TxtDescCompte2.Text = TxtDescCompte.Text
        End If
    End Sub

    Private Sub TxtCompte2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompte2.LostFocus
        If Not TxtCompte2.Text.Replace(" ", "") = "" Then
            afegirZeros2()
        End If
        If TxtCompte.Text = "" Then
            TxtCompte.Text = TxtCompte2.Text
            TxtDescCompte.Text = TxtDescCompte2.Text
        End If
    End Sub

    ''' <summary>
    ''' Appends conditions in a fixed order: account range and payment form, date range, debit or
    ''' credit, currency, and cheque state. Each step adds an And connective only when sql is
    ''' already non-empty, so the result can follow " And " in the callers.
    ''' </summary>
    Public Sub MuntarSql()
        Dim Pagament As String = ""
        Try
            ' SelectedIndex + 1 maps -1 and 0 to no condition and indexes 1 to 4 to the codes 10
            ' to 13. Any later index excludes all four codes. For example, index 2 gives case 3
            ' and formaPagament=11.
            Select Case CBFormaPagament.SelectedIndex + 1
                Case 0
                    Pagament = ""
                Case 1
                    Pagament = ""
                Case 2
                    Pagament = " (Compte in (Select compte From placompte Where (idempresa=" & GlobalVars.GVIdEmpresa & " and nomexercici='" & GlobalVars.GVNomExercici & "') and formaPagament=" & 10 & "))"
                Case 3
                    Pagament = " (Compte in (Select compte From placompte Where (idempresa=" & GlobalVars.GVIdEmpresa & " and nomexercici='" & GlobalVars.GVNomExercici & "') and formaPagament=" & 11 & "))"
                Case 4
                    Pagament = " (Compte in (Select compte From placompte Where (idempresa=" & GlobalVars.GVIdEmpresa & " and nomexercici='" & GlobalVars.GVNomExercici & "') and formaPagament=" & 12 & "))"

                Case 5
                    Pagament = " (Compte in (Select compte From placompte Where (idempresa=" & GlobalVars.GVIdEmpresa & " and nomexercici='" & GlobalVars.GVNomExercici & "') and formaPagament=" & 13 & "))"
                Case Else
                    Pagament = " (Compte in (Select compte From placompte Where (idempresa=" & GlobalVars.GVIdEmpresa & " and nomexercici='" & GlobalVars.GVNomExercici & "') and (formaPagament<>" & 10 & " and formaPagament<>" & 11 & " and formaPagament<>" & 12 & " and formaPagament<>" & 13 & ")))"
            End Select
        Catch ex As Exception
            ' If the combo cannot be read, no payment condition is added.
            Pagament = ""
        End Try


        ' The account filter needs both boxes filled. An account matches if its text starts with
        ' either bound or lies between them as a string. For example, "43000000" and "43009999"
        ' include 43005000, while "43" and "44" also include 4350 through the Between test.
        If Not TxtCompte.Text.Replace(" ", "") = "" And Not TxtCompte2.Text.Replace(" ", "") = "" Then
            If Pagament = "" Then
                ' Les 2 caixes amb dades
                ' Pagament=""
                sql = " ((Cast(Compte as char) Like'" + MySqlHelper.EscapeString(TxtCompte.Text.Replace(" ", "")) + "%' or cast(Compte as char) Like'" + MySqlHelper.EscapeString(TxtCompte2.Text.Replace(" ", "")) + "%') or  (cast(Compte as char) Between '" + MySqlHelper.EscapeString(TxtCompte.Text.Replace(" ", "")) + "' and '" + MySqlHelper.EscapeString(TxtCompte2.Text.Replace(" ", "")) + "'))"
            Else
                ' Les 2 caixes amb dades
                ' Pagament<>""
                sql = " ((Cast(Compte as char) Like'" + MySqlHelper.EscapeString(TxtCompte.Text.Replace(" ", "")) + "%' or cast(Compte as char) Like'" + MySqlHelper.EscapeString(TxtCompte2.Text.Replace(" ", "")) + "%') or  (cast(Compte as char) Between '" + MySqlHelper.EscapeString(TxtCompte.Text.Replace(" ", "")) + "' and '" + MySqlHelper.EscapeString(TxtCompte2.Text.Replace(" ", "")) + "')) and " & Pagament

            End If
        Else
            If Pagament = "" Then
                sql = ""
            Else
                sql = Pagament
            End If
        End If


        ' Data is text, and the substrings rebuild year-month-day from a dd/mm/yyyy value so the
        ' cast gives a real date to compare with the pickers.
        If RDData.Checked Then
            If Not sql = "" Then
                sql = sql + " And (" + "cast(concat(substring(`Data`,7,4),'-',substring(`Data`,4,2),'-',Substring(`Data`,1,2))as date) Between cast('" + DataMin.Value.ToString("yyyy/MM/dd") + "' as date) AND cast('" + DataMax.Value.ToString("yyyy/MM/dd") + "' as date))"
            Else
                sql = "Cast(Concat(Substring(`data`,7,4),'-',substring(`Data`,4,2),'-',Substring(`data`,1,2))as date) Between cast('" + DataMin.Value.ToString("yyyy/MM/dd") + "' as date) AND cast('" + DataMax.Value.ToString("yyyy/MM/dd") + "' as date)"
            End If
        End If
        ' Debit filters rows with a non-zero Debit, and Credit filters rows with a non-zero
        ' Credit; with neither checked, no amount condition is added.
        If RDDebit.Checked Then
            If Not sql = "" Then
                sql = sql + " and (Debit<>0 and Debit Is Not Null)"
            Else
                sql = " (Debit<>0 and Debit Is Not Null)"
            End If
        Else
            If RDCredit.Checked Then
                If Not sql = "" Then
                    sql = sql + " And (Credit<>0 and Credit IS NOT NULL)"
                Else
                    sql = " (Credit<>0 and Credit IS NOT NULL)"
                End If
            End If
        End If

        ' A currency condition is added only when the combo is enabled and has a selected value,
        ' which is concatenated as is.
        If CbDivises.Enabled Then
            If Not CbDivises.SelectedValue Is Nothing Then
                If Not sql = "" Then
                    sql = sql + " AND (Divisa=" & CbDivises.SelectedValue & ") "
                Else
                    sql = "(Divisa=" & CbDivises.SelectedValue & ") "
                End If

            End If
        End If

        Try
            ' CBFiltrar index 1 gives case 2, keeping rows whose Xec is null or not 1. Index 2
            ' gives case 3, keeping Xec=1. Any other index adds nothing.
            Select Case CBFiltrar.SelectedIndex + 1
                Case 0
                Case 1
                Case 2
                    If Not sql = "" Then
                        sql = sql + " AND ((Xec is null) or (Xec<>1)) "
                    Else
                        sql = sql + " ((Xec is null) or (Xec<>1)) "
                    End If
                Case 3
                    If Not sql = "" Then
                        sql = sql + " AND (Xec=1) "
                    Else
                        sql = sql + " (Xec=1) "
                    End If
            End Select
        Catch ex As Exception

        End Try

        ' Date ordering sorts by the rebuilt date, and account ordering sorts by Compte and then
        ' by date within each account.
        If RDOData.Checked Then
            OrderSql = " Order By cast(concat(substring(`Data`,7,4),'-',substring(`Data`,4,2),'-',Substring(`Data`,1,2))as date)"
        Else
            If RDOCompte.Checked Then
                OrderSql = " Order By Compte,cast(concat(substring(`Data`,7,4),'-',substring(`Data`,4,2),'-',Substring(`Data`,1,2))as date)"
            End If
        End If
    End Sub

    Private Sub TbtNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbtNou.Click
        netejaTot()
    End Sub

    Private Sub TBTRefAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTRefAjuda.Click
        ' Opens the help text for this screen as a modal dialog.
        Dim RefAjuda As New AjudaRef.ReferenciaAplicacio("Venciment.rtf")
        RefAjuda.ShowDialog()

    End Sub

    Private Sub CBFormaPagament_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CBFormaPagament.KeyPress
        ' Replaces every typed character, so the payment combo changes only by picking from its
        ' list.
        e.KeyChar = ""
    End Sub

    ''' <summary>
    ''' Saves the current view options as text. Empty combos are stored as "Res", the amount filter
    ''' as Debit, Credit or Res, and the ordering as Data or Compte. CarregarParam reads them back
    ''' in the same form.
    ''' </summary>
    Private Sub BTGuardarPresentacio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTGuardarPresentacio.Click
        Dim Config As My.MySettings = My.MySettings.Default


        If CbDivises.Text = "" Then
            Config.Moneda = "Res"
        Else
            Config.Moneda = CbDivises.Text
        End If
        If CBFormaPagament.Text = "" Then
            Config.Pagament = "Res"
        Else
            Config.Pagament = CBFormaPagament.Text
        End If

        If CBFiltrar.Text = "" Then
            Config.Filtrar = "Res"
        Else
            Config.Filtrar = CBFiltrar.Text
        End If
        If RDDebit.Checked Or RDCredit.Checked Then
            If RDDebit.Checked Then
                Config.Visualitzar = "Debit"
            Else
                Config.Visualitzar = "Credit"
            End If
        Else
            Config.Visualitzar = "Res"
        End If
        If RDOData.Checked Then
            Config.Ordenar = "Data"
        Else
            Config.Ordenar = "Compte"
        End If
        Config.Save()
        Config = Nothing
    End Sub
    ''' <summary>
    ''' Restores the options saved by BTGuardarPresentacio_Click, setting the combos through their
    ''' Text. If anything throws, netejaTot resets the whole form instead.
    ''' </summary>
    Private Sub CarregarParam()
        Try
            Dim Config As My.MySettings = My.MySettings.Default
            If Config.Moneda = "Res" Then
                CbDivises.Text = ""
            Else
                CbDivises.Text = Config.Moneda
            End If

            If Config.Pagament = "Res" Then
                CBFormaPagament.Text = ""
            Else
                ' A stored value of "Transferència" is shown as the list entry "Transferència
                ' Andorra".
                If Config.Pagament = "Transferència" Then
                    CBFormaPagament.Text = "Transferència Andorra"
                Else
                    CBFormaPagament.Text = Config.Pagament
                End If

            End If

            If Config.Filtrar = "Res" Then
                CBFiltrar.Text = ""
            Else
                CBFiltrar.Text = Config.Filtrar
            End If
            ' Any stored value other than Res or Debit checks the credit filter.
            If Config.Visualitzar = "Res" Then
                RDDebit.Checked = False
                RDCredit.Checked = False
            Else
                If Config.Visualitzar = "Debit" Then
                    RDDebit.Checked = True
                    RDCredit.Checked = False
                Else
                    RDDebit.Checked = False
                    RDCredit.Checked = True
                End If
            End If
            ' Any stored value other than Data selects account ordering.
            If Config.Ordenar = "Data" Then
                RDOData.Checked = True
                RDOCompte.Checked = False
            Else
                RDOData.Checked = False
                RDOCompte.Checked = True
            End If
            Config = Nothing
        Catch ex As Exception
            netejaTot()
        End Try
    End Sub

    Private Sub TBTCalculadora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTCalculadora.Click
        ' Same entry point as F5 in the form's KeyDown handler.
        obrirCalc()
    End Sub
End Class
