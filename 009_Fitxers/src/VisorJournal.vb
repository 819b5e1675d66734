' Shows a journal report in a Crystal Reports viewer on a Windows form. The constructor points the
' report at its RPT file and then calls omplirDs, which loads the current company's journal and
' configuration rows, binds them to the report, sets its parameters and reveals the viewer.
Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports CrystalDecisions.CrystalReports.Engine
Imports GlobalVars
Public Class VisorJournal
    Inherits System.Windows.Forms.Form
    Private con As UtilitatsBD
    Private Rutines As ClassesBd.RutinesUtilitaris
    Private dt As MySqlDataAdapter

    Public Sub New(ByVal connectar As UtilitatsBD)
        MyBase.new
        InitializeComponent()
        con = connectar

        Rutines = New ClassesBD.RutinesUtilitaris(connectar)

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Try
            Me.CRVJournals.Visible = False
            ' If finding the RPT fails, the constructor returns before omplirDs, so the viewer
            ' stays hidden and the wait cursor is not reset.
            Me.ImpJournal1.FileName = Rutines.RetornaRuta("ImpJournal.rpt")
        Catch ex As Exception
            MsgBox("No s'ha trobat el fitxer de impressió RPT.")
            Exit Sub
        End Try

        omplirDs()

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    Private Sub VisorJournal_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

        Try
            GC.Collect()
        Catch ex As Exception

        End Try

    End Sub

    Public Sub omplirDs()

        Dim ds As New DSMySql
        ds.Journal.Clear()


        Try
            ' Both queries filter on the same company id, and the fill names Journal and Config
            ' must match the dataset's tables.
            dt = New MySqlDataAdapter("Select * From diari Where IdEmpresa=@IdEmpresa", con.myCon)
            dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            dt.Fill(ds, "Journal")

            dt = New MySqlDataAdapter("Select * From configuracio Where IdEmpresa=@IdEmpresa", con.myCon)
            dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            dt.Fill(ds, "Config")

            Me.ImpJournal1.SetDataSource(ds)

            Me.ImpJournal1.SetParameterValue("PeuLlistat", Rutines.GetPeuLlistats)

            ' A failure setting DataMenu is ignored, while NomExercici falls back to a single
            ' space.
            Try
                Me.ImpJournal1.SetParameterValue("DataMenu", GV.GVDates)
            Catch ex As Exception

            End Try

            Try
                Me.ImpJournal1.SetParameterValue("NomExercici", GV.GVNomExercici)
            Catch ex As Exception
                Me.ImpJournal1.SetParameterValue("NomExercici", " ")
            End Try
        Catch exms As MySqlException
            MsgBox("Error Mysql: " + exms.Message)
        End Try

        ' The viewer is shown even after a caught MySqlException.
        Me.CRVJournals.Visible = True

    End Sub

End Class
