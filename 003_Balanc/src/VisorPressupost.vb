' Displays one of three budget report layouts over a dataset the caller has already filled. The
' llistat number chooses the layout, and the constructor then sets the date and fiscal-year
' parameters.
Imports ClassesBd

Public Class VisorPressupost

    Private rutines As RutinesUtilitaris
    Private con As UtilitatsBD

    Public Sub New(ByVal connectar As UtilitatsBD, ByRef ds As DsGeneral, ByVal llistat As Integer)

        ' Essential call for initialization.
        InitializeComponent()
        con = connectar
        rutines = New RutinesUtilitaris(connectar)

        HandleExport(CRVisor, AddressOf Export_Click)

        Try
            ' Values 1, 2 and 3 pick ImpPressupost1, 2 or 3.rpt. Any other value leaves the
            ' constructor before a data source or parameters are set.
            Select Case llistat
                Case 1
                    Me.ImpPressupost1.FileName = rutines.RetornaRuta("ImpPressupost1.rpt")
                Case 2
                    Me.ImpPressupost1.FileName = rutines.RetornaRuta("ImpPressupost2.rpt")
                Case 3
                    Me.ImpPressupost1.FileName = rutines.RetornaRuta("ImpPressupost3.rpt")
                Case Else
                    Exit Sub
            End Select
        Catch Ex As Exception
            MsgBox("Fitxer rpt no trobat.")
            Exit Sub
        End Try

        Me.ImpPressupost1.SetDataSource(ds)

        Try
            Me.ImpPressupost1.SetParameterValue("DataMenu", GlobalVars.GV.GVDates)
        Catch ex As Exception
            ' If the global dates cannot be used, today's date is passed instead.
            Me.ImpPressupost1.SetParameterValue("DataMenu", Date.Today())
        End Try
        Try
            ' A failure to set the fiscal-year name is ignored.
            Me.ImpPressupost1.SetParameterValue("NomExercici", GlobalVars.GV.GVNomExercici)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Export_Click(ByVal sender As Object, ByVal e As EventArgs)
        exportaReport(CRVisor)
    End Sub
End Class
