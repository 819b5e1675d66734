' Shows the ImpUsuaris report in a viewer form. It loads the .rpt from the path RetornaRuta gives,
' binds the passed DataSet and sets NomExercici and PeuLlistat. A single space stands in whenever
' a value is missing or its lookup throws. The viewer becomes visible only after every step
' succeeds.
Imports ClassesBd

Public Class ImpVisorUsuaris
    Inherits Windows.Forms.Form

    Dim DsGral As DataSet
    Private Ruta As RutinesUtilitaris
    Private con As UtilitatsBD

    Public Sub New(ByVal connectar As UtilitatsBD, ByRef ds As DsGeneral)
        MyBase.New()
        Dim peuSTR As String = ""

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        con = connectar
        ' Crear nou objecte Rutines Utilitaris
        Ruta = New RutinesUtilitaris(con)

        ' Actualitzar el cursor del ratolí
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        If Not ds Is Nothing Then
            DsGral = ds
        End If

        Try
            'Carreguem el visor en el rptUsuaris
            Me.CRVisor.Visible = False
            ' FileName points the report at the .rpt file on disk found through RetornaRuta.
            Me.ImpUsuaris1.FileName = Ruta.RetornaRuta("ImpUsuaris.rpt")
            ' Montar la recerca amb les dades de DsGral
            Me.ImpUsuaris1.SetDataSource(DsGral)
            Try
                ImpUsuaris1.SetParameterValue("NomExercici", GlobalVars.GV.GVNomExercici)
            Catch ex As Exception
                ImpUsuaris1.SetParameterValue("NomExercici", " ")
            End Try

            Try
                peuSTR = Ruta.GetPeuLlistats
                If Not String.IsNullOrEmpty(peuSTR) Then
                    ImpUsuaris1.SetParameterValue("PeuLlistat", peuSTR)
                Else
                    ImpUsuaris1.SetParameterValue("PeuLlistat", " ")
                End If
            Catch ex As Exception
                ImpUsuaris1.SetParameterValue("PeuLlistat", " ")
            End Try


            Me.CRVisor.Visible = True
        Catch ex As Exception
            MsgBox("No s'ha trobat el fitxer de impressió RPT.")
            ' Exit Sub here skips the cursor reset below, so on this path the constructor does not
            ' put back the wait cursor.
            Exit Sub
        End Try

        ' Actualitzar el cursor del ratolí
        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    Private Sub ImpVisorUsuaris_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Alliberem memòria
        Try
            ' Forces a full garbage collection as the form closes; any exception is ignored so
            ' that closing goes on.
            GC.Collect()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ImpVisorUsuaris_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
