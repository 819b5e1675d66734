' Shows the depreciation listing in a Crystal Reports viewer. The constructor points the report at
' a file path resolved through RutinesUtilitaris, binds the passed dataset, fills three report
' parameters from GV and the footer text, then routes the viewer's export action to Export_Click.
Imports ClassesBd
Imports Fitxers
Imports DataSetGeneral
Imports GlobalVars
Public Class ImpVisorAmortitzacions

    Private ruta As RutinesUtilitaris
    Private con As UtilitatsBD

    Public Sub New(ByVal connectar As UtilitatsBD, ByRef ds As DatasetGral)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        con = connectar

        ruta = New RutinesUtilitaris(connectar)

        ' If resolving the path throws, the report keeps whatever file it already had and
        ' construction carries on.
        Try
            ImpAmortitzacions1.FileName = ruta.RetornaRuta("ImpAmortitzacions.RPT")
        Catch expr As Exception
        End Try

        ImpAmortitzacions1.SetDataSource(ds)
        Try
            ImpAmortitzacions1.SetParameterValue("DataMenu", GV.GVDates)
        Catch expr As Exception

        End Try

        Try
            ImpAmortitzacions1.SetParameterValue("PeuLlistat", ruta.GetPeuLlistats())
        Catch expr As Exception

        End Try
        Try
            ImpAmortitzacions1.SetParameterValue("NomExercici", GV.GVNomExercici)
        Catch expr As Exception

        End Try
        Me.CRVisor.Zoom(1)
        ExportarDadesCRV.HandleExport(Me.CRVisor, AddressOf Export_Click)
    End Sub


    Private Sub Export_Click(ByVal sender As Object, ByVal e As EventArgs)
        ExportarDadesCRV.exportaReport(Me.CRVisor)
    End Sub
End Class
