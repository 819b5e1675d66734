' Shows the ImpMajorSaldos.rpt report in a viewer, using a dataset handed in by the caller. The
' constructor first loads the report file. Then omplirds fills any empty company and currency
' tables and binds the dataset, and only after that are the report parameters set. An SQL failure
' during loading is only recorded in tancarEnMostrar, and the Shown handler closes the form once
' it appears. On closing, the viewer, the dataset and the report are disposed in turn.
Imports MySql.Data.MySqlClient
Imports GlobalVars.GlobalVars
Imports GlobalVars.GV

Imports ClassesBd
Imports GlobalVars
Imports ClassesBd.ClassesBd
Imports ClassesBd.RutinesUtilitaris
Imports ClassesBd.ExportarDadesCRV

Public Class ImpVisorMajorSal
    Private con As UtilitatsBD
    Private Rutines As RutinesUtilitaris
    Private dt As MySqlDataAdapter
    Private sql As String = ""
    ''' <summary>
    ''' Set when omplirds hits a MySQL error, and read by the Shown handler to close the form.
    ''' </summary>
    Private tancarEnMostrar As Boolean = False

    Public Sub New(ByVal connectar As UtilitatsBD, ByVal DsLoad As DataSet, ByVal CompteDesc As String)

        ' Llamada necesaria por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        con = connectar
        Rutines = New RutinesUtilitaris(connectar)

        Cursor.Current = Cursors.WaitCursor

        ' If DsLoad is Nothing, only a message is shown, and construction goes on with whatever
        ' DsGral already held.
        If Not DsLoad Is Nothing Then
            DsGral = DsLoad
        Else
            MsgBox("Impossible carregar dades del llistat.")
        End If

        Try
            DocSaldos.FileName = Rutines.RetornaRuta("ImpMajorSaldos.rpt")
            ' The viewer stays hidden until the Shown handler makes it visible.
            CRVisor.Visible = False
            CRVisor.Zoom(1)
        Catch ex As Exception
            MsgBox("No s'ha trobat el fitxer de impressió RPT.")
        End Try

        ' This must run after FileName is set and before the parameters, since it binds the data
        ' source the report reads.
        omplirds()

        Try
            DocSaldos.SetParameterValue("DataMenu", GV.GVDates)
        Catch ex As Exception
        End Try
        ' Unlike DataMenu and NomExercici, a failure here is not caught and escapes the
        ' constructor.
        DocSaldos.SetParameterValue("PeuLlistat", Rutines.GetPeuLlistats)
        DocSaldos.SetParameterValue("CompteDescripcio", CompteDesc)
        Try
            DocSaldos.SetParameterValue("NomExercici", GV.GVNomExercici)
        Catch ex As Exception
            DocSaldos.SetParameterValue("NomExercici", " ")
        End Try

        ' Routes the viewer's export action to Export_Click, which calls exportaReport.
        CRVisor.HandleExport(AddressOf Export_Click)

    End Sub

    Private Sub Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        CRVisor.exportaReport()

    End Sub

    Sub omplirds()
        ' Constraints are off so each table can be filled on its own without related rows failing
        ' checks.
        DsGral.EnforceConstraints = False

        Try

            ' Tables that already hold rows are kept, so a dataset passed in with this data is not
            ' queried again.
            If DsGral.Configuracio.Rows.Count = 0 Then
                'dadesEmpresa
                dt = New MySqlDataAdapter("Select * From configuracio Where IdEmpresa=@IdEmpresa", con.myCon)
                dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
                dt.Fill(DsGral, "Configuracio")
            End If

            If DsGral.Divises.Rows.Count = 0 Then
                'Divises
                dt = New MySqlDataAdapter("Select * From moneda Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici", con.myCon)
                dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
                dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
                dt.Fill(DsGral, "Divises")
            End If


        Catch EX As MySqlException
            MsgBox("Error de sql: " & EX.Message)
            tancarEnMostrar = True
        End Try

        DocSaldos.SetDataSource(DsGral)

    End Sub

    Private Sub ImpVisorMajorSal_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        CRVisor.Dispose()

        ' DsGral refers to the same object the caller passed in, so this empties and disposes the
        ' caller's dataset as well.
        DsGral.Clear()
        DsGral.Dispose()
        DocSaldos.DataSourceConnections.Clear()
        DocSaldos.Database.Dispose()
        DocSaldos.Close()
        DocSaldos.Dispose()
        Try
            GC.Collect()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ImpVisorMajorSal_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.Text = Me.Text & " - " & con.getNomEmpresa
        ' Restores the cursor that the constructor set to wait.
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub ImpVisorMajorSal_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        CRVisor.Visible = True
        If tancarEnMostrar Then
            Me.Close()
        End If
    End Sub
End Class
