Imports System.Threading
Imports System.Globalization

Imports HermesComptable.DataSetGeneral.DatasetGralTableAdapters
Imports HermesComptable.ExtensionsUtils

Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Imports ClassesBd
Imports AjudaRef
Imports ControlsNetHermes.MenuHermes
Imports Tancament
Imports GlobalVars

Partial Public Class MenuPral
    Inherits System.Windows.Forms.Form

    Private WithEvents fMantExercicis As MantenimentExercicis
    Private WithEvents fTancament As Tancament.Tancament
    Public exercici As Integer = 0
    Private missatgeSortirOKO As Boolean = True
    ''' <summary>
    ''' VB bounds are inclusive: 1000 gives 1001 slots, indexed 0 to 1000.
    ''' </summary>
    Dim prov(1000) As Label
    Dim submen(1000) As Label
    Dim idio As String = "ca"
    Dim GaletaActiva As Boolean = False
    Dim LabPos As Integer = 0
    Dim LabPosSub As Integer = 0
    Dim SubOko As Boolean = False


    Dim altura As Integer = 0
    Dim ErrorAct As Boolean = False
    Dim msgErr As String = ""
    Dim FlagActuaErr As Boolean = False
    Dim nomEx As String = ""
    Public con As New ClassesBd.UtilitatsBD
    ''' <summary>
    ''' Field initializers run in declaration order, so con must stay declared above this line.
    ''' </summary>
    Dim Rutina As New ClassesBd.RutinesUtilitaris(con)
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Try

            ' Compared in lower case, so "dd/MM/yyyy" passes; "aaaa" is the year token some
            ' locales use. A pattern like "d/M/yyyy" fails and stops the program.
            If CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern.ToLower() <> "dd/mm/yyyy" And CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern.ToLower() <> "dd/mm/aaaa" Then
                MsgBox("Format de la data del sistema incorrecte." & vbCrLf &
               "Actualment hi ha aquest format configurat: " & CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern & ",  hauria de ser el següent format: dd/MM/yyyy." & vbCrLf &
               "Revisar la configuració regional.", MsgBoxStyle.Critical)

                ' Kill ends the process at once, so the constructor never returns and no other
                ' startup step runs.
                System.Diagnostics.Process.GetCurrentProcess().Kill()
            End If

        Catch ex As Exception
            MsgBox("Format de la data del sistema incorrecte." & vbCrLf &
              "Actualment no es pot accedir la format de data del sistema. Hauria de ser el següent format: dd/MM/yyyy." & vbCrLf &
              "Revisar la configuració regional.", MsgBoxStyle.Critical)

            ' Any failure reading the culture's date pattern also ends the process, rather than
            ' letting the program start with an unchecked format.
            System.Diagnostics.Process.GetCurrentProcess().Kill()
        End Try

        Dim Result As Boolean = False
        Result = calComprovarAutentificacio()
        ' The authentication result is passed on for the user and company access check; if that
        ' check fails, End stops the application before the login dialog.
        If Not controlUsuarisEmpreses(Result) Then
            End
        End If

        ValidarUsuari = New ValidarUsuari(con)
        ' ShowDialog blocks until the login window closes, so idioma is read only after the user
        ' has finished there.
        ValidarUsuari.ShowDialog()
        Select Case ValidarUsuari.idioma
            Case "Catala"
                idio = "ca"
            Case "Castella"
                idio = "es"
            Case "Frances"
                idio = "fr"
            ' An unknown or missing language falls back to Catalan, matching the field's initial
            ' "ca".
            Case Else
                idio = "ca"
        End Select
        Try

            ' Sets the UI culture for localized resources loaded after this point. Only a
            ' NullReferenceException is caught here, and startup then continues.
            My.Application.ChangeUICulture(idio)
        Catch ex As NullReferenceException
            MsgBox("Error en l'aplicació: " & ex.Message)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' True when the activation must be asked for: configuracio (IdEmpresa 0) holds no activation key
    ''' that passes activaProducte's check. GV.GVModulsContr takes the contracted modules from the
    ''' client code a valid key yields; without one, "00" contracts none.
    ''' </summary>
    Private Function calComprovarAutentificacio() As Boolean
        Dim clauActivacio As String = ""
        Dim codiClient As String = ""
        Try
            If lector IsNot Nothing Then lector.Close()
            lector = con.executaSelect("Select NumSerie From configuracio Where IdEmpresa=0")
            If lector.Read() AndAlso Not lector.IsDBNull(0) Then
                clauActivacio = lector.GetString(0)
            End If
            lector.Close()
        Catch ex As Exception
            If lector IsNot Nothing Then lector.Close()
            Return True
        End Try
        Dim activat As Boolean = Rutina.activaProducte(clauActivacio, codiClient)
        GV.GVModulsContr = If(activat, codiClient, "").PadLeft(2, "0"c)
        Return Not activat
    End Function

    ''' <summary>
    ''' When the activation must be checked the key is asked for with frmActivaClau; a refused or
    ''' cancelled key returns False and the start stops.
    ''' </summary>
    Private Function controlUsuarisEmpreses(ByVal comprovarAutentificacio As Boolean) As Boolean
        If Not comprovarAutentificacio Then Return True
        Dim fActivaClau As New frmActivaClau(Rutina)
        Return fActivaClau.ShowDialog() = Windows.Forms.DialogResult.OK
    End Function

    ''' <summary>
    ''' Fills LlEmpresa with the companies of the login, in the same order as its list, and selects
    ''' the one chosen there; the selection draws the menu and loads the fiscal years.
    ''' </summary>
    Private Sub MenuPral_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Closing the login window without accepting ends the program.
        If ValidarUsuari.tanca Then End
        DtFecha.Value = GV.GVDates
        LlEmpresa.Items.Clear()
        For Each item As Object In ValidarUsuari.CBEmpreses.Items
            LlEmpresa.Items.Add(item)
        Next
        LlEmpresa.SelectedIndex = ValidarUsuari.CBEmpreses.SelectedIndex
        activarIconesTeldaren()
        StartAC(Application.StartupPath)
    End Sub

    ''' <summary>
    ''' Asks before leaving the program.
    ''' </summary>
    Private Sub MenuPral_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If missatgeSortirOKO Then
            If MsgBox("Vol sortir del programa?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter opens the highlighted option of the submenu, as a click does.
    ''' </summary>
    Private Sub MenuPral_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            For Each opcio As Label In submen
                If opcio IsNot Nothing AndAlso Not opcio.IsDisposed AndAlso opcio.Enabled AndAlso opcio.ForeColor = Color.Red Then
                    obrirOpcions(opcio, e)
                    Exit For
                End If
            Next
        End If
    End Sub
End Class
