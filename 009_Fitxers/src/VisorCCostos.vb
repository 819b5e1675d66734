' Shows the cost-centre listing as a report. The constructor points the report at the
' ImpCCostos.rpt path from RutinesUtilitaris, then omplirDs fills one dataset with the company's
' cost centres (ordered by Codi) and its configuration. omplirDs then binds the dataset and sets
' the footer, date and exercise parameters. The viewer stays hidden until that filling ends.
Imports GlobalVars.GV
Imports ClassesBd.ClFiltraSql
Imports System.Windows.Forms
Imports CrystalDecisions.Shared

Public Class VisorCCostos
    Dim con As ClassesBd.UtilitatsBD
    Dim dt As MySql.Data.MySqlClient.MySqlDataAdapter
    Dim Rutines As ClassesBd.RutinesUtilitaris

    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD)
        InitializeComponent()
        con = connectar
        'Creem les classes
        Rutines = New ClassesBd.RutinesUtilitaris(connectar)

        Cursor.Current = Cursors.WaitCursor
        Try
            ' If the report path lookup throws, the early Return skips omplirDs, so the viewer
            ' stays hidden.
            CRVisor.Visible = False
            ImpCCostos1.FileName = Rutines.RetornaRuta("ImpCCostos.rpt")
        Catch ex As Exception
            MsgBox("No s'ha trobat el fitxer de impressió RPT.")
            Return
        End Try
        omplirDs()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub VisorCCostos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' A collection is forced on close, and any exception from it is ignored.
            GC.Collect()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub omplirDs()
        Dim dst As New DSMySql
        dst.CCostos.Clear()
        Try
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From centrecostos Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " ORDER BY Codi", con.myCon)
            dt.Fill(dst, "CCostos")
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From configuracio Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa, con.myCon)
            dt.Fill(dst, "Config")

            ImpCCostos1.SetDataSource(dst)    'enganchar el Dst amb el Rpt
            ImpCCostos1.SetParameterValue("PeuLlistat", Rutines.GetPeuLlistats)
            ' A failure setting DataMenu is ignored, and the parameter keeps whatever value it
            ' had.
            Try
                ImpCCostos1.SetParameterValue("DataMenu", GlobalVars.GV.GVDates)

            Catch ex As Exception

            End Try
            Try
                ' If setting the exercise name throws, a single space is passed so the parameter
                ' still gets a value.
                ImpCCostos1.SetParameterValue("NomExercici", GlobalVars.GV.GVNomExercici)

            Catch ex As Exception
                ImpCCostos1.SetParameterValue("NomExercici", " ")

            End Try
        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox("Error Mysql: " & ex.Message)
        End Try
        CRVisor.Visible = True
    End Sub
End Class
