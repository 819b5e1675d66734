' Opens a form that shows a report: it resolves the report file path from the given name, binds
' the supplied dataset, then fills the footer, date and exercise-name parameters. Each parameter
' is set in its own Try, so a report that lacks one of them still displays.
Imports ClassesBd
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine

Public Class ImpInformes
    Private dt As MySqlDataAdapter
    Private con As UtilitatsBD
    Dim Rutines As RutinesUtilitaris
    Public Sub New(ByVal connectar As UtilitatsBD, ByVal ds As DSMySql, ByVal informe As String)

        ' Ens situem al punter de càrrega del sistema
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Cridem aquest mètode per inicialitzar els components del Formulari
        InitializeComponent()

        con = connectar

        Rutines = New RutinesUtilitaris(connectar)

        ' Preparem els valors del camp
        Try
            ' The viewer stays hidden until every step below succeeds; if loading the file throws,
            ' it stays hidden and only the message appears.
            Me.Visor.Visible = False
            ImpComptes.FileName = Rutines.RetornaRuta(informe)
            ImpComptes.SetDataSource(ds)
            Try
                ImpComptes.SetParameterValue("PeuLlistat", Rutines.GetPeuLlistats)
            Catch ex As Exception
            End Try
            Try
                ImpComptes.SetParameterValue("DataMenu", GlobalVars.GV.GVDates)
            Catch ex As Exception
            End Try
            Try
                ImpComptes.SetParameterValue("NomExercici", GlobalVars.GV.GVNomExercici)
            Catch ex As Exception
                ' If the exercise name cannot be set, a single space is tried so the parameter
                ' still receives a value.
                Try
                    ImpComptes.SetParameterValue("NomExercici", " ")
                Catch ex2 As Exception
                End Try
            End Try
            Me.Visor.Visible = True
        Catch ex As Exception
            MsgBox("No s'ha trobat el fitxer de impressió RPT.")
            ' Exit Sub skips the cursor reset below, so the wait cursor remains after this
            ' failure.
            Exit Sub
        End Try

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub


    Private Sub ImpInformes_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Forces a collection when the form closes; any error from it is swallowed.
            GC.Collect()
        Catch ex As Exception
        End Try
    End Sub
End Class
