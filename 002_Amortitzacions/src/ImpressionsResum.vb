''' <summary>
''' Windows form that builds and outputs a depreciation summary report for the current company,
''' optionally limited by a cut-off date, an account range and an active-only check. The form loads
''' the chart of accounts and configuration first; that local chart is used to validate typed
''' account codes and to detect parent accounts. Each view, print or export click runs
''' DataSetReport, which reloads the ledger and the amortization lists with the current filters and
''' then fills the ResumAmortitzacio table. The ledger must be loaded before the summary, because
''' each amortization's depreciated amount is summed from it. The filled dataset and the ChMarcat
''' mode are handed to the report viewer.
''' </summary>
Public Class ImpressionsResum
    Private con As ClassesBd.UtilitatsBD
    Private Rutina As ClassesBd.RutinesUtilitaris
    ''' <summary>
    ''' Report mode passed to the viewer: 1 when the normal summary radio is checked, 2 for the
    ''' detailed one. It stays 0 until one of the radios raises CheckedChanged.
    ''' </summary>
    Private ChMarcat As Integer = 0
    ''' <summary>
    ''' Holds the chart of accounts, configuration, ledger, detail amortizations, month marks and
    ''' the summary table, and is the dataset given to the report viewer.
    ''' </summary>
    Private dsGralDades As New DataSetGeneral.DatasetGral
    ''' <summary>
    ''' Used only for the grouped amortization list that drives the summary loop, so that list stays
    ''' apart from the detail Amortitzacions table in the dataset sent to the report.
    ''' </summary>
    Private dsGralDades2 As New DataSetGeneral.DatasetGral

    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD)
        InitializeComponent()
        con = connectar
        ' The utility routines use the same connection as the rest of the form.
        Rutina = New ClassesBd.RutinesUtilitaris(connectar)
    End Sub
    Private Sub ImpressionsResum_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The chart of accounts must be loaded before the user leaves any account box, since the
        ' LostFocus handlers validate against it.
        omplirDsGral()
        DataLimit.Value = Rutina.donamDataMaxExer()
    End Sub
    ''' <summary>
    ''' Rebuilds ResumAmortitzacio from scratch, with one row per amortization in the grouped list.
    ''' Each row carries the amount and months already depreciated and what remains of each.
    ''' </summary>
    Private Sub OmplirTaulaResum()
        Dim i As Integer = 0
        Dim Qmesos As Integer
        Dim Import As Decimal
        Import = 0
        Qmesos = 0

        dsGralDades.ResumAmortitzacio.Clear()

        omplirDSAmortitzacionsG()

        ' For each amortization, the mark table is reloaded with only that amortization's rows, so
        ' the month count below covers just this one.
        For i = 0 To dsGralDades2.Amortitzacions.Rows.Count - 1
            'Mark Amortitzacions
            OmplirDsMarcaAmortitzacions("Select * From marcaamortitzacions Where NumAmortitzacio=" & dsGralDades2.Amortitzacions.Rows(i).Item("NumAmortitzacio") & " and idempresa=" & GlobalVars.GV.GVIdEmpresa)
            'Mark Exercicis enrera
            Try
                For Each lin As DataRow In dsGralDades.MarcaAmortitzacions
                    ' Years before the cut-off year keep all their marks.
                    If lin.Item("Ano") < DataLimit.Value.Year Then
                        'Bucle pels exercicis enrera
                        Continue For
                    End If
                    If lin.Item("Ano") > DataLimit.Value.Year Then
                        ' Years after the cut-off year have all twelve months zeroed. In the
                        ' cut-off year itself, only the months after the cut-off month are zeroed.
                        ficarMarcaZeros(lin, 0)
                    Else
                        If lin.Item("Ano") = DataLimit.Value.Year Then
                            ficarMarcaZeros(lin, DataLimit.Value.Month)
                        End If
                    End If
                Next
            Catch ex As Exception

            End Try

            ' The sum comes from the ledger rows already filtered to the cut-off date by
            ' OmplirDsMajor.
            Import = CalSalAmortitzat(dsGralDades2.Amortitzacions.Rows(i).Item("NumAmortitzacio"))
            Qmesos = CalMesosAmortitzat()
            ' Values are positional and must follow the column order of ResumAmortitzacio.
            ' Remaining value is Valor minus the credit sum, and remaining months is
            ' QuantitatMesos minus the marked months. For example, Valor 1200 with 500 credited
            ' gives 700, and 24 months with 10 marked gives 14.
            dsGralDades.ResumAmortitzacio.Rows.Add(dsGralDades2.Amortitzacions.Rows(i).Item("NumAmortitzacio"), dsGralDades2.Amortitzacions.Rows(i).Item("Dates"), dsGralDades2.Amortitzacions.Rows(i).Item("DataMax"), dsGralDades2.Amortitzacions.Rows(i).Item("Valor"), dsGralDades2.Amortitzacions.Rows(i).Item("QuantitatMesos"), Import, Qmesos, dsGralDades2.Amortitzacions.Rows(i).Item("Valor") - Import, dsGralDades2.Amortitzacions.Rows(i).Item("QuantitatMesos") - Qmesos, Nothing, dsGralDades2.Amortitzacions.Rows(i).Item("ImportCompra"), dsGralDades2.Amortitzacions.Rows(i).Item("DataCompra"),
                                                          dsGralDades2.Amortitzacions.Rows(i).Item("CompteAmortitzacio"), dsGralDades2.Amortitzacions.Rows(i).Item("DescCompteAmortitzacio"), dsGralDades2.Amortitzacions.Rows(i).Item("Descriptiu"), dsGralDades2.Amortitzacions.Rows(i).Item("CuotaMensual"), dsGralDades2.Amortitzacions.Rows(i).Item("CompteImmobilitzat"), dsGralDades2.Amortitzacions.Rows(i).Item("DescCompteImmobilitzat")).EndEdit()
        Next

    End Sub

    ''' <summary>
    ''' Clears the month columns after the given month so later marks are not counted. With mesos 0,
    ''' all twelve are cleared; with 5 (May), June through December are cleared; with 12, nothing is
    ''' cleared. Only the in-memory row is changed.
    ''' </summary>
    Private Sub ficarMarcaZeros(ByRef row As DataRow, ByVal mesos As Integer)
        Dim i As Integer = 0
        For i = mesos + 1 To 12
            Select Case i
                Case 1
                    row.Item("Gener") = 0
                Case 2
                    row.Item("Febrer") = 0
                Case 3
                    row.Item("Marc") = 0
                Case 4
                    row.Item("Abril") = 0
                Case 5
                    row.Item("Maig") = 0
                Case 6
                    row.Item("Juny") = 0
                Case 7
                    row.Item("Juliol") = 0
                Case 8
                    row.Item("Agost") = 0
                Case 9
                    row.Item("Setembre") = 0
                Case 10
                    row.Item("Octubre") = 0
                Case 11
                    row.Item("Novembre") = 0
                Case 12
                    row.Item("Desembre") = 0
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Returns the total credit posted in the loaded ledger for one amortization. When no rows
    ''' match, Compute yields DBNull; converting that to Decimal throws, and the catch returns 0.
    ''' </summary>
    Private Function CalSalAmortitzat(ByVal NumAmortitzacio As Integer) As Decimal
        Dim resultat As Decimal = 0
        Try

            resultat = dsGralDades.LlibreMajor.Compute("Sum(Credit)", "NumAmortitzacio=" & NumAmortitzacio)

        Catch ex As Exception
            resultat = 0
        End Try

        Return resultat
    End Function
    ''' <summary>
    ''' Counts every cell equal to 1 across all loaded mark rows, skipping the key columns. After
    ''' ficarMarcaZeros has run, this is the number of months depreciated up to the cut-off date.
    ''' </summary>
    Private Function CalMesosAmortitzat() As Integer
        Dim resultat As Integer = 0
        Dim row As Integer = 0
        Dim col As Integer = 0
        For row = 0 To dsGralDades.MarcaAmortitzacions.Rows.Count - 1
            For col = 0 To dsGralDades.MarcaAmortitzacions.Rows(row).ItemArray.Length - 1
                If Not dsGralDades.MarcaAmortitzacions.Rows(row).Item(col) Is System.DBNull.Value Then
                    ' Ano, NumAmortitzacio, NomExercici and IdEmpresa hold keys, not month marks,
                    ' so they must not be counted even when they equal 1.
                    If Not dsGralDades.MarcaAmortitzacions.Columns(col).ColumnName = "Ano" And Not dsGralDades.MarcaAmortitzacions.Columns(col).ColumnName = "NumAmortitzacio" And (Not dsGralDades.MarcaAmortitzacions.Columns(col).ColumnName = "NomExercici" And Not dsGralDades.MarcaAmortitzacions.Columns(col).ColumnName = "IdEmpresa") Then
                        If dsGralDades.MarcaAmortitzacions.Rows(row).Item(col) = 1 Then
                            resultat = resultat + 1
                        End If
                    End If
                End If

            Next
        Next

        Return resultat
    End Function

    Private Sub BTVisualitzar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTVisualitzar.Click
        ' Each button reloads every table with the filters as they are now, so the output reflects
        ' the latest edits.
        DataSetReport()
        visualitzar()
    End Sub
    Private Sub BTImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTImprimir.Click
        DataSetReport()
        imprimir()
    End Sub
    Private Sub BTExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTExportar.Click
        DataSetReport()
        exportar()
    End Sub

    Private Sub RDBResumDetallat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDBResumDetallat.CheckedChanged
        If RDBResumDetallat.Checked Then
            ChMarcat = 2
        Else
            ChMarcat = 1
        End If
    End Sub
    Private Sub RDBResumNormal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDBResumNormal.CheckedChanged
        If RDBResumNormal.Checked Then
            ChMarcat = 1
        Else
            ChMarcat = 2
        End If
    End Sub

    Private Sub TxtCompteMin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCompteMin.KeyPress
        ' Letters and symbols are blanked, leaving digits, the dot and the space available.
        If Char.IsLetter(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Then
            e.KeyChar = ""
        End If
        If e.KeyChar = "." Then
            e.KeyChar = "."
        End If
        ' Space is swallowed and opens the account lookup instead of being typed.
        If e.KeyChar = " " Then
            e.KeyChar = ""
            'ajuda per introduir el codi
            ajudaCompteMin()
        End If
    End Sub
    Private Sub TxtCompteMin_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompteMin.LostFocus
        ' A dot is expanded into enough zeros to pad the code to eight characters (see
        ' establirZeros). Spaces are then stripped before the code is validated.
        TxtCompteMin.Text = TxtCompteMin.Text.Replace(".", establirZeros(TxtCompteMin.Text.Replace(" ", "")))
        TxtDescComp1.Text = ""

        TxtCompteMin.Text = TxtCompteMin.Text.Replace(" ", "")

        If TxtCompteMin.Text.Replace(" ", "") <> "" Then
            ' An existing code is also copied into the upper bound, so a single account becomes
            ' the default range. An unknown code is rejected, cleared and refocused.
            If Not dsGralDades.PlaCompte.FindByCompte(TxtCompteMin.Text.Replace(" ", "")) Is Nothing Then
                TxtCompteMax.Text = TxtCompteMin.Text.Replace(" ", "")
                Try
                    TxtDescComp1.Text = dsGralDades.PlaCompte.FindByCompte(TxtCompteMin.Text.Replace(" ", "")).Item("Designacio")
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
        If Char.IsLetter(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Then
            e.KeyChar = ""
        End If
        If e.KeyChar = "." Then
            e.KeyChar = "."
        End If
        If e.KeyChar = " " Then
            e.KeyChar = ""
            'ajuda per introduir el codi
            ajudacompteMax()
        End If
    End Sub
    Private Sub TxtCompteMax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompteMax.LostFocus
        ' Same expansion and validation as the lower bound, except that the lower bound is left
        ' unchanged.
        TxtCompteMax.Text = TxtCompteMax.Text.Replace(".", establirZeros(TxtCompteMax.Text.Replace(" ", "")))
        TxtDescComp2.Text = ""

        TxtCompteMax.Text = TxtCompteMax.Text.Replace(" ", "")

        If TxtCompteMax.Text.Replace(" ", "") <> "" Then
            If dsGralDades.PlaCompte.FindByCompte(TxtCompteMax.Text.Replace(" ", "")) Is Nothing Then
                MsgBox("Compte inexistent")
                TxtCompteMax.Text = ""
                TxtCompteMax.Focus()
            Else
                Try
                    TxtDescComp2.Text = dsGralDades.PlaCompte.FindByCompte(TxtCompteMax.Text.Replace(" ", "")).Item("Designacio")
                Catch ex As Exception

                End Try

            End If
        End If
    End Sub

    Private Sub BtAjuda1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTAjuda1.Click
        ajudaCompteMin()
    End Sub
    Private Sub BTAjuda2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTAjuda2.Click
        ajudacompteMax()
    End Sub

    ''' <summary>
    ''' Opens the account lookup in one of three modes: by code prefix when the code box has text,
    ''' by description substring when only the description has text, or over the whole chart
    ''' otherwise. The choice is read back from the shared AjudesPetites.Valors holder.
    ''' </summary>
    Private Sub ajudaCompteMin()
        Dim Ajuda As AjudesPetites.AjudaCompte

        If Not String.IsNullOrEmpty(TxtCompteMin.Text.Replace(" ", "")) Then

            ' The typed code is escaped and used as a prefix match on the code cast to text.
            Ajuda = New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And cast(Compte as char) like'" & textSql(TxtCompteMin.Text.Replace(" ", "")) & "%'", TxtCompteMin.Text.Replace(" ", ""))
            Ajuda.ShowDialog()

            ' Only a code that also exists in the locally loaded chart is applied to the boxes.
            If Not dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()) Is Nothing Then
                TxtCompteMin.Text = dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Compte
                Try
                    TxtDescComp1.Text = dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Designacio
                Catch ex As Exception

                End Try

            End If
        ElseIf Not String.IsNullOrEmpty(TxtDescComp1.Text) Then
            Ajuda = New AjudesPetites.AjudaCompte(con)
            ' Backslashes and single quotes are doubled so the description can sit inside a MySQL
            ' quoted LIKE pattern.
            Ajuda.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and Designacio LIKE'%" & TxtDescComp1.Text.Replace("\", "\\").Replace("'", "''") & "%' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)
            Ajuda.ShowDialog()
            If Not dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()) Is Nothing Then
                TxtCompteMin.Text = dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Compte
                Try
                    TxtDescComp1.Text = dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Designacio
                Catch ex As Exception

                End Try

            End If
        Else
            Ajuda = New AjudesPetites.AjudaCompte(con)
            Ajuda.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)
            Ajuda.ShowDialog()
            If Not dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()) Is Nothing Then
                TxtCompteMin.Text = dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Compte
                Try
                    TxtDescComp1.Text = dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Designacio
                Catch ex As Exception

                End Try
            End If
        End If
        ' Whichever branch ran, the upper bound is set to the lower one so the range defaults to a
        ' single account.
        TxtCompteMax.Text = TxtCompteMin.Text.Replace(" ", "")
        TxtDescComp2.Text = TxtDescComp1.Text
        ' Clears the shared selection so the next lookup does not pick up this one.
        AjudesPetites.Valors.natejarVars()
    End Sub
    ''' <summary>
    ''' Mirror of ajudaCompteMin for the upper bound. It does not copy anything back to the lower
    ''' bound.
    ''' </summary>
    Private Sub ajudacompteMax()
        Dim Ajuda As AjudesPetites.AjudaCompte

        If Not String.IsNullOrEmpty(TxtCompteMax.Text.Replace(" ", "")) Then

            Ajuda = New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And cast(Compte as char) like'" & textSql(TxtCompteMax.Text.Replace(" ", "")) & "%'", TxtCompteMax.Text.Replace(" ", ""))
            Ajuda.ShowDialog()

            If Not dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()) Is Nothing Then
                TxtCompteMax.Text = dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Compte
                Try
                    TxtDescComp2.Text = dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Designacio
                Catch ex As Exception

                End Try

            End If
        ElseIf Not String.IsNullOrEmpty(TxtDescComp2.Text) Then
            Ajuda = New AjudesPetites.AjudaCompte(con)
            Ajuda.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and Designacio LIKE'%" & TxtDescComp2.Text.Replace("\", "\\").Replace("'", "''") & "%' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)
            Ajuda.ShowDialog()
            If Not dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()) Is Nothing Then
                TxtCompteMax.Text = dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Compte
                Try
                    TxtDescComp2.Text = dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Designacio
                Catch ex As Exception

                End Try

            End If
        Else
            Ajuda = New AjudesPetites.AjudaCompte(con)
            Ajuda.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)
            Ajuda.ShowDialog()
            If Not dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()) Is Nothing Then
                TxtCompteMax.Text = dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Compte
                Try
                    TxtDescComp2.Text = dsGralDades.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte()).Designacio
                Catch ex As Exception

                End Try
            End If
        End If

        AjudesPetites.Valors.natejarVars()
    End Sub

    ''' <summary>
    ''' Returns the zeros that replace a dot so the whole code reaches eight characters. The loop
    ''' adds 8 minus the length, plus the leading "0". For "43." (length 3), it produces six zeros,
    ''' giving "43000000". At eight characters or more, only "0" is returned.
    ''' </summary>
    Private Function establirZeros(ByVal txt As String) As String
        Dim resultat As String = "0"
        Dim cont As Integer = 0
        For cont = 0 To 7 - txt.Length
            resultat = resultat & 0
        Next

        Return resultat
    End Function
    Private Function textSql(ByVal txt As String) As String
        ' Escapes text for MySQL string literals using the connector's helper.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(txt)
    End Function
    ''' <summary>
    ''' Date filter for the dates text column, read as year from characters 7-10 and month from
    ''' characters 4-5, as in a dd/MM/yyyy value. With a cut-off of 15/05/2023, it keeps any year
    ''' before 2023 and months up to 05 of 2023. The day is ignored.
    ''' </summary>
    Private Function SQLDinamic() As String
        Dim Dinamic As String = ""
        Dinamic = " and (Substring(dates,7,4)<EXTRACT(YEAR From '" & DataLimit.Value.ToString("yyyy/MM/dd") & "') or (Substring(dates,7,4)=EXTRACT(YEAR From '" & DataLimit.Value.ToString("yyyy/MM/dd") & "') and Substring(dates,4,2)<=Extract(MONTH FROM '" & DataLimit.Value.ToString("yyyy/MM/dd") & "')))"
        Return Dinamic
    End Function
    ''' <summary>
    ''' Builds the WHERE tail for the amortizations query. When neither bound is set, it is just the
    ''' date filter. Otherwise it is the fixed-asset account filter, ORed with the same filter on
    ''' the depreciation account, followed by the date filter.
    ''' </summary>
    Private Function SQLDinamicImmo() As String

        Dim Dinamic As String = ""

        Try
            If String.IsNullOrEmpty(TxtCompteMin.Text.Replace(" ", "")) And String.IsNullOrEmpty(TxtCompteMax.Text.Replace(" ", "")) Then
                Return " and (Substring(dates,7,4)<EXTRACT(YEAR From '" & DataLimit.Value.ToString("yyyy/MM/dd") & "') or (Substring(dates,7,4)=EXTRACT(YEAR From '" & DataLimit.Value.ToString("yyyy/MM/dd") & "') and Substring(dates,4,2)<=Extract(MONTH FROM '" & DataLimit.Value.ToString("yyyy/MM/dd") & "')))"
            ElseIf String.IsNullOrEmpty(TxtCompteMin.Text.Replace(" ", "")) And String.IsNullOrEmpty(TxtCompteMax.Text.Replace(" ", "")) Then
                Return ""
            Else
                ' When both bounds are parent accounts (other accounts name them as
                ' CompteSuperior), the filter matches by code prefix. An empty bound skips this
                ' check, so the range is built by the Between branches below.
                If TxtCompteMin.Text.Replace(" ", "") <> "" AndAlso TxtCompteMax.Text.Replace(" ", "") <> "" AndAlso dsGralDades.PlaCompte.Select("CompteSuperior=" & TxtCompteMin.Text, "Compte").Length > 0 AndAlso dsGralDades.PlaCompte.Select("Comptesuperior=" & TxtCompteMax.Text, "Compte").Length > 0 Then
                    If TxtCompteMin.Text.Replace(" ", "") <> TxtCompteMax.Text.Replace(" ", "") Then
                        ' Different parent bounds match codes under either prefix, plus every code
                        ' from the lower bound up to the highest code under the upper prefix.
                        Dinamic = "((Cast(CompteImmobilitzat as char) Like'" & textSql(TxtCompteMin.Text.Replace(" ", "")) & "%' or cast(CompteImmobilitzat as char) Like'" & textSql(TxtCompteMax.Text.Replace(" ", "")) & "%') or  (CompteImmobilitzat Between '" & textSql(TxtCompteMin.Text.Replace(" ", "")) & "' And '" & MAXCompte() & "')) "
                    Else
                        Dinamic = "(cast(CompteImmobilitzat as char) Like'" & textSql(TxtCompteMin.Text.Replace(" ", "")) & "%') "
                    End If
                Else
                    ' Range built from whichever bounds are present: both gives min to max, only
                    ' min gives min to min, and only max gives max to max.
                    If Not TxtCompteMin.Text.Replace(" ", "") = "" Then
                        Dinamic = "(CompteImmobilitzat Between '" & textSql(TxtCompteMin.Text.Replace(" ", "")) & "' And '"
                    End If
                    If TxtCompteMax.Text <> "" Then
                        If Not Dinamic = "" Then
                            Dinamic = Dinamic & textSql(TxtCompteMax.Text) & "')"
                        Else
                            Dinamic = "(CompteImmobilitzat Between '" & textSql(TxtCompteMax.Text.Replace(" ", "")) & "' And '" & textSql(TxtCompteMax.Text.Replace(" ", "")) & "') "
                        End If
                    Else
                        If TxtCompteMin.Text <> "" Then
                            Dinamic = "(CompteImmobilitzat Between '" & textSql(TxtCompteMin.Text.Replace(" ", "")) & "' And '" & textSql(TxtCompteMin.Text.Replace(" ", "")) & "') "
                        End If
                    End If
                End If
            End If
        Catch ex As System.Data.SyntaxErrorException
            ' DataTable.Select throws SyntaxErrorException when a bound is not a valid filter
            ' value. The whole tail is then empty, including the date condition.
            Return ""
        End Try

        If TxtCompteMin.Text.Replace(" ", "") <> "" Or TxtCompteMax.Text.Replace(" ", "") <> "" Then
            ' Result shape: " and ((fixed-asset filter) or (depreciation-account filter))", so an
            ' amortization matches on either account.
            Dinamic = " and ((" & Dinamic & ")" & SQLDinamicAmort() & ")"

        Else
            Dinamic = ""
        End If

        Dinamic = Dinamic & " and (Substring(dates,7,4)<EXTRACT(YEAR From '" & DataLimit.Value.ToString("yyyy/MM/dd") & "') or (Substring(dates,7,4)=EXTRACT(YEAR From '" & DataLimit.Value.ToString("yyyy/MM/dd") & "') and Substring(dates,4,2)<=Extract(MONTH FROM '" & DataLimit.Value.ToString("yyyy/MM/dd") & "')))"

        Return Dinamic
    End Function
    ''' <summary>
    ''' Same account-range logic as SQLDinamicImmo, applied to CompteAmortitzacio. It returns " or
    ''' (...)" ready to join onto the fixed-asset condition, or an empty string when neither bound
    ''' is set.
    ''' </summary>
    Private Function SQLDinamicAmort() As String
        Dim Dinamic As String = ""
        Try
            If String.IsNullOrEmpty(TxtCompteMin.Text.Replace(" ", "")) And String.IsNullOrEmpty(TxtCompteMax.Text.Replace(" ", "")) Then
                Return ""
            Else
                If TxtCompteMin.Text.Replace(" ", "") <> "" AndAlso TxtCompteMax.Text.Replace(" ", "") <> "" AndAlso dsGralDades.PlaCompte.Select("CompteSuperior=" & TxtCompteMin.Text, "Compte").Length > 0 AndAlso dsGralDades.PlaCompte.Select("Comptesuperior=" & TxtCompteMax.Text, "Compte").Length > 0 Then
                    If TxtCompteMin.Text.Replace(" ", "") <> TxtCompteMax.Text.Replace(" ", "") Then
                        Dinamic = "((Cast(CompteAmortitzacio as char) Like'" & textSql(TxtCompteMin.Text.Replace(" ", "")) & "%' or cast(CompteAmortitzacio as char) Like'" & textSql(TxtCompteMax.Text.Replace(" ", "")) & "%') or  (CompteAmortitzacio Between '" & textSql(TxtCompteMin.Text.Replace(" ", "")) & "' And '" & MAXCompte() & "')) "
                    Else
                        Dinamic = "(cast(CompteAmortitzacio as char) Like'" & textSql(TxtCompteMin.Text.Replace(" ", "")) & "%') "
                    End If
                Else
                    If Not TxtCompteMin.Text.Replace(" ", "") = "" Then
                        Dinamic = "(CompteAmortitzacio Between '" & textSql(TxtCompteMin.Text.Replace(" ", "")) & "' And '"
                    End If
                    If TxtCompteMax.Text <> "" Then
                        If Not Dinamic = "" Then
                            Dinamic = Dinamic & textSql(TxtCompteMax.Text) & "')"
                        Else
                            Dinamic = "(CompteAmortitzacio Between '" & textSql(TxtCompteMax.Text.Replace(" ", "")) & "' And '" & textSql(TxtCompteMax.Text.Replace(" ", "")) & "') "
                        End If
                    Else
                        If TxtCompteMin.Text <> "" Then
                            Dinamic = "(CompteAmortitzacio Between '" & textSql(TxtCompteMin.Text.Replace(" ", "")) & "' And '" & textSql(TxtCompteMin.Text.Replace(" ", "")) & "') "
                        End If
                    End If
                End If
            End If
        Catch ex As System.Data.SyntaxErrorException
            Return ""
        End Try

        If TxtCompteMin.Text.Replace(" ", "") <> "" Or TxtCompteMax.Text.Replace(" ", "") <> "" Then
            Dinamic = " or (" & Dinamic & ")"
        Else
            Dinamic = ""
        End If

        Return Dinamic
    End Function
    ''' <summary>
    ''' Finds the highest code, compared as text, among accounts of this company and exercise whose
    ''' leading characters equal the upper bound. This becomes the top of the parent-account range.
    ''' </summary>
    Private Function MAXCompte() As Integer
        Dim dr As MySql.Data.MySqlClient.MySqlDataReader = Nothing
        Dim resultat As Integer = 0
        Try

            dr = con.executaSelect("Select Max(Cast(Compte as char)) From placompte Where (idempresa=" & GlobalVars.GV.GVIdEmpresa & " And NomExercici='" & GlobalVars.GV.GVNomExercici & "') and Substring(Cast(Compte as char),1," & TxtCompteMax.Text.Replace(" ", "").Length & ")='" & textSql(TxtCompteMax.Text) & "'")

            ' MAX without GROUP BY always returns one row. When nothing matches, that row holds
            ' DBNull, the Integer conversion throws, and the catch falls back to the upper bound
            ' text.
            If dr.HasRows Then
                While dr.Read
                    resultat = dr.GetValue(0)

                End While
            Else
                resultat = TxtCompteMax.Text
            End If
        Catch ex As Exception
            resultat = TxtCompteMax.Text
        End Try
        ' The reader is closed separately, so it is closed whether or not the read succeeded.
        Try
            If Not dr Is Nothing Then
                dr.Close()
            End If
        Catch ex As Exception
            resultat = TxtCompteMax.Text
        End Try

        Return resultat

    End Function
    ''' <summary>
    ''' Load order matters: the ledger must be filled before OmplirTaulaResum sums credits from it.
    ''' The detail list goes to the report dataset, and the grouped list drives the summary loop.
    ''' </summary>
    Private Sub DataSetReport()
        OmplirDsMajor()
        OmplirDSAmortitzacions()
        omplirDSAmortitzacionsG()

        OmplirTaulaResum()
    End Sub
    Private Sub visualitzar()
        ' The viewer receives the report mode and the dataset filled by DataSetReport.
        Dim VImpres As New ImpVisorResumAmortitzacions(con, ChMarcat, dsGralDades)

        VImpres.Show()
    End Sub
    Private Sub imprimir()
        Dim VImpres As New ImpVisorResumAmortitzacions(con, ChMarcat, dsGralDades)

        Try
            ' Errors from building or printing the report are discarded here.
            ImprimirRPT(VImpres)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub exportar()
        Dim Imp As New ImpVisorResumAmortitzacions(con, ChMarcat, dsGralDades)
        ExportarDadesCRV.exportaReport(Imp.CRVisor)
    End Sub
    ''' <summary>
    ''' Prints only when the dialog is accepted. It uses the chosen printer, copies, collation and
    ''' page range, and forces A4 paper with automatic source.
    ''' </summary>
    Private Sub ImprimirRPT(ByRef Visor As ImpVisorResumAmortitzacions)
        Try
            If PrintDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim nomImpresora As String = PrintDialog.PrinterSettings.PrinterName
                Dim pagInici As Integer = PrintDialog.PrinterSettings.FromPage
                Dim pagFinal As Integer = PrintDialog.PrinterSettings.ToPage
                Dim copyaIntercalada As Boolean = PrintDialog.PrinterSettings.Collate
                Dim copies As Integer = PrintDialog.PrinterSettings.Copies

                Visor.ResumAmortitzacionsProva1.PrintOptions.PrinterName = nomImpresora
                Visor.ResumAmortitzacionsProva1.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                Visor.ResumAmortitzacionsProva1.PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Auto

                Visor.ResumAmortitzacionsProva1.PrintToPrinter(copies, copyaIntercalada, pagInici, pagFinal)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads this company's chart of accounts for the current exercise, plus its configuration. Any
    ''' failure leaves the tables empty without a message, which makes every typed code be reported
    ''' as nonexistent.
    ''' </summary>
    Private Sub omplirDsGral()
        Try


            dsGralDades.PlaCompte.Clear()
            Dim sda As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From placompte Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And NomExercici='" & GlobalVars.GV.GVNomExercici & "'", con.myCon)
            sda.Fill(dsGralDades, "PlaCompte")

            dsGralDades.Configuracio.Clear()
            sda = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From configuracio Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa, con.myCon)
            sda.Fill(dsGralDades, "Configuracio")

        Catch ex As Exception

        End Try

    End Sub
    Private Function OmplirDsMajor() As Boolean
        Dim sda As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim Emplenat As Boolean = False
        Dim Sql As String

        Try
            dsGralDades.LlibreMajor.Clear()
            ' Only ledger lines tied to an amortization and dated up to the cut-off month are
            ' loaded. The query is logged under the AMRMA tag.
            Sql = "Select * From major Where (idempresa=" & GlobalVars.GV.GVIdEmpresa & " and NumAmortitzacio is not null) " & SQLDinamic()
            Log.Log.escriuLiniaLog("AMRMA", Sql)

            sda = New MySql.Data.MySqlClient.MySqlDataAdapter(Sql, con.myCon)
            If sda.Fill(dsGralDades, "LlibreMajor") > 0 Then
                Emplenat = True
            Else
                Emplenat = False
            End If
        Catch ex As Exception
            Emplenat = False
        End Try

        Return Emplenat
    End Function

    ''' <summary>
    ''' Fills the detail amortization list used by the report. The active-only check keeps rows with
    ''' Parada '0', and the account and date filters come from SQLDinamicImmo.
    ''' </summary>
    Private Function OmplirDSAmortitzacions() As Boolean
        Dim sda As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim Emplenat As Boolean = False
        Dim sql As String

        Try
            dsGralDades.Amortitzacions.Clear()

            sql = "Select * From amortitzacions Where idempresa=" & GlobalVars.GV.GVIdEmpresa
            If ckActius.Checked Then
                sql = sql & " and Parada = '0'"
            End If
            sql = sql & SQLDinamicImmo()
            sda = New MySql.Data.MySqlClient.MySqlDataAdapter(sql, con.myCon)
            If sda.Fill(dsGralDades, "Amortitzacions") > 0 Then
                Emplenat = True
            Else
                Emplenat = False
            End If
        Catch ex As Exception
            Emplenat = False

        End Try

        Return Emplenat
    End Function

    ''' <summary>
    ''' Replaces the whole mark table with the rows returned by the given query. Each call therefore
    ''' discards the previous amortization's marks.
    ''' </summary>
    Private Function OmplirDsMarcaAmortitzacions(ByVal txtSql As String) As Boolean
        Dim sda As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim Emplenat As Boolean = False

        Try
            dsGralDades.MarcaAmortitzacions.Clear()

            sda = New MySql.Data.MySqlClient.MySqlDataAdapter(txtSql, con.myCon)
            If sda.Fill(dsGralDades, "MarcaAmortitzacions") > 0 Then
                Emplenat = True
            Else
                Emplenat = False
            End If
        Catch ex As Exception
            Emplenat = False
        End Try

        Return Emplenat

    End Function
    Private Sub omplirDSAmortitzacionsG()
        Dim sda As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim Sql As String
        Try
            dsGralDades2.Amortitzacions.Clear()

            Sql = "Select * From amortitzacions Where idempresa=" & GlobalVars.GV.GVIdEmpresa
            If ckActius.Checked Then
                Sql = Sql & " and Parada = '0'"
            End If

            ' Same filters as the detail list, grouped so the summary loop sees one row per
            ' NumAmortitzacio. Failures are shown to the user, unlike the other loaders.
            Sql = Sql & SQLDinamicImmo() & " Group by NumAmortitzacio"

            sda = New MySql.Data.MySqlClient.MySqlDataAdapter(Sql, con.myCon)
            sda.Fill(dsGralDades2, "Amortitzacions")


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TxtDescComp1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescComp1.KeyPress
        ' Space in a description box opens the lookup. When the code box is empty, the lookup
        ' searches by this description.
        If e.KeyChar = " " Then
            e.KeyChar = ""
            'ajuda per introduir el codi
            ajudaCompteMin()
        End If
    End Sub
    Private Sub TxtDescComp2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescComp2.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ""
            'ajuda per introduir el codi
            ajudacompteMax()
        End If
    End Sub

End Class
