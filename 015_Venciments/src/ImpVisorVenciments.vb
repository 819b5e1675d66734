''' <summary>
''' Shows a printable report of due-date records in a report viewer. The constructor fills the typed
''' dataset DsGral through OmplirDs, loads the report file resolved by Ruta, binds the dataset and
''' passes the caller's filter values as report parameters. OmplirDs reads the due-date rows and
''' then the account plan, banks and configuration for the current company, and omplirColFPInfo
''' derives each row's FormaPagament code from the account plan. Load shows the viewer, and
''' FormClosing disposes the connection, viewer, report and dataset.
''' </summary>
Public Class ImpVisorVenciments
    Dim con As ClassesBd.UtilitatsBD
    Dim Ruta As ClassesBd.RutinesUtilitaris
    Dim dt As MySql.Data.MySqlClient.MySqlDataAdapter

    Dim sql As String = ""
    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD, ByVal consulta As String, ByVal opdat As Boolean, ByVal FitxRPT As String, ByVal compteMin As String, ByVal compteMax As String, ByVal dataMin As String, ByVal dataMax As String, ByVal formaPagament As String, ByVal filtre As String, ByVal visualitzar As String, ByVal ordenat As String)

        ' Aquesta crida és necessària per diseñador.
        InitializeComponent()
        con = connectar
        Ruta = New ClassesBd.RutinesUtilitaris(connectar)
        Cursor.Current = Cursors.WaitCursor

        ' The viewer stays hidden while data and parameters are prepared and is shown only in the
        ' Load handler.
        CRVisor.Visible = False
        ''''Opció de la cridada per personalizar la consulta
        If consulta <> "" Then
            sql = consulta
        End If
        ' Afegeix qualsevol inicialització després de la crida a InitializeComponent().
        OmplirDs(sql)
        Try
            ' OmplirDs has already bound the dataset before the report file was set, so the
            ' dataset is bound again after loading the file.
            Me.ImpVenciment1.FileName = Ruta.RetornaRuta(FitxRPT)

            ImpVenciment1.SetDataSource(DsGral)
            ImpVenciment1.SetParameterValue("PeuLlistat", Ruta.GetPeuLlistats())
            ImpVenciment1.SetParameterValue("OpcioData", opdat)
            ImpVenciment1.SetParameterValue("CompteMin", compteMin)
            ImpVenciment1.SetParameterValue("CompteMax", compteMax)
            ImpVenciment1.SetParameterValue("DataMin", dataMin)
            ImpVenciment1.SetParameterValue("DataMax", dataMax)
            Try
            Catch ex As Exception

            End Try
            ImpVenciment1.SetParameterValue("FormaPagament", formaPagament)
            ImpVenciment1.SetParameterValue("Filtre", filtre)
            ImpVenciment1.SetParameterValue("Visualitzar", visualitzar)
            ImpVenciment1.SetParameterValue("Ordenat", ordenat)
            Try
                ImpVenciment1.SetParameterValue("DataMenu", GlobalVars.GV.GVDates.ToString("dd/MM/yyyy"))
            Catch ex As Exception

            End Try
            Try
                ImpVenciment1.SetParameterValue("NomExercici", GlobalVars.GV.GVNomExercici)
            Catch ex As Exception
                ' If the exercise name cannot be read from the globals, a single space is passed
                ' so the parameter still gets a value.
                ImpVenciment1.SetParameterValue("NomExercici", " ")
            End Try



            CRVisor.Zoom(1)

        Catch ex As Exception
            ' Any failure here, from the file path or from any parameter, skips the parameters and
            ' the zoom that follow it.
            MsgBox("No s'ha trobat el fitxer de impressió RPT." & ex.ToString)
        End Try

        ' Nou 28-11-08
        '---------------
        ExportarDadesCRV.HandleExport(CRVisor, AddressOf Export_Click)
        '---------------

        Cursor.Current = Cursors.Default
        Ruta = New ClassesBd.RutinesUtilitaris(con)
    End Sub

    Private Sub Export_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ExportarDadesCRV.exportaReport(CRVisor)
    End Sub

    ''' <summary>
    ''' The connection passed to the constructor is disposed here, so it belongs to this form once
    ''' the form is built.
    ''' </summary>
    Private Sub ImpVisorVenciments_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' desconectar de la BD
        If Not con Is Nothing Then
            Try
                con.dispose()
            Catch ex As Exception
                ' No fer res, el dispose no s'ha fet correctament
            End Try
        End If

        CRVisor.DataBindings.Clear()
        CRVisor.Dispose()
        ImpVenciment1.DataSourceConnections.Clear()
        ImpVenciment1.Database.Dispose()
        ImpVenciment1.Dispose()
        DsGral.Clear()
        DsGral.Dispose()
        Try
            GC.Collect()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ImpVisorVenciments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Appends the company name from the connection to the window title.
        Me.Text = Me.Text & " - " & con.getNomEmpresa()
        CRVisor.Visible = True


    End Sub

    ''' <summary>
    ''' The due-date table is cleared first, so calling this again replaces the rows instead of
    ''' adding to them.
    ''' </summary>
    Public Sub OmplirDs(ByVal txt As String)
        DsGral.Venciments.Clear()
        Dim vencimentsOmplerts As Boolean = False
        'Poso Try per carregar opcional el PlaCompte
        Try
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter(txt, con.myCon)
            dt.Fill(DsGral, "Venciments")
            ' The flag records that the main query worked. If a later table fails, the due-date
            ' rows are kept and only the remaining supporting tables are skipped.
            vencimentsOmplerts = True
            ' The account plan is limited to the current company and exercise. omplirColFPInfo
            ' depends on it.
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From placompte Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici", con.myCon)
            dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GlobalVars.GV.GVIdEmpresa)
            dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GlobalVars.GV.GVNomExercici)
            dt.Fill(DsGral, "placompte")
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From bancs Where IdEmpresa=@IdEmpresa", con.myCon)
            dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GlobalVars.GV.GVIdEmpresa)
            dt.Fill(DsGral, "Bancs")
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From configuracio Where IdEmpresa=@IdEmpresa", con.myCon)
            dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GlobalVars.GV.GVIdEmpresa)
            dt.Fill(DsGral, "Configuracio")
        Catch ex As MySql.Data.MySqlClient.MySqlException
            ' Only a MySQL error from the main query leads to this fallback, which loads every
            ' due-date row of the company without filtering.
            If Not vencimentsOmplerts Then
                dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From venciment Where IdEmpresa=@IdEmpresa", con.myCon)
                dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GlobalVars.GV.GVIdEmpresa)
                dt.Fill(DsGral, "Venciments")
            End If
        End Try
        omplirColFPInfo()
        ImpVenciment1.SetDataSource(DsGral)
    End Sub

    ''' <summary>
    ''' Copies the payment method from the matching account plan row. Codes 10, 11 and 12 are kept
    ''' as they are. Any other value, or an error while reading or comparing it, becomes 20. For
    ''' example, an account with method 15 gives 20.
    ''' </summary>
    Private Sub omplirColFPInfo()
        Dim dr As DataRow
        Dim formaP As Object
        For Each dr In DsGral.Venciments.Rows


            ' If the account plan is empty, every row keeps its FormaPagament unchanged.
            If DsGral.PlaCompte.Rows.Count > 0 Then
                If Not dr("Compte") Is System.DBNull.Value Then
                    If Not dr("Compte") Is Nothing Then
                        ' Rows whose account is not in the plan are left unchanged. Only the first
                        ' matching plan row is used.
                        If DsGral.PlaCompte.Select("Compte='" & dr("Compte") & "'", "").Length > 0 Then

                            Try
                                formaP = DsGral.PlaCompte.Select("Compte='" & dr("Compte") & "'", "")(0).Item("FormaPagament")
                                If formaP = 10 Then
                                    dr("FormaPagament") = 10
                                ElseIf formaP = 11 Then
                                    dr("FormaPagament") = 11
                                ElseIf formaP = 12 Then
                                    dr("FormaPagament") = 12
                                Else
                                    dr("FormaPagament") = 20
                                End If

                            Catch ex As Exception
                                dr("FormaPagament") = 20
                            End Try
                        End If
                    End If
                Else
                    ' A row with a null account always gets the generic code 20.
                    dr("FormaPagament") = 20
                End If
            End If
            dr.EndEdit()
        Next

    End Sub

End Class
