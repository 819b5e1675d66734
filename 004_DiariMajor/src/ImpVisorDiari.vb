' Shows journal listings in a report viewer. The constructor picks the .rpt layout from the print
' format and then calls omplirGrid. omplirGrid fills DsGeneral from the caller's SQL text and from
' the configuration, currency and company tables, binds that data set to the report, and sets the
' report parameters. An empty main result or a MySQL error sets tancar, and the Load handler then
' closes the form. FormClosing disposes the report, the data set and the viewer.
Imports ClassesBd
Imports MySql.Data.MySqlClient

Public Class ImpVisorDiari
    Private con As UtilitatsBD
    Private Rutines As RutinesUtilitaris
    Private dt As MySqlDataAdapter
    Private daux As MySqlDataAdapter

    Private Peu As String = ""
    ''' <summary>
    ''' Set by omplirGrid while the constructor is still running, and read in the Load handler,
    ''' which closes the form when it is True.
    ''' </summary>
    Private tancar As Boolean = False

    Public Sub New(ByVal connectar As UtilitatsBD, ByVal consulta As String, ByVal PeuList As String, _
                    ByVal Compte As String, ByVal OpeMin As String, ByVal OpeMax As String, _
                    ByVal Concep As String, ByVal diariTxt As String, ByVal ImportMin As String, _
                    ByVal ImportMax As String, ByVal dataMin As String, ByVal dataMax As String, ByVal formatImpressio As Diari.tipusFormatImpr, _
                    Optional ByVal consSQLTotCompte As String = "", Optional ByVal conSQLResumTOTAL As String = "", Optional ByVal tipusVIE As String = "")

        ' Llamada necesaria para el Diseñador.
        Me.InitializeComponent()
        Cursor.Current = Cursors.WaitCursor

        con = connectar
        Rutines = New RutinesUtilitaris(connectar)

        Try
            ' The normal format uses the export layout only when tipusVIE is "e" and the plain
            ' layout otherwise. resumIGI has its own layout, and every other format, such as
            ' factEmeses or factRebudes, falls to the Isi layout.
            If formatImpressio = Diari.tipusFormatImpr.normal Then
                If tipusVIE = "e" Then
                    ImpressioDiari2.FileName = Rutines.RetornaRuta("ImpressioDiariExport.rpt")
                Else
                    ImpressioDiari2.FileName = Rutines.RetornaRuta("ImpressioDiari.rpt")
                End If

            ElseIf formatImpressio = Diari.tipusFormatImpr.resumIGI Then
                ImpressioDiari2.FileName = Rutines.RetornaRuta("ImpressioDiariResumIGI.rpt")
            Else
                ImpressioDiari2.FileName = Rutines.RetornaRuta("ImpressioDiariIsi.rpt")
            End If

            CRVProva.Visible = False
            Peu = PeuList
            CRVProva.Zoom(1)
        Catch ex As System.IO.FileNotFoundException
            MsgBox("No s'ha trobat el fitxer de impressió RPT.")
        End Try

        ' Runs inside the constructor, so any tancar flag is already known by the time Load fires.
        omplirGrid(consulta, Compte, OpeMin, OpeMax, Concep, diariTxt, ImportMin, ImportMax, dataMin, dataMax, formatImpressio, consSQLTotCompte, conSQLResumTOTAL)

        ExportarDadesCRV.HandleExport(CRVProva, AddressOf Export_Click)
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub Export_Click(ByVal sender As Object, ByVal e As EventArgs)
        ExportarDadesCRV.exportaReport(Me.CRVProva)
    End Sub

    Private Sub omplirGrid(ByVal txt As String, ByVal Compte As String, ByVal OpeMin As String, ByVal OpeMax As String _
                           , ByVal Concep As String, ByVal diariTxt As String, ByVal ImportMin As String, ByVal ImportMax As String, _
                           ByVal dataMin As String, ByVal dataMax As String, ByVal formatImpressio As Diari.tipusFormatImpr, _
                           ByVal consSQLTotCompte As String, ByVal conSQLResumTOTAL As String)
        ' Lets the typed data set accept rows from whatever query the caller passes without its
        ' constraints rejecting them.
        DsGeneral.EnforceConstraints = False
        DsGeneral.Major.Clear()
        Try
            ' For resumIGI the main query in txt is never run. The empty-selection check is
            ' skipped with it, so that format never closes for lack of rows.
            If formatImpressio <> Diari.tipusFormatImpr.resumIGI Then
                dt = New MySqlDataAdapter(txt, con.myCon)
                ' The main query gets 300 seconds and the two summary queries 200. The lookup
                ' queries below keep the adapter's default timeout.
                dt.SelectCommand.CommandTimeout = 300
                dt.Fill(DsGeneral, "Major")
                ' An empty selection closes the window once it loads and returns before the remaining tables
                ' and report parameters are loaded.
                If DsGeneral.Major.Rows.Count = 0 Then
                    MsgBox("Cap apunt correspon a la seva selecció!")
                    tancar = True
                    Exit Sub
                End If
            End If

            ' An empty string, which is also the constructor's default, means the table is not
            ' loaded at all.
            If consSQLTotCompte <> "" Then
                dt = New MySqlDataAdapter(consSQLTotCompte, con.myCon)
                dt.SelectCommand.CommandTimeout = 200
                dt.Fill(DsGeneral, "ResumIGICompte")
            End If
            If conSQLResumTOTAL <> "" Then
                dt = New MySqlDataAdapter(conSQLResumTOTAL, con.myCon)
                dt.SelectCommand.CommandTimeout = 200
                dt.Fill(DsGeneral, "TotalsResumIGI")
            End If

            ' All three lookup tables are filtered by the global company id. The currency query
            ' also filters by the exercise name, passed as a parameter.
            dt = New MySqlDataAdapter("Select * From configuracio Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa, con.myCon)
            dt.Fill(DsGeneral, "Configuracio")


            dt = New MySqlDataAdapter("Select * From moneda Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And NomExercici=@NomExercici", con.myCon)
            dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GlobalVars.GV.GVNomExercici)
            dt.Fill(DsGeneral, "Moneda")

            dt = New MySqlDataAdapter("Select * From Empreses Where Codi_Empresa =" & GlobalVars.GV.GVIdEmpresa, con.myCon)
            dt.Fill(DsGeneral, "Empreses")

            ' SetDataSource and the two parameters share one handler that discards any error. If
            ' binding fails, DataMenu and PeuLlistat are left unset and no message is shown.
            Try
                Me.ImpressioDiari2.SetDataSource(DsGeneral)
                Me.ImpressioDiari2.SetParameterValue("DataMenu", GlobalVars.GV.GVDates)
                Me.ImpressioDiari2.SetParameterValue("PeuLlistat", Peu)
            Catch ex As Exception
            End Try

            Try
                ' Each parameter has its own handler and retries with an empty string. The retry
                ' call has no handler of its own.
                Me.ImpressioDiari2.SetParameterValue("NomExercici", GlobalVars.GV.GVNomExercici)

            Catch ex As Exception
                Me.ImpressioDiari2.SetParameterValue("NomExercici", "")
            End Try

            ' The filter parameters exist only for layouts other than resumIGI, so they are
            ' skipped for that format.
            If formatImpressio <> Diari.tipusFormatImpr.resumIGI Then
                Try
                    Me.ImpressioDiari2.SetParameterValue("Compte", Compte)
                Catch ex As Exception
                    Me.ImpressioDiari2.SetParameterValue("Compte", "")
                End Try


                Try
                    Me.ImpressioDiari2.SetParameterValue("OperacioMin", OpeMin)
                Catch ex As Exception
                    Me.ImpressioDiari2.SetParameterValue("OperacioMin", "")
                End Try


                Try
                    Me.ImpressioDiari2.SetParameterValue("OperacioMax", OpeMax)
                Catch ex As Exception
                    Me.ImpressioDiari2.SetParameterValue("OperacioMax", "")
                End Try


                Try
                    Me.ImpressioDiari2.SetParameterValue("Concepte", Concep)
                Catch ex As Exception
                    Me.ImpressioDiari2.SetParameterValue("Concepte", "")
                End Try

                Try
                    Me.ImpressioDiari2.SetParameterValue("Diari", diariTxt)
                Catch ex As Exception
                    Me.ImpressioDiari2.SetParameterValue("Diari", "")
                End Try

                Try
                    Me.ImpressioDiari2.SetParameterValue("ImportMin", ImportMin)
                Catch ex As Exception
                    Me.ImpressioDiari2.SetParameterValue("ImportMin", "")
                End Try

                Try
                    Me.ImpressioDiari2.SetParameterValue("ImportMax", ImportMax)
                Catch ex As Exception
                    Me.ImpressioDiari2.SetParameterValue("ImportMax", "")
                End Try

                ' Only the two invoice formats get a title here, and the other layouts keep
                ' whatever title they define themselves.
                If formatImpressio = Diari.tipusFormatImpr.factEmeses Then
                    Me.ImpressioDiari2.SetParameterValue("titol", "Llistat de Factures Emeses")
                ElseIf formatImpressio = Diari.tipusFormatImpr.factRebudes Then
                    Me.ImpressioDiari2.SetParameterValue("titol", "Llistat de Factures Rebudes")
                End If
            End If

            ' normal sets no date range. resumIGI sets DataMin and DataMax on the main report, and
            ' any other format sets them on the ResumIGI subreport.
            Select Case formatImpressio
                Case Diari.tipusFormatImpr.normal
                Case Diari.tipusFormatImpr.resumIGI
                    Me.ImpressioDiari2.SetParameterValue("DataMin", dataMin)
                    Me.ImpressioDiari2.SetParameterValue("DataMax", dataMax)
                Case Else
                    Me.ImpressioDiari2.SetParameterValue("DataMin", dataMin, "ResumIGI")
                    Me.ImpressioDiari2.SetParameterValue("DataMax", dataMax, "ResumIGI")
            End Select


        Catch ex As MySql.Data.MySqlClient.MySqlException
            ' Only MySQL errors are caught here. tancar makes Load close the window, and any other
            ' exception type leaves omplirGrid and the constructor.
            MsgBox("Error de sql: " & ex.Message)
            tancar = True
        End Try

    End Sub

    Private Sub ImpVisorDiari_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Se destruye el objeto para liberar memoria
        Me.ImpressioDiari2.DataSourceConnections.Clear()
        ' The report's database objects are released before the report itself is disposed.
        Me.ImpressioDiari2.Database.Dispose()

        Me.ImpressioDiari2.Dispose()
        Me.DsGeneral.Clear()
        Me.DsGeneral.Dispose()
        Me.CRVProva.Dispose()

        Try
            GC.Collect()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ImpVisorDiari_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Closing from Load keeps an empty or failed listing from ever being shown. Exit Sub skips
        ' the title lookup against the database.
        If tancar Then
            Me.Close()
            Exit Sub
        End If
        ' Carreguem el nom de l'empresa al títol del visor
        Me.Text &= " - " & con.getNomEmpresa()
    End Sub

    Private Sub ImpVisorDiari_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Per evitar l'efecte que el visor es mou al principi, fem que sigui visible un cop ja resituat
        CRVProva.Visible = True
    End Sub
End Class
