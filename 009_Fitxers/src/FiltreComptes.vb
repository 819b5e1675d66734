' A form that picks a range of accounts from the chart of accounts (placompte) for the current
' company and fiscal year and then previews, prints or exports it as a report. Both constructors
' set the connection, the helper routines and DsGral. The second also takes the default range from
' the first digit of the first and last accounts in the data it receives. The min and max boxes
' and their description boxes open a lookup dialog when Space is pressed. On losing focus, each
' box pads the code with zeros and looks up its description in DsGral.placompte. preparaLlistat
' turns the two boxes and the level into a SQL filter, refills the dataset through
' OmplirdsPlaCompteFiltre and hands it to ImpInformes with the report chosen by
' getInformeAMostrar.
Imports GlobalVars.GV
Imports ClassesBd
Imports ClassesBd.UtilitatsBD
Imports ClassesBd.RutinesUtilitaris
Imports MySql.Data.MySqlClient
Imports ControlsNetHermes.G2MaskedTextBox
Imports Fitxers.DSMySql

Public Class FiltreComptes
    Dim con As UtilitatsBD
    Dim Rutines As RutinesUtilitaris
    Dim dt As MySqlDataAdapter
    Dim sql As String = ""
    Dim sql2 As String = ""
    Dim lector As MySqlDataReader
    Dim lector2 As MySqlDataReader
    ''' <summary>
    ''' Default contents for the min and max boxes that netejaTot restores; this constructor leaves
    ''' them empty, so netejaTot clears both boxes.
    ''' </summary>
    Dim grupMin As String = ""
    Dim grupMax As String = ""

    Public Sub New(ByVal ds As DSMySql, ByVal connectar As UtilitatsBD)
        InitializeComponent()
        con = connectar
        Rutines = New RutinesUtilitaris(connectar)
        DsGral = ds

    End Sub

    ''' <summary>
    ''' Reloads DsGral.placompte for the current year and company. FiltreC must be empty or end in a
    ''' connector such as "AND", because it is pasted straight before the year/company clause. Both
    ''' branches build the same query. Constraints are switched off before the fill, and a failure
    ''' only shows a message and leaves the table empty.
    ''' </summary>
    Private Sub omplirDs(ByVal FiltreC As String, ByVal ordenarPerNom As Boolean)

        Dim varSelect As String = ""
        DsGral.placompte.Clear()
        DsGral.EnforceConstraints = False
        Try
            Cursor.Current = Cursors.WaitCursor
            If ordenarPerNom = True Then
                varSelect = "Select *  From placompte Where " & FiltreC & " (NomExercici='" & GlobalVars.GV.GVNomExercici & "' and IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & ") "
            Else
                varSelect = "Select * From placompte Where " & FiltreC & " (NomExercici='" & GlobalVars.GV.GVNomExercici & "' and IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & ") "
            End If

            dt = New MySqlDataAdapter(varSelect, con.myCon)

            dt.Fill(DsGral, "PlaCompte")
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox("No s'han pogut carregar els comptes: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Expands a "." into enough zeros to make the code eight digits long. For "43.1" (length 4),
    ''' numZeros2 is 3, so the loop runs four times and the zero string grows to five zeros, giving
    ''' "43000001". A string with no dot is returned unchanged.
    ''' </summary>
    Public Function concatenarZeros(ByVal txt As String) As String
        Dim numZeros As String = "0"
        Dim i As Integer = 0
        Dim numZeros2 = 7 - txt.Length
        For i = 0 To numZeros2
            numZeros = numZeros & 0
        Next
        Return txt.Replace(".", numZeros)
    End Function

    ''' <summary>
    ''' Returns the highest existing account whose code starts with the text in TxtCompteMax. Max is
    ''' taken over the char cast, so the comparison is textual, not numeric. If nothing matches, MAX
    ''' returns a single NULL row, the Integer conversion throws, and the catch falls back to the
    ''' typed text. A read or close error also falls back to the typed text.
    ''' </summary>
    Private Function MAXCompte() As Integer
        Dim lector As MySqlDataReader
        Dim compte = 0
        Try
            lector = con.executaSelect("Select Max(Cast(Compte as char)) From placompte Where (idempresa=" & GV.GVIdEmpresa & " And NomExercici='" & GV.GVNomExercici & "') and Substring(Cast(Compte as char),1," & TxtCompteMax.Text.Replace(" ", "").Length & ")='" & MySqlHelper.EscapeString(TxtCompteMax.Text) & "'")
            If lector.HasRows = True Then
                While lector.Read
                    compte = CType(lector.GetValue(0), Integer)
                End While
            Else
                compte = CType(TxtCompteMax.Text, Integer)
            End If
        Catch ex As Exception
            compte = CType(TxtCompteMax.Text, Integer)
        End Try

        Try
            If lector IsNot Nothing Then
                lector.Close()
            End If
        Catch ex As Exception
            compte = CType(TxtCompteMax.Text, Integer)
        End Try

        Return compte
    End Function

    ''' <summary>
    ''' Reloads the full plan so the chosen code's description can be found afterwards, then opens
    ''' the account lookup. A typed code wins and filters by code prefix. Otherwise a typed
    ''' description is searched with its spaces removed, so "Caixa gen" becomes "%Caixagen%". The
    ''' last branch runs only when both boxes are blank and lists the whole plan.
    ''' </summary>
    Private Sub ajudaCompteMin(ByVal con As UtilitatsBD)
        omplirDs("", False)

        If TxtCompteMin.Text.Replace(" ", "") <> "" Then
            Dim formulari As New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and IdEmpresa=" & GV.GVIdEmpresa & " And cast(Compte as char) like'" & MySqlHelper.EscapeString(TxtCompteMin.Text.Replace(" ", "")) & "%'", CInt(TxtCompteMin.Text.Replace(" ", "")))
            formulari.ShowDialog()
        ElseIf (TxtDescComp1.Text.Replace(" ", "") <> "") Then
            Dim formulari As New AjudesPetites.AjudaCompte(con)
            formulari.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and IdEmpresa=" & GV.GVIdEmpresa & " And Designacio Like '%" & MySqlHelper.EscapeString(TxtDescComp1.Text.Replace(" ", "")) & "%'")
            formulari.ShowDialog()
        ElseIf TxtCompteMin.Text.Replace(" ", "") = "" Then
            Dim formulari As New AjudesPetites.AjudaCompte(con)
            formulari.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and IdEmpresa=" & GV.GVIdEmpresa)
            formulari.ShowDialog()
        End If

        ' The dialog returns its choice through the shared AjudesPetites.Valors. A value of 0 or
        ' less means nothing was picked, and the box keeps its text. A failed description lookup
        ' is ignored.
        If AjudesPetites.Valors.getCompte > 0 Then
            Try
                TxtCompteMin.Text = AjudesPetites.Valors.getCompte
                TxtDescComp1.Text = DsGral.placompte.FindByCompte(CLng(TxtCompteMin.Text.Replace(" ", ""))).Designacio
            Catch ex As Exception

            End Try
        End If



        ' Resets the shared selection so that a later lookup does not pick up this one.
        AjudesPetites.Valors.natejarVars()

    End Sub

    ''' <summary>
    ''' Mirror of ajudaCompteMin for the upper bound, filling TxtCompteMax and TxtDescComp2. Here
    ''' the description is looked up with the value returned by the dialog rather than the box text.
    ''' </summary>
    Private Sub ajudaCompteMax(ByVal con As UtilitatsBD)
        omplirDs("", False)

        If TxtCompteMax.Text.Replace(" ", "") <> "" Then
            Dim formulari As New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and IdEmpresa=" & GV.GVIdEmpresa & " And cast(Compte as char) like'" & MySqlHelper.EscapeString(TxtCompteMax.Text.Replace(" ", "")) & "%'", CInt(TxtCompteMax.Text.Replace(" ", "")))
            formulari.ShowDialog()
        ElseIf (TxtDescComp2.Text.Replace(" ", "") <> "") Then
            Dim formulari As New AjudesPetites.AjudaCompte(con)
            formulari.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and IdEmpresa=" & GV.GVIdEmpresa & " And Designacio Like'%" & MySqlHelper.EscapeString(TxtDescComp2.Text.Replace(" ", "")) & "%'")
            formulari.ShowDialog()
        ElseIf TxtCompteMax.Text.Replace(" ", "") = "" Then
            Dim formulari As New AjudesPetites.AjudaCompte(con)
            formulari.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and IdEmpresa=" & GV.GVIdEmpresa)
            formulari.ShowDialog()
        End If

        If AjudesPetites.Valors.getCompte > 0 Then
            TxtCompteMax.Text = AjudesPetites.Valors.getCompte
            Try
                TxtDescComp2.Text = DsGral.placompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            Catch ex As Exception

            End Try

        End If

        AjudesPetites.Valors.natejarVars()

    End Sub

    ''' <summary>
    ''' A company with no configured fiscal year closes the form at once. Otherwise the company name
    ''' is added to the title, and netejaTot fills the default range and runs the validation.
    ''' </summary>
    Private Sub FiltreComptes_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Rutines.HiHaExercici = False Then
            MsgBox("En la empresa actual no hi ha exercicis configurats")
            Me.Close()
        Else
            Me.Text = Me.Text & " - " & con.getNomEmpresa
            netejaTot()
        End If
    End Sub

    ''' <summary>
    ''' Space opens the lookup instead of being typed. The key is overwritten so it does not land in
    ''' the masked box.
    ''' </summary>
    Private Sub TxtCompteMin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCompteMin.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ""
            ajudaCompteMin(con)
        End If
    End Sub

    ''' <summary>
    ''' Fills the report dataset and returns True when at least one row was loaded. With
    ''' cbDadesOpcions, it fills placompteEx with bank names and a payment-form label: codes 10 to
    ''' 13 get named labels and any other code becomes "Altres". Otherwise it fills placompte with
    ''' the basic columns. FiltreC must end in "AND".
    ''' </summary>
    Private Function OmplirdsPlaCompteFiltre(ByVal FiltreC As String) As Boolean
        Dim ok As Boolean = False
        Dim SqlComplet As String
        Dim SqlIni As String = ""
        Dim OrderBy As String = ""
        If cbDadesOpcions.Checked Then
            DsGral.placompteEx.Clear()
            SqlIni = "Select p.Compte, p.Designacio, p.CompteSuperior, p.Multi, p.Actiu, p.IdEmpresa, p.NomExercici, p.Id,"
            SqlIni &= " p.NomFiscal, p.Adreca, p.Poblacio, p.Banc, p.CompteBanc, p.FormaPagament, p.Telefon, p.Mobil, p.Fax, "
            SqlIni &= " p.Mail, p.Comentari, p.NRT, b.NomBanc,"
            SqlIni &= " if( p.FormaPagament = 10, 'Xec', if(p.FormaPagament = 11, 'Transferència Andorra', if(p.FormaPagament = 12, 'Transferència Extranger', if(p.FormaPagament = 13, 'Efecte', 'Altres')))) as FormaPagamentDesc "
            SqlIni &= " From PlaCompte p "
            SqlIni &= " left join bancs b on p.Banc = b.CodiBanc and b.idempresa = p.idempresa "
            ' A non-empty privilege string is a comma-separated list of prefixes turned into OR'ed
            ' LIKEs. For example, "4,57" becomes (p.compte like '4%' OR p.compte like '57%').
            If Rutines.donamPrivilegiComptes <> "" Then
                SqlComplet = (SqlIni & "  Where " & FiltreC & "(p.NomExercici='" & GlobalVars.GV.GVNomExercici & "' and p.IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & ") AND (p.compte like '" & Rutines.donamPrivilegiComptes.Replace(",", "%' OR p.compte like '") & "%')")
            Else
                SqlComplet = (SqlIni & "  Where " & FiltreC & "(p.NomExercici='" & GlobalVars.GV.GVNomExercici & "' and p.IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & ") ")
            End If
            If rbOrdenarCodi.Checked = True Then
                OrderBy = " order by p.Compte"
            Else
                OrderBy = " order by p.Designacio"
            End If
            SqlComplet &= OrderBy
            dt = New MySqlDataAdapter(SqlComplet, con.myCon)
            If dt.Fill(DsGral, "PlaCompteEx") <= 0 Then
                ok = False
            Else
                ok = True
            End If
            Return ok
        Else
            ' In this branch OrderBy is never set, so the SQL has no ORDER BY. The name/code
            ' choice reaches this path only through the report picked in getInformeAMostrar.
            SqlIni = "p.Compte, p.Designacio, p.CompteSuperior, p.Multi, p.Actiu, p.IdEmpresa, p.NomExercici, p.Id"
            SqlIni &= ", p.NomFiscal, p.Adreca, p.Poblacio, p.Banc, p.CompteBanc, p.FormaPagament, p.Telefon, p.Mobil, p.Fax, p.Mail, p.Comentari"
            If cbNRT.Checked Then
                SqlIni &= ", p.NRT"
            Else
                ' NULL AS NRT keeps the NRT column in the result when cbNRT is unchecked.
                SqlIni &= ", NULL AS NRT"
            End If
            ' placompte is replaced by the filtered rows, and the LostFocus lookups later search
            ' this reduced set.
            DsGral.placompte.Clear()
            If Rutines.donamPrivilegiComptes <> "" Then
                SqlComplet = ("Select " & SqlIni & " From placompte p Where " & FiltreC & "(p.NomExercici='" & GlobalVars.GV.GVNomExercici & "' and p.IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & ") AND (p.compte like '" & Rutines.donamPrivilegiComptes.Replace(",", "%' OR p.compte like '") & "%')" & OrderBy)
            Else
                SqlComplet = ("Select " & SqlIni & "  From placompte p Where " & FiltreC & "(p.NomExercici='" & GlobalVars.GV.GVNomExercici & "' and p.IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & ") " & OrderBy)
            End If

            dt = New MySqlDataAdapter(SqlComplet, con.myCon)

            If dt.Fill(DsGral, "PlaCompte") <= 0 Then
                ok = False
            Else
                ok = True
            End If
            Return ok
        End If
    End Function

    ''' <summary>
    ''' Pads the code, then validates it against whatever rows DsGral.placompte holds at that
    ''' moment. These may be the constructor's data, the full plan loaded by a lookup, or the
    ''' filtered set left by the last report. A valid min also fills an empty max with the same
    ''' code. An unknown code is cleared and focus is returned to the box.
    ''' </summary>
    Private Sub TxtCompteMin_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompteMin.LostFocus
        TxtCompteMin.Text = concatenarZeros(TxtCompteMin.Text.Replace(" ", ""))
        TxtDescComp1.Text = ""
        If TxtCompteMin.Text <> "" Then
            If DsGral.placompte.FindByCompte(CLng(TxtCompteMin.Text)) IsNot Nothing Then
                If TxtCompteMax.Text = "" Then
                    TxtCompteMax.Text = TxtCompteMin.Text
                End If
                Try
                    TxtDescComp1.Text = DsGral.placompte.FindByCompte(CLng(TxtCompteMin.Text))("Designacio")
                Catch ex As Exception

                End Try
            Else
                MsgBox("Compte inexistent")
                TxtCompteMin.Text = ""
                TxtCompteMin.Focus()
            End If
        End If

    End Sub

    Private Sub TxtCompteMax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCompteMax.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ""
            ajudaCompteMax(con)
        End If
    End Sub

    ''' <summary>
    ''' Same as the min handler, except that a valid max is never copied back into the min box.
    ''' </summary>
    Private Sub TxtCompteMax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompteMax.LostFocus
        TxtCompteMax.Text = concatenarZeros(TxtCompteMax.Text.Replace(" ", ""))
        TxtDescComp2.Text = ""
        TxtCompteMax.Text = TxtCompteMax.Text.Replace(" ", "")
        If TxtCompteMax.Text <> "" Then
            If DsGral.placompte.FindByCompte(CLng(TxtCompteMax.Text)) Is Nothing Then
                MsgBox("Compte inexistent")
                TxtCompteMax.Text = ""
                TxtCompteMax.Focus()
            Else
                Try
                    TxtDescComp2.Text = DsGral.placompte.FindByCompte(CLng(TxtCompteMax.Text))("Designacio")
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    Private Sub BtAjCompte1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAjCompte1.Click
        ajudaCompteMin(con)
    End Sub

    Private Sub BtAjCompte2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAjCompte2.Click
        ajudaCompteMax(con)
    End Sub

    Private Sub TxtDescComp1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescComp1.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ""
            ajudaCompteMin(con)
        End If

    End Sub

    Private Sub TxtDescComp2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescComp2.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ""
            ajudaCompteMax(con)
        End If
    End Sub

    ''' <summary>
    ''' The three buttons differ only in what preparaLlistat does with the finished report.
    ''' </summary>
    Private Sub btnVisualitzar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisualitzar.Click
        preparaLlistat(tipusVIE.vistaPrevia)
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        preparaLlistat(tipusVIE.impressio)
    End Sub
    Private Sub btnExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportar.Click
        preparaLlistat(tipusVIE.exportacio)
    End Sub

    Private Enum tipusVIE
        vistaPrevia
        impressio
        exportacio
    End Enum

    ''' <summary>
    ''' The filter keeps accounts that start with the min or max prefix, or that fall textually
    ''' between min and the highest code under the max prefix, and whose length is within nudNivell.
    ''' For min "43" and max "47", the upper bound becomes something like "47999999" rather than
    ''' "47". As text, "4700001" is greater than "47", so it would otherwise be left out. A level of
    ''' 2 keeps only codes with one or two digits. The trailing "AND" joins the year/company clause.
    ''' </summary>
    Private Sub preparaLlistat(ByVal tipus As tipusVIE)
        Dim SqlFiltre As String = " ((Cast(p.Compte as char) Like'" & MySqlHelper.EscapeString(TxtCompteMin.Text.Replace(" ", "")) & "%' or cast(p.Compte as char) Like'" & MySqlHelper.EscapeString(TxtCompteMax.Text.Replace(" ", "")) & "%') or (cast(p.Compte as char) Between '" & MySqlHelper.EscapeString(TxtCompteMin.Text.Replace(" ", "")) & "' And '" & MAXCompte() & "')) AND (LENGTH(p.Compte) <= " & nudNivell.Value & ") AND"
        OmplirdsPlaCompteFiltre(SqlFiltre)
        ' Preview shows the viewer without blocking and leaves it open. Printing and exporting
        ' work from the report loaded in the viewer and then dispose of it.
        Dim VisorInforme = New ImpInformes(con, DsGral, getInformeAMostrar)
        Select Case tipus
            Case tipusVIE.vistaPrevia
                VisorInforme.Show()
            Case tipusVIE.impressio
                ImprimirRPT(VisorInforme)
                VisorInforme.Dispose()
            Case tipusVIE.exportacio
                VisorInforme.Visor.ExportReport()
                VisorInforme.Dispose()
            Case Else
                VisorInforme.Show()
        End Select
    End Sub

    ''' <summary>
    ''' Copies the printer, copies, collation and page range from the print dialog onto the report,
    ''' with A4 paper and automatic tray. Cancelling the dialog prints nothing, and any print error
    ''' only shows a message.
    ''' </summary>
    Private Sub ImprimirRPT(ByRef Visor As ImpInformes)

        Try
            If PrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim nomImpressora As String = PrintDialog.PrinterSettings.PrinterName
                Dim collated As Boolean = PrintDialog.PrinterSettings.Collate
                Dim nCopies As Integer = PrintDialog.PrinterSettings.Copies
                Dim fromPage As Integer = PrintDialog.PrinterSettings.FromPage
                Dim toPage As Integer = PrintDialog.PrinterSettings.ToPage
                With Visor.ImpComptes
                    .PrintOptions.PrinterName = nomImpressora
                    .PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                    .PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Auto

                    .PrintToPrinter(nCopies, collated, fromPage, toPage)
                End With
            End If
        Catch ex As Exception
            MsgBox("No s'ha pogut imprimir: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Calls the LostFocus handlers directly so the defaults get the same padding, validation and
    ''' description lookup as typed input. Max is set after the min handler runs, so the handler's
    ''' copy of min into an empty max is overwritten by grupMax. The level then returns to 8, the
    ''' full code length.
    ''' </summary>
    Private Sub netejaTot()
        TxtCompteMin.Text = grupMin
        TxtCompteMin_LostFocus(Nothing, Nothing)
        TxtCompteMax.Text = grupMax
        TxtCompteMax_LostFocus(Nothing, Nothing)
        TxtCompteMin.Focus()
        TxtCompteMin.SelectAll()
        nudNivell.Value = 8
    End Sub

    Private Sub tsbNeteja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNeteja.Click
        netejaTot()

    End Sub
    ''' <summary>
    ''' The default range is the first digit of the first and last rows. The table must hold at
    ''' least one row, and ds must be a DSMySql. The form opens its own connection to the database.
    ''' </summary>
    Public Sub New(ByVal ds As DataSet)
        InitializeComponent()
        con = New UtilitatsBD
        Rutines = New RutinesUtilitaris(con)
        DsGral = ds
        ' These are the first and last rows in the table's current order, not necessarily the
        ' lowest and highest codes.
        grupMin = DsGral.placompte.Rows(0).Item("Compte").ToString.Substring(0, 1)
        grupMax = DsGral.placompte.Rows(DsGral.placompte.Rows.Count - 1).Item("Compte").ToString.Substring(0, 1)
    End Sub
    ''' <summary>
    ''' Extended data always uses the Ex report, since its SQL is already sorted. Otherwise the sort
    ''' option picks the by-name or by-code layout.
    ''' </summary>
    Private Function getInformeAMostrar() As String
        Dim InformeAMostrar As String = "ImpPlaCompte.rpt"
        If cbDadesOpcions.Checked Then
            InformeAMostrar = "ImpPlaCompteEx.rpt"
        Else
            If rbOrdenarNom.Checked Then
                InformeAMostrar = "ImpPlaCompteNom.rpt"
            Else
                InformeAMostrar = "ImpPlaCompte.rpt"
            End If
        End If
        Return InformeAMostrar
    End Function


End Class
