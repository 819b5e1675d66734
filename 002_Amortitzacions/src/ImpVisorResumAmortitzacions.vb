' Shows the depreciation summary in a Crystal Reports viewer, choosing between two report files by
' idxFitxer before binding the dataset and filling the DataMenu, PeuLlistat and NomExercici
' parameters. Each parameter is set in its own Try, so one that fails is skipped and the rest
' still run, and export from the viewer is routed to Export_Click.
Imports ClassesBd
Imports Fitxers
Imports DataSetGeneral
Imports GlobalVars
Public Class ImpVisorResumAmortitzacions

    Private con As UtilitatsBD
    Private ruta As RutinesUtilitaris

    Public Sub New(ByVal connectar As UtilitatsBD, ByVal idxFitxer As Integer, ByRef ds As DatasetGral)

        ' El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        con = connectar
        ruta = New RutinesUtilitaris(connectar)

        ' Only 2 selects the detailed file and keeps the Amortitzacions table; 1 or any other
        ' value, such as 0, uses the normal file and empties that table in the caller's dataset
        ' before it is bound.
        Select Case idxFitxer
            Case 1
                Me.ResumAmortitzacionsProva1.FileName = ruta.RetornaRuta("ImpResumAmortitzacionsNormal.RPT")
                ds.Amortitzacions.Clear()
            Case 2
                Me.ResumAmortitzacionsProva1.FileName = ruta.RetornaRuta("ImpResumAmortitzacionsDetallat.RPT")
            Case Else
                Me.ResumAmortitzacionsProva1.FileName = ruta.RetornaRuta("ImpResumAmortitzacionsNormal.RPT")
                ds.Amortitzacions.Clear()
        End Select
        Me.ResumAmortitzacionsProva1.SetDataSource(ds)
        Try
            Me.ResumAmortitzacionsProva1.SetParameterValue("DataMenu", GV.GVDates)
        Catch expr As Exception

        End Try

        Try
            Me.ResumAmortitzacionsProva1.SetParameterValue("PeuLlistat", ruta.GetPeuLlistats())
        Catch expr As Exception

        End Try
        Try
            Me.ResumAmortitzacionsProva1.SetParameterValue("NomExercici", GV.GVNomExercici)
        Catch expr As Exception

        End Try
        Me.CRVisor.Zoom(1)
        ExportarDadesCRV.HandleExport(Me.CRVisor, AddressOf Export_Click)
    End Sub


    Private Sub Export_Click(ByVal sender As Object, ByVal e As EventArgs)
        ExportarDadesCRV.exportaReport(Me.CRVisor)
    End Sub

    Private Sub ResumAmortitzacionsProva1_InitReport(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResumAmortitzacionsProva1.InitReport

    End Sub
End Class
