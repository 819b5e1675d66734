' Shows the ImpPunteigBanc.rpt report in a viewer for a dataset supplied by the caller, with an
' account and a date range passed as optional strings. The constructor binds the data and sets
' every report parameter straight away, and no database query is made here. Export requests from
' the viewer go to exportaReport. On closing, the report and the viewer are disposed.
Imports MySql.Data.MySqlClient
Imports GlobalVars.GlobalVars
Imports GlobalVars.GV

Imports ClassesBd
Imports GlobalVars
Imports ClassesBd.ClassesBd
Imports ClassesBd.RutinesUtilitaris
Imports ClassesBd.ExportarDadesCRV

Public Class ImpVisorPunteigBanc
    Private con As UtilitatsBD
    Private Rutines As RutinesUtilitaris
    Private dsGral As DsDades

    Public Sub New(ByVal connectar As UtilitatsBD, ByVal ds As DsDades, Optional ByVal compteSel As String = "", Optional ByVal dtini As String = "", Optional ByVal dtfi As String = "")

        ' Llamada necesaria por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        con = connectar
        Rutines = New RutinesUtilitaris(connectar)

        Cursor.Current = Cursors.WaitCursor

        ' Hidden during setup and shown only from the Shown handler.
        CRVisor.Visible = False

        CRVisor.Zoom(1)

        ' With no dataset, nothing is bound and no message appears, so the viewer opens with the
        ' report unconfigured.
        If Not ds Is Nothing Then
            dsGral = ds
            ' Any error not caught inside this block, such as one from SetDataSource or
            ' PeuLlistat, is reported as a missing RPT file and skips the remaining parameters.
            Try
                ImpPunteigBanc1.FileName = Rutines.RetornaRuta("ImpPunteigBanc.rpt")
                ImpPunteigBanc1.SetDataSource(dsGral)

                Try
                    ImpPunteigBanc1.SetParameterValue("DataMenu", GV.GVDates)
                Catch ex As Exception

                End Try
                ImpPunteigBanc1.SetParameterValue("PeuLlistat", Rutines.GetPeuLlistats)

                Try
                    ImpPunteigBanc1.SetParameterValue("NomExercici", GV.GVNomExercici)
                Catch ex As Exception
                    ImpPunteigBanc1.SetParameterValue("NomExercici", " ")
                End Try

                ' Each optional parameter falls back to a single space if setting it fails. When
                ' the caller leaves one out, an empty string is sent instead.
                Try
                    ImpPunteigBanc1.SetParameterValue("CompteSel", compteSel)
                Catch ex As Exception
                    ImpPunteigBanc1.SetParameterValue("CompteSel", " ")
                End Try

                Try
                    ImpPunteigBanc1.SetParameterValue("DataIni", dtini)
                Catch ex As Exception
                    ImpPunteigBanc1.SetParameterValue("DataIni", " ")
                End Try

                Try
                    ImpPunteigBanc1.SetParameterValue("DataFi", dtfi)
                Catch ex As Exception
                    ImpPunteigBanc1.SetParameterValue("DataFi", " ")
                End Try

            Catch ex As Exception
                MsgBox("No s'ha trobat el fitxer de impressió RPT.")
            End Try
        End If


        CRVisor.HandleExport(AddressOf Export_Click)

        ' No Load handler restores the cursor here, so the wait cursor ends with construction.
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        CRVisor.exportaReport()

    End Sub

    Private Sub ImpVisorPunteigBanc_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ImpPunteigBanc1.Database.Dispose()
        ImpPunteigBanc1.DataSourceConnections.Clear()
        ImpPunteigBanc1.Dispose()
        CRVisor.Dispose()

        Try
            GC.Collect()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ImpVisorPunteigBanc_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        CRVisor.Visible = True
    End Sub
End Class
