Imports ClassesBd

''' <summary>
''' Preview of the predefined operations selected in SeleccioOperacioPredefinides, or of the drafts
''' list of EntradaDades: the report ImpOpMajorPendents over the data set's lines.
''' </summary>
Public Class ImpVisorOpPendents

    ''' <summary>tipus 2 lists predefined operations (ImpOpPredefiPendents.rpt), any other the journal's.</summary>
    Public Sub New(ByVal connectar As UtilitatsBD, ByVal ds As DsMajorSp, ByVal tipus As Integer)
        InitializeComponent()
        Dim Rutines As New RutinesUtilitaris(connectar)
        Try
            ImpOpMajorPendents1.FileName = Rutines.RetornaRuta(If(tipus = 2, "ImpOpPredefiPendents.rpt", "ImpOpMajorPendents.rpt"))
        Catch ex As Exception
            MsgBox("No s'ha trobat el fitxer de impressió RPT.")
        End Try
        ImpOpMajorPendents1.SetDataSource(ds)
        ImpOpMajorPendents1.SetParameterValue("PeuLlistat", Rutines.GetPeuLlistats())
        ImpOpMajorPendents1.SetParameterValue("NomExercici", GlobalVars.GV.GVNomExercici)
        ImpOpMajorPendents1.SetParameterValue("DataMenu", GlobalVars.GV.GVDates)
        CRVisor.ReportSource = ImpOpMajorPendents1
    End Sub
End Class
