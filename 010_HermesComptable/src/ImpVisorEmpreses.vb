' Shows the ImpEmpreses report in a viewer form. The constructor loads the .rpt from the path
' RetornaRuta gives, binds the passed DsGeneral, and fills the NomExercici and PeuLlistat
' parameters. The viewer stays hidden until all of that succeeds, and the wait cursor set in the
' constructor is reset only when the form is shown.
Imports ClassesBd

Public Class ImpVisorEmpreses
    Inherits System.Windows.Forms.Form

    Private con As UtilitatsBD
    Private Ruta As RutinesUtilitaris
    Dim DsGral As DsGeneral

    Public Sub New(ByVal connectar As UtilitatsBD, ByRef ds As DsGeneral)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        con = connectar
        ' Crear nou objecte Rutines Utilitaris
        Ruta = New RutinesUtilitaris(connectar)

        ' Actualitzar el cursor del ratolí
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' With a null ds, DsGral stays Nothing, and that is what SetDataSource receives.
        If Not ds Is Nothing Then
            DsGral = ds
        End If

        Try
            'Carreguem el visor en el rptEmpreses
            Me.CRVisor.Visible = False
            Me.ImpEmpreses1.FileName = Ruta.RetornaRuta("ImpEmpreses.rpt")
            ' Montar la recerca amb les dades de DsGral
            Me.ImpEmpreses1.SetDataSource(DsGral)

            ' If reading the exercise name fails, the parameter falls back to a single space, so
            ' the failed lookup does not abort loading the report.
            Try
                ImpEmpreses1.SetParameterValue("NomExercici", GlobalVars.GV.GVNomExercici)
            Catch ex As Exception
                ImpEmpreses1.SetParameterValue("NomExercici", " ")
            End Try

            Try
                Dim peullistat As String = Ruta.GetPeuLlistats
                If Not String.IsNullOrEmpty(peullistat) Then
                    ImpEmpreses1.SetParameterValue("PeuLlistat", peullistat)
                Else
                    ImpEmpreses1.SetParameterValue("PeuLlistat", " ")
                End If
            Catch ex As Exception
                ImpEmpreses1.SetParameterValue("PeuLlistat", " ")
            End Try

            Me.CRVisor.Visible = True

        Catch ex As Exception
            ' Any failure in loading the file or binding the data ends here with the viewer still
            ' hidden, but the form is still created.
            MsgBox("No s'ha trobat el fitxer de impressió RPT.")
            Exit Sub
        End Try

    End Sub

    Private Sub ImpVisorEmpreses_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Alliberem memòria
        Try
            GC.Collect()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ImpVisorEmpreses_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ImpVisorEmpreses_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Actualitzar el cursor del ratolí
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

End Class
