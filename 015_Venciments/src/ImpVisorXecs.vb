' Builds and shows a cheque-printing report. The constructor chooses the report file, then fills
' one shared dataset from the caller's query and from company- and fiscal-year-scoped queries, and
' binds it to the report. It then sets the report parameters and wires up export. If the file
' lookup, the queries or the binding fail, a message is shown and proccesOk stays False. Closing
' the form closes the connection and disposes the viewer and the report.
Imports ClassesBd
Imports GlobalVars

Public Class ImpVisorXecs
    Dim Ruta As RutinesUtilitaris
    Dim con As UtilitatsBD
    Dim ds As New DsGeneral
    Dim Dt As MySql.Data.MySqlClient.MySqlDataAdapter
    Dim bancSel As String = ""
    ''' <summary>
    ''' Becomes True only once every constructor step has run. Every Exit Sub path leaves it False,
    ''' including the one taken when ValorText is empty.
    ''' </summary>
    Public proccesOk As Boolean = False


    Public Sub New(ByVal connectar As UtilitatsBD, ByVal consulta As String, ByVal FitxerBanc As String, ByVal ValorText() As String, ByVal dataxec As Date, Optional ByVal RutafitxGen As String = "", Optional ByVal TXTRelacioGrup As String = "", Optional ByVal SelBanc As String = "", Optional ByVal titol As String = "")
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.con = connectar
        Me.Ruta = New RutinesUtilitaris(connectar)
        Log.Log.escriuLiniaLog("IMPVX", consulta)
        Cursor.Current = Cursors.WaitCursor
        Try
            If FitxerBanc.Replace(" ", "").ToUpper = "IMPRESSIÓBÀSICA" Then
                FitxerBanc = "ImpXecStd"
            ElseIf FitxerBanc = "" Then
                FitxerBanc = "ImpXecStd"
            End If
            FitxerBanc = FitxerBanc.Replace(" ", "")
            ImpXec1.FileName = Ruta.RetornaRuta(FitxerBanc & ".rpt")
        Catch ex As Exception
            MsgBox("No s'ha trobat el fitxer de impressió RPT.")
            Exit Sub
        End Try
        Try
            ds.Venciments.Clear()
            ' The caller's query runs unchanged and fills Venciments. Those rows drive the report,
            ' and the first row also supplies the currency id.
            Dt = New MySql.Data.MySqlClient.MySqlDataAdapter(consulta, con.myCon)
            Dt.Fill(ds, "Venciments")
            ' Bancs is loaded in its own Try so that a failure here does not stop the other
            ' tables. Bancs then stays empty, and the bank name and account parameters fall back
            ' to "".
            Try
                Dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From bancs Where  IdEmpresa=@IdEmpresa", con.myCon)
                Dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
                Dt.Fill(ds, "Bancs")
            Catch ex As Exception
            End Try
            Dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From configuracio Where IdEmpresa=@IdEmpresa", con.myCon)
            Dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            Dt.Fill(ds, "Configuracio")
            Dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From empreses Where Codi_Empresa=@IdEmpresa", con.myCon)
            Dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            Dt.Fill(ds, "Empreses")
            Dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From moneda Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici", con.myCon)
            Dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            Dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            Dt.Fill(ds, "Divises")
            Dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From placompte Where NomExercici=@NomExercici And IdEmpresa=@IdEmpresa", con.myCon)
            Dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            Dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            Dt.Fill(ds, "PlaCompte")
        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox("Error sql: " & ex.Message)
            Exit Sub
        Catch ex As Exception
            MsgBox("Error sql: " & ex.Message)
            Exit Sub
        End Try
        Try
            ImpXec1.SetDataSource(ds)

            ' An empty array exits after binding but before any parameter is set, so proccesOk
            ' remains False.
            If ValorText.Length = 0 Then
                Exit Sub
            End If
            For I = 0 To ValorText.Length - 1
                ' Nothing entries become "" before the whole array is passed as a single parameter
                ' value.
                If ValorText(I) = Nothing Then ValorText(I) = ""
            Next

            ImpXec1.SetParameterValue("ValorText", ValorText)
            ImpXec1.SetParameterValue("DataXec", dataxec)
            Try
                ImpXec1.SetParameterValue("RutaFitxGen", RutafitxGen)
            Catch ex As Exception
            End Try


            Dim moneda As String = ""
            Try
                ' moneda holds the Divisa id of the first Venciments row, or "" when there are no
                ' rows or the value is null.
                If ds.Venciments.Rows.Count > 0 Then
                    If Not ds.Venciments.Rows.Item(0).Item("Divisa") Is DBNull.Value Then

                        moneda = ds.Venciments.Rows.Item(0).Item("Divisa")
                    Else
                        moneda = ""
                    End If
                Else
                    moneda = ""
                End If


            Catch ex As Exception
                moneda = ""
            End Try
            Try
                ' The id is concatenated into a DataTable filter. With moneda "" the filter is
                ' just "Id=", which throws. An id with no matching row makes (0) throw. Either way
                ' the symbol falls back to "".
                moneda = ds.Divises.Select("Id=" & moneda, "")(0)("Simbol")
            Catch ex As Exception
                moneda = ""
            End Try
            ImpXec1.SetParameterValue("SimbolMoneda", moneda)

            Try
                ' Each optional parameter is set inside its own Try, so a report file that lacks
                ' that parameter still loads.
                ImpXec1.SetParameterValue("DataMenu", GV.GVDates.ToString("dd/MM/yyyy"))
            Catch ex As Exception

            End Try

            Try
                ImpXec1.SetParameterValue("TXTRelacioGrup", TXTRelacioGrup)
            Catch ex As Exception
                Try
                    ImpXec1.SetParameterValue("TXTRelacioGrup", "")
                Catch ex_1 As Exception

                End Try

            End Try


            Try
                ImpXec1.SetParameterValue("NomExercici", GV.GVNomExercici)
            Catch ex As Exception
                Try
                    ImpXec1.SetParameterValue("NomExercici", " ")
                Catch ex_2 As Exception

                End Try
            End Try

            Try
                ' PTitol is only set for a non-empty title, so the report keeps its own value
                ' otherwise.
                If Not titol = "" Then
                    ImpXec1.SetParameterValue("PTitol", titol)
                End If
            Catch ex As Exception

            End Try


            Try
                ' SelBanc is concatenated into the filter. With the default "" the expression
                ' "CodiBanc=" throws, and the nested Try sets PNomBanc to "" instead.
                ImpXec1.SetParameterValue("PNomBanc", ds.Bancs.Select("CodiBanc=" & SelBanc, "")(0)("NomBanc"))
            Catch ex As Exception
                Try
                    ImpXec1.SetParameterValue("PNomBanc", "")
                Catch ex_3 As Exception

                End Try

            End Try
            Try
                ImpXec1.SetParameterValue("PCompteBanc", ds.Bancs.Select("CodiBanc=" & SelBanc, "")(0)("Compte"))
            Catch ex As Exception
                Try
                    ImpXec1.SetParameterValue("PCompteBanc", "")
                Catch ex_4 As Exception

                End Try

            End Try

            CRVisor.Zoom(1)

        Catch ex As Exception
            MsgBox("No s'ha trobat el fitxer de impressió RPT.")
            Exit Sub
        End Try
        proccesOk = True
        ' Associate the event handler
        ' Associate the event handler

        ExportarDadesCRV.HandleExport(CRVisor, AddressOf Export_Click)
        Cursor.Current = Cursors.Default

    End Sub
    Private Sub Export_Click(ByVal sender As Object, ByVal e As EventArgs)

        ' Export the data
        ExportarDadesCRV.exportaReport(CRVisor)

    End Sub

    ''' <summary>
    ''' Runs whatever the constructor's outcome, so con may be Nothing if the caller passed none.
    ''' Errors while closing the connection are ignored so that disposal still happens.
    ''' </summary>
    Private Sub ImpVisorXecs_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not con Is Nothing Then
                con.TancaCon()
            End If
        Catch ex As Exception

        End Try


        ' disposing report

        Me.CRVisor.DataBindings.Clear()
        Me.CRVisor.Dispose()
        Me.ImpXec1.DataSourceConnections.Clear()

        ' The report's Database object is disposed before the report itself, after its data source
        ' connections have been cleared.
        Me.ImpXec1.Database.Dispose()
        Me.ImpXec1.Dispose()


        Try
            GC.Collect()

        Catch ex As Exception

        End Try

    End Sub

End Class
