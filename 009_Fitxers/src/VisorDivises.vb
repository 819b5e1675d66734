Imports GlobalVars.GV
Imports ClassesBd.ClFiltraSql
Imports System.Windows.Forms
Imports CrystalDecisions.Shared

Public Class VisorDivises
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
            ImpDivises1.FileName = Rutines.RetornaRuta("ImpDivises.rpt")
        Catch ex As Exception
            MsgBox("No s'ha trobat el fitxer de impressió RPT.")
            Return
        End Try
        omplirDs()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub VisorDivises_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' A collection is forced on close, and any exception from it is ignored.
            GC.Collect()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub omplirDs()
        Dim dst As New DSMySql
        dst.Divises.Clear()
        Try
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From moneda Where NomExercici=@NomExercici And IdEmpresa=" & GlobalVars.GV.GVIdEmpresa, con.myCon)
            ' The exercise name is passed as a parameter, and Nothing becomes "", so with no
            ' exercise no currency row matches.
            dt.SelectCommand.Parameters.AddWithValue("@NomExercici", If(GlobalVars.GV.GVNomExercici, ""))
            dt.Fill(dst, "Divises")
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From configuracio Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa, con.myCon)
            dt.Fill(dst, "Config")

            ImpDivises1.SetDataSource(dst)    'enganchar el Dst amb el Rpt
            ImpDivises1.SetParameterValue("PeuLlistat", Rutines.GetPeuLlistats)
            ' A failure setting DataMenu is ignored, and the parameter keeps whatever value it
            ' had.
            Try
                ImpDivises1.SetParameterValue("DataMenu", GlobalVars.GV.GVDates)

            Catch ex As Exception

            End Try
            Try
                ' If setting the exercise name throws, a single space is passed so the parameter
                ' still gets a value.
                ImpDivises1.SetParameterValue("NomExercici", GlobalVars.GV.GVNomExercici)

            Catch ex As Exception
                ImpDivises1.SetParameterValue("NomExercici", " ")

            End Try
        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox("Error Mysql: " & ex.Message)
        End Try
        CRVisor.Visible = True
    End Sub
End Class
