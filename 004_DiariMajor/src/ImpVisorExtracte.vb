' Loads a movement extract into a Crystal Reports viewer form and then shows, prints or exports
' it, all from the constructor. The constructor picks a report layout and fills a typed dataset
' from a caller-supplied SQL query and the current company's configuracio row. It then binds the
' dataset and passes the caller's selection options to the report as parameters. A query failure
' or an empty result closes the form before any parameter is set. Printing goes through
' ImprimirRPT; exporting goes through ExportarDadesCRV, both directly and from a handler attached
' to the viewer.
Imports CrystalDecisions.CrystalReports.Engine
Imports ClassesBd
Imports MySql.Data.MySqlClient

Public Class ImpVisorExtracte
    Private con As ClassesBd.UtilitatsBD
    Private Rutines As ClassesBd.RutinesUtilitaris
    Private dt As New MySql.Data.MySqlClient.MySqlDataAdapter

    Public Sub New(ByVal connectar As UtilitatsBD, ByVal consultaSql As String, ByVal tipusVIE As Char, ByVal saltPag As Boolean, ByVal comptadorAp As Boolean,
                   ByVal evolucioSdo As Boolean, ByVal selColumnes As Integer, ByVal compteMin As String, ByVal compteMax As String,
                   ByVal opMin As String, ByVal opMax As String, ByVal dataSel As Boolean, ByVal dataMin As String, ByVal dataMax As String,
                   ByVal moneda As String, ByVal diari As String, ByVal cc As String, ByVal simbolMoneda As String, ByVal senseSdoAnt As Boolean)

        ' This call is required by the designer.
        InitializeComponent()
        con = connectar
        Rutines = New ClassesBd.RutinesUtilitaris(connectar)

        Try
            ' The same saltPag flag chooses the layout file here (true loads ImpExtracte.rpt,
            ' false loads ImpExtracte2.rpt) and is also sent below as the SaltPagina parameter.
            If saltPag Then
                ImpExtracte1.FileName = Rutines.RetornaRuta("ImpExtracte.rpt")
            Else
                ImpExtracte1.FileName = Rutines.RetornaRuta("ImpExtracte2.rpt")
            End If

            Me.CRVisor.Zoom(1)
        Catch ex As Exception
            ' A missing report file only shows this message, and construction carries on to the
            ' data load.
            MsgBox("No s'ha trobat el fitxer de impressió RPT.")
        End Try

        Dim ds As New DsDades
        Try
            ds.Major.Clear()
            dt = New MySqlDataAdapter(consultaSql, con.myCon)
            ' CommandTimeout is in seconds, so a slow extract query may run for about 16 minutes
            ' before it fails.
            dt.SelectCommand.CommandTimeout = 1000
            dt.Fill(ds, "Major")
            ' Zero rows means there is nothing to show, so the form closes and the constructor
            ' exits before binding or displaying anything.
            If ds.Major.Rows.Count = 0 Then
                MsgBox("No hi ha cap moviment corresponent a la selecció.")
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox("No s'ha pogut procesar la selecció, torni a intentar-ho" + vbCrLf + vbCrLf + "Detall tècnic: " + ex.Message, MsgBoxStyle.Exclamation)
            Me.Close()
            Exit Sub
        End Try
        ' This load sits outside any Try, so an error here is not caught in this constructor.
        ds.Configuracio.Clear()
        dt = New MySqlDataAdapter("Select * From configuracio Where IdEmpresa=@IdEmpresa", con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", CStr(GlobalVars.GV.GVIdEmpresa))
        dt.Fill(ds, "Configuracio")


        ' The data source is bound before the parameter values are assigned.
        ImpExtracte1.SetDataSource(ds)
        ImpExtracte1.SetParameterValue("SaltPagina", saltPag)
        ImpExtracte1.SetParameterValue("ComptadorApunts", comptadorAp)
        ImpExtracte1.SetParameterValue("EvolucioSdo", evolucioSdo)
        ImpExtracte1.SetParameterValue("SelColumnes", selColumnes)
        ImpExtracte1.SetParameterValue("CompteMin", compteMin)
        ImpExtracte1.SetParameterValue("CompteMax", compteMax)
        ImpExtracte1.SetParameterValue("OpMin", opMin)
        ImpExtracte1.SetParameterValue("OpMax", opMax)
        ImpExtracte1.SetParameterValue("DataSel", dataSel)
        ImpExtracte1.SetParameterValue("DataMin", dataMin)
        ImpExtracte1.SetParameterValue("DataMax", dataMax)
        ImpExtracte1.SetParameterValue("Moneda", moneda)
        ImpExtracte1.SetParameterValue("Diari", diari)
        ImpExtracte1.SetParameterValue("CentreCost", cc)
        ImpExtracte1.SetParameterValue("DataMenu", GlobalVars.GV.GVDates)
        ImpExtracte1.SetParameterValue("SimbolMoneda", simbolMoneda)
        ' SenseSdoAnt is set in its own Try, so if the report rejects it the error is ignored and
        ' the parameters already assigned stay in place.
        Try
            ImpExtracte1.SetParameterValue("SenseSdoAnt", senseSdoAnt)
        Catch ex As Exception
        End Try

        'Exportació a EXCEL
        ExportarDadesCRV.HandleExport(Me.CRVisor, New System.EventHandler(AddressOf Export_Click))

        ' 'v' shows the viewer, 'i' prints without showing it, 'e' exports, and any other
        ' character shows the viewer.
        Select Case tipusVIE
            Case "v"c
                Me.Show()
            Case "i"c
                Call ImprimirRPT(Me)
            Case "e"c
                Call ExportarDadesCRV.exportaReport(Me.CRVisor)
            Case Else
                Me.Show()
        End Select
    End Sub


    ''' <summary>
    ''' Nothing prints unless the dialog returns OK; paper is forced to A4 with automatic tray, and
    ''' print errors are reported with a message.
    ''' </summary>
    Private Sub ImprimirRPT(ByRef Visor As ImpVisorExtracte)

        Try

            ' The chosen printer, page range, collation and copy count are read from the dialog
            ' and passed straight to PrintToPrinter.
            If Me.PrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim printerName As String = Me.PrintDialog.PrinterSettings.PrinterName
                Dim frmpage As Integer = Me.PrintDialog.PrinterSettings.FromPage
                Dim topage As Integer = Me.PrintDialog.PrinterSettings.ToPage
                Dim collated As Boolean = Me.PrintDialog.PrinterSettings.Collate
                Dim copiesx As Integer = Me.PrintDialog.PrinterSettings.Copies

                Visor.ImpExtracte1.PrintOptions.PrinterName = printerName
                Visor.ImpExtracte1.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                Visor.ImpExtracte1.PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Auto
                Visor.ImpExtracte1.PrintToPrinter(copiesx, collated, frmpage, topage)
            End If

        Catch ex As Exception
            MsgBox("No s'ha pogut imprimir el document." + vbCrLf + vbCrLf + "Detall tècnic: " + ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    'Exportació a EXCEL
    Private Sub Export_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The viewer's export action reaches this handler through the HandleExport call in the
        ' constructor, and it runs the same routine as mode 'e'.
        Call ExportarDadesCRV.exportaReport(Me.CRVisor)
    End Sub

End Class
