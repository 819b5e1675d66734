' Lets the user choose predefined operations for the current company by an operation-number range
' and by whether the global date GV.GVDates falls inside each record's validity window, then
' shows, prints or exports them through a report viewer, or returns the query text to the caller.
' Each report button calls MuntarSQL, then omplirDsOpesInca to refill the shared dataset, and
' builds the viewer only when rows came back. The range defaults passed to the constructor are
' kept in fields so that reset and empty boxes can restore them.
Imports ClassesBd
Imports MySql.Data.MySqlClient
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports GlobalVars


Public Class SeleccioOperacioPredefinides
    ''' <summary>
    ''' Shared by all three report buttons; each refill clears the operations table first, so a
    ''' viewer only sees the latest query's rows.
    ''' </summary>
    Dim dsinca As New DsMajorSp
    Dim con As UtilitatsBD
    Dim EASql As ControlsNetHermes.G2MaskedTextBox
    Private operMin As Integer = 0
    Private operMax As Integer = 0
    ''' <summary>
    ''' OpMin and OpMax are converted to Integer on assignment, so they must hold whole numbers.
    ''' When TXTSqlCanvi is Nothing, EASql stays unset.
    ''' </summary>
    Public Sub New(ByVal connectar As UtilitatsBD, ByRef TXTSqlCanvi As ControlsNetHermes.G2MaskedTextBox, ByVal OpMin As String, ByVal OpMax As String)
        InitializeComponent()

        con = connectar
        If Not TXTSqlCanvi Is Nothing Then
            EASql = TXTSqlCanvi
        End If
        rbActives.Checked = True
        operMin = OpMin
        operMax = OpMax
        TxtOpMin.Text = operMin
        TxtOpMax.Text = operMax
        TxtOpMin.Select()
    End Sub
    ''' <summary>
    ''' Runs only when the print dialog returns OK. It copies the chosen printer, page range,
    ''' collation and copies onto the report, forces A4 and automatic paper source, and shows any
    ''' error in a message box instead of rethrowing it.
    ''' </summary>
    Private Sub ImprimirRPT(ByRef Visor As ImpVisorOpPendents)
        Dim _PrinterName As String
        Dim FromPage, ToPage As Integer
        Dim Collate As Boolean
        Dim Copies As Integer
        Try
            If PrintDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                _PrinterName = PrintDialog.PrinterSettings.PrinterName
                FromPage = PrintDialog.PrinterSettings.FromPage
                ToPage = PrintDialog.PrinterSettings.ToPage
                Collate = PrintDialog.PrinterSettings.Collate
                Copies = PrintDialog.PrinterSettings.Copies

                Visor.ImpOpMajorPendents1.PrintOptions.PrinterName = _PrinterName
                Visor.ImpOpMajorPendents1.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                Visor.ImpOpMajorPendents1.PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Auto
                Visor.ImpOpMajorPendents1.PrintToPrinter(Copies, Collate, FromPage, ToPage)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub omplirDsOpesInca(ByVal sqlTxt As String)
        Dim dCmd As MySqlDataAdapter

        dsinca.LlibreOpePreDalvanix.Clear()
        ' Turned off so that rows from SELECT * can load even when they break the typed dataset's
        ' constraints.
        dsinca.EnforceConstraints = False
        Try
            dCmd = New MySqlDataAdapter(sqlTxt, con.myCon)
            dCmd.Fill(dsinca, "LlibreOpePreDalvanix")
            ' The company's configuracio rows are loaded alongside the operations, into the
            ' Configuracio table.
            dCmd = New MySqlDataAdapter("Select * From configuracio Where IdEmpresa=" & GV.GVIdEmpresa, con.myCon)
            dCmd.Fill(dsinca, "Configuracio")
            dCmd.Dispose()
        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox("Erro  SQL: " & ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Function MuntarSQL() As String
        Dim strOperacio As String = ""
        Dim strEstat As String = ""
        Dim valOpMin As Decimal
        Dim valOpMax As Decimal

        ' The range filter is added only when both boxes parse; otherwise every operation number
        ' matches. Invariant culture keeps the SQL numbers free of local separators, so "10" and
        ' "250" give " AND (Operacio BETWEEN 10 AND 250)".
        If Decimal.TryParse(TxtOpMin.Text.Trim(), Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, valOpMin) _
           AndAlso Decimal.TryParse(TxtOpMax.Text.Trim(), Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, valOpMax) Then
            strOperacio = " AND (Operacio BETWEEN " & valOpMin.ToString(Globalization.CultureInfo.InvariantCulture) & " AND " & valOpMax.ToString(Globalization.CultureInfo.InvariantCulture) & ")"
        End If
        If rbActives.Checked Then
            ' Dates and DataMax are read as dd/mm/yyyy text: characters 7-10 give the year, 4-5
            ' the month and 1-2 the day, rebuilt as yyyy-mm-dd so that they cast to DATE and
            ' compare with GV.GVDates.
            strEstat = " AND (CAST('" & GV.GVDates.ToString("yyyy/MM/dd") & "' AS DATE) BETWEEN CAST(CONCAT(SUBSTRING(Dates,7,4),'-',SUBSTRING(Dates,4,2),'-',SUBSTRING(Dates,1,2)) AS DATE) AND CAST(CONCAT(SUBSTRING(DataMax,7,4),'-',SUBSTRING(DataMax,4,2),'-',SUBSTRING(DataMax,1,2)) AS DATE))"
        ElseIf rbInactives.Checked Then
            ' Same window, negated, so only records outside it match; rbTotes adds no date
            ' condition.
            strEstat = " AND (CAST('" & GV.GVDates.ToString("yyyy/MM/dd") & "' AS DATE) NOT BETWEEN CAST(CONCAT(SUBSTRING(Dates,7,4),'-',SUBSTRING(Dates,4,2),'-',SUBSTRING(Dates,1,2)) AS DATE) AND CAST(CONCAT(SUBSTRING(DataMax,7,4),'-',SUBSTRING(DataMax,4,2),'-',SUBSTRING(DataMax,1,2)) AS DATE))"
        ElseIf rbTotes.Checked Then
            strEstat = ""
        End If

        Return "SELECT * FROM opepredefi WHERE IdEmpresa=" & GV.GVIdEmpresa & strOperacio & strEstat & " ORDER BY Operacio, Apunt"
    End Function


    Private Sub BtVisualitzar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtVisualitzar.Click
        Dim imp As ImpVisorOpPendents

        omplirDsOpesInca(MuntarSQL)
        ' An empty result shows a message and builds no viewer.
        If dsinca.LlibreOpePreDalvanix.Rows.Count > 0 Then
            imp = New ImpVisorOpPendents(con, dsinca, 2)
            imp.Show()
        Else
            MsgBox("Cap operació correspon a la seva selecció")
        End If
    End Sub
    Private Sub BtImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimir.Click
        Dim imp As ImpVisorOpPendents

        omplirDsOpesInca(MuntarSQL)
        If dsinca.LlibreOpePreDalvanix.Rows.Count > 0 Then
            imp = New ImpVisorOpPendents(con, dsinca, 2)
            Try
                ImprimirRPT(imp)
            Catch ex As Exception

            End Try
            ' The viewer is disposed after printing without ever being shown.
            imp.Dispose()
        Else
            MsgBox("Cap operació correspon a la seva selecció")
        End If
    End Sub
    Private Sub BtExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtExportar.Click
        Dim imp As ImpVisorOpPendents

        omplirDsOpesInca(MuntarSQL)
        If dsinca.LlibreOpePreDalvanix.Rows.Count > 0 Then
            imp = New ImpVisorOpPendents(con, dsinca, 2)
            ' Exports through the viewer's report control without showing the viewer form.
            imp.CRVisor.ExportReport()
            imp.Dispose()
            Exit Sub
        Else
            MsgBox("Cap operació correspon a la seva selecció")
        End If
    End Sub
    Private Sub BTGraellaApunts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTGraellaApunts.Click
        ' The caller receives the query text, not the results, and then the form closes.
        EASql.Text = MuntarSQL()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Restores the same defaults the constructor set.
    ''' </summary>
    Private Sub TBTNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTNou.Click
        rbActives.Checked = True
        TxtOpMin.Text = operMin
        TxtOpMax.Text = operMax
        TxtOpMin.Select()

    End Sub
    Private Sub TxtOpMin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOpMin.KeyPress

        ' Only digits and control keys such as Backspace get through; any other key is replaced so
        ' that it never reaches the box.
        If Not Char.IsNumber(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.KeyChar = ""
        End If

    End Sub
    Private Sub TxtOpMax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOpMax.KeyPress
        If Not Char.IsNumber(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' An emptied box falls back to the constructor default, so MuntarSQL normally finds a number
    ''' to parse.
    ''' </summary>
    Private Sub TxtOpMin_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOpMin.LostFocus
        If TxtOpMin.Text = "" Then
            TxtOpMin.Text = operMin
        End If
    End Sub

    Private Sub TxtOpMax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOpMax.LostFocus
        If TxtOpMax.Text = "" Then
            TxtOpMax.Text = operMax
        End If
    End Sub
End Class
