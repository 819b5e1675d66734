' Shows the balance listing in a report viewer. The constructor points the report at its layout
' file and fills it with the company's balance and configuration rows read from MySQL. It then
' sets the footer, date and fiscal-year parameters and only then reveals the viewer. Exporting
' goes through the shared export helper.
Imports ClassesBd

Public Class VisorLlistatBalanc
    Private Ruta As RutinesUtilitaris
    Private con As UtilitatsBD
    Private ds As New DsGeneral
    Private dt As MySql.Data.MySqlClient.MySqlDataAdapter
    ''' <summary>
    ''' Company filter for both queries; it starts at 0 and is copied from the global settings
    ''' before omplirDsLlistat is called.
    ''' </summary>
    Private IdEmpresa As Integer = 0

    Public Sub New(ByVal connectar As UtilitatsBD)
        Log.Log.escriuLiniaLog("VLLBA", "New VisorLlistatBalanc")
        InitializeComponent()
        con = connectar
        Ruta = New RutinesUtilitaris(connectar)

        HandleExport(CRVisor, AddressOf Export_Click)

        Cursor.Current = Cursors.WaitCursor

        Try
            IdEmpresa = GlobalVars.GV.GVIdEmpresa
            ' The viewer stays hidden while the report is being prepared; any exception caught by
            ' the outer handler leaves it hidden.
            CRVisor.Visible = False

            ImpLlistatBalanc1.FileName = Ruta.RetornaRuta("ImpLlistatBalanc.rpt")
            Try
                ' A null reference here only shows a message, and the constructor then goes on to
                ' set the parameters.
                ImpLlistatBalanc1.SetDataSource(omplirDsLlistat())
            Catch nr As System.NullReferenceException
                MsgBox("No es poden carregar les dades. " & nr.Message)
            End Try
            ImpLlistatBalanc1.SetParameterValue("PeuLlistat", Ruta.GetPeuLlistats())
            Try
                ' A failure to set DataMenu is ignored and the constructor carries on.
                ImpLlistatBalanc1.SetParameterValue("DataMenu", GlobalVars.GV.GVDates)
            Catch Ex As Exception
            End Try
            Try
                ImpLlistatBalanc1.SetParameterValue("NomExercici", GlobalVars.GV.GVNomExercici)
            Catch ex As Exception
                ImpLlistatBalanc1.SetParameterValue("NomExercici", " ")
                Exit Sub
            End Try
            CRVisor.Zoom(1)
            CRVisor.Visible = True

        Catch Ex As Exception
            MsgBox("No s'ha trobat el fitxer de impressió RPT.")
            Exit Sub
        End Try

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub Export_Click(ByVal sender As Object, ByVal e As EventArgs)
        exportaReport(CRVisor)
    End Sub

    Public Function omplirDsLlistat() As DsGeneral
        Log.Log.escriuLiniaLog("VLLBA", "omplirDsLlistat")
        ' Only the Balanc table is emptied first, so repeated calls do not accumulate balance
        ' rows.
        ds.Balanc.Clear()
        Try
            ' Both queries bind IdEmpresa as a parameter, so only the current company's rows are
            ' loaded into the shared dataset.
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From balanc Where IdEmpresa=@IdEmpresa", con.myCon)
            dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", IdEmpresa)
            dt.Fill(ds, "Balanc")
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From configuracio Where IdEmpresa=@IdEmpresa", con.myCon)
            dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", IdEmpresa)
            dt.Fill(ds, "Configuracio")
            Return ds
        Catch ex As MySql.Data.MySqlClient.MySqlException
            ' A database error returns Nothing rather than a partly filled dataset.
            Return Nothing
        End Try
    End Function

    Private Sub VisorLlistatBalanc_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Log.Log.escriuLiniaLog("VLLBA", "VisorLlistatBalanc_FormClosing")
        Try
            GC.Collect()
        Catch ex As Exception
        End Try
    End Sub
End Class
