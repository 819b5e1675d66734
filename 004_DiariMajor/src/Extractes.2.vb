' Loads the reference data an account-statement form needs and prepares the form when it is first
' shown. Every constructor chains to passarCon, which stores the connection and builds Rutines;
' some also preset an account number and keep masked text boxes handed in by the caller. On Shown
' the form checks that the company has fiscal years and fills DsGeneral through the shared adapter
' dt. It closes itself if currencies, concepts or configuration are missing, and otherwise fills
' cost centres and calls netejaTot, iniConf, paramDefault and CarregarParam in that order. Every
' query is filtered by gv.GVIdEmpresa, and some also by gv.GVNomExercici.
Imports System.Runtime.InteropServices.Marshal
Imports System.Data.SqlClient
Imports ClassesBd
Imports ClassesBd.UtilitatsBD
Imports ControlsNetHermes
Imports ControlsNetHermes.G2MaskedTextBox
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ClassesBd.RutinesUtilitaris
Imports MySql.Data.MySqlClient
Imports GlobalVars
Partial Public Class Extractes
    Inherits System.Windows.Forms.Form

    Dim sql As String = ""
    Dim opcComptes As Integer = 0
    Dim compteOk As Boolean = True
    Dim SubConsulta As String = ""
    ''' <summary>
    ''' SQL expression for BaseImponible: when IgiValor is set and baseImponible is null, the base
    ''' is derived as amount*100/IgiValor, the amount being Import, else Debit, else Credit. A Debit
    ''' of 0 is mapped to null so it falls through to Credit. For example, with Import null, Debit
    ''' 0, Credit 45 and IgiValor 4.5, the result is 45*100/4.5 = 1000.
    ''' </summary>
    Dim campBT As String = "if( m.IgiValor is not null and  m.baseImponible is null, (coalesce(m.import,if(m.debit=0,null,m.debit),m.credit)*100/m.IgiValor),m.baseImponible) As BaseImponible"
    ''' <summary>
    ''' Column list for queries on the alias m, with null Debit and Credit read as 0 and
    ''' BaseImponible as the last column. Field initializers run in declaration order, so campBT
    ''' must stay declared above this line or nothing would be appended.
    ''' </summary>
    Dim camps As String = "m.Operacio,m.Apunt,m.Dates,m.Moneda,m.Canvi,m.Compte,m.Clau,Coalesce(m.Debit,0) AS Debit,m.Venciment,m.EstatOperacio,m.Usuari,Coalesce(m.Credit,0) AS Credit,m.NomExercici,m.CentreCost,m.Id,m.Concepte,m.Conciliat,m.DescCompte,m.Import,m.IdEmpresa,m.ContConci,m.NumAmortitzacio, m.IgiValor, " + campBT
    Public espera = New waitProcess()
    Private dictExercicis As Dictionary(Of String, Boolean) = New Dictionary(Of String, Boolean)
    Private DictTemp As Dictionary(Of String, Boolean) = New Dictionary(Of String, Boolean)
    Private selectedAny As String = ""

    Public Sub New()

        ' Aquesta crida és necessària pel dissenyador.
        InitializeComponent()

        ' Heu d'afegir tota inicialització necessària després de la crida a InitializeComponent().
    End Sub
    Public Sub New(connectar As UtilitatsBD)
        Me.New()

        passarCon(connectar)
    End Sub
    ''' <summary>
    ''' Account numbers of zero or less leave Compte unchanged; Extractes_Shown only copies Compte
    ''' into the range boxes when it is positive.
    ''' </summary>
    Public Sub New(connectar As UtilitatsBD, Com As Integer, EsEA As Boolean, ByRef TXTSqlCanvi As G2MaskedTextBox)
        Me.New(connectar)

        If Com > 0 Then
            Compte = Com
        End If
        'Carreguem sense saldos assignat
        If EsEA Then
            BTGraellaApunts.Visible = True
        End If
        If TXTSqlCanvi IsNot Nothing Then
            ' The caller's text box is kept only when one is given, so passing Nothing keeps
            ' whatever EASql already holds.
            EASql = TXTSqlCanvi
        End If
    End Sub

    Public Sub New(connectar As UtilitatsBD, EsEA As Boolean, ByRef TXTSqlCanvi As G2MaskedTextBox)
        Me.New(connectar)

        'Carreguem sense saldos assignat
        If EsEA Then
            BTGraellaApunts.Visible = True
        End If
        If TXTSqlCanvi IsNot Nothing Then
            EASql = TXTSqlCanvi
        End If
    End Sub

    ''' <summary>
    ''' The balance box is stored only inside the check on the first box, so it is ignored whenever
    ''' TXTSqlCanvi is Nothing.
    ''' </summary>
    Public Sub New(connectar As UtilitatsBD, Com As Integer, EsEA As Boolean, ByRef TXTSqlCanvi As G2MaskedTextBox, ByRef TXTSqlCanviSaldo As G2MaskedTextBox)
        Me.New(connectar)

        If Com > 0 Then
            Compte = Com
        End If
        'Carreguem sense saldos assignat
        If EsEA Then
            BTGraellaApunts.Visible = True
        End If
        If TXTSqlCanvi IsNot Nothing Then
            EASql = TXTSqlCanvi
            EASqlSaldo = TXTSqlCanviSaldo
        End If
    End Sub

    Public Sub New(connectar As UtilitatsBD, EsEA As Boolean, ByRef TXTSqlCanvi As G2MaskedTextBox, ByRef TXTSqlCanviSaldo As G2MaskedTextBox)
        Me.New(connectar)

        'Carreguem sense saldos assignat
        If EsEA Then
            BTGraellaApunts.Visible = True
        End If
        If TXTSqlCanvi IsNot Nothing Then
            EASql = TXTSqlCanvi
            EASqlSaldo = TXTSqlCanviSaldo
        End If
    End Sub
    ''' <summary>
    ''' The caller shows the form (Show or ShowDialog) once the constructor has set Compte, EASql
    ''' and the visibility of BTGraellaApunts, which Extractes_Shown reads.
    ''' </summary>
    Sub passarCon(connectar As UtilitatsBD)
        ' Must run before the form is shown, since Extractes_Shown uses both con and Rutines.
        con = connectar
        Rutines = New RutinesUtilitaris(connectar)
    End Sub

    Private Sub Extractes_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Checked before any query so that a company without fiscal years never reaches the fill
        ' methods.
        If Rutines.HiHaExercici = False Then
            MsgBox("En la empresa actual no hi ha exercicis configurats")
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        ' OmplirDs has already shown a message for each missing table, so the form just closes.
        If OmplirDs() = False Then
            Me.Close()
            Exit Sub
        End If

        OmplirCCost()
        netejaTot()

        ' Reconciling is allowed only when the user holds privilege 24 in the current company.
        If Rutines.PasOk(gv.GVIdUsuari, gv.GVIdEmpresa, 24) Then
            BTConciliar.Enabled = True
        Else
            BTConciliar.Enabled = False
        End If

        iniConf()
        paramDefault()

        Me.Text = Me.Text & " - " & con.getNomEmpresa

        ' Setting the same account as minimum and maximum narrows the range to that single
        ' account.
        If Compte > 0 Then
            TxtCompteMin.Text = Compte
            TxtCompteMax.Text = Compte
        End If

        Cursor.Current = Cursors.Default

        CarregarParam()

        TxtCompteMin.Focus()
    End Sub

    Private Sub Extractes_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Dim teclaF5 As Boolean = e.KeyCode = Keys.F5
        ' Ctrl+N is detected from the modifier flag together with the N key.
        Dim ctrlN As Boolean = e.Control = True And e.KeyCode = Keys.N
        If teclaF5 Then
            obrirCalc()
        ElseIf ctrlN Then
            nou()
        End If
    End Sub

    Private Sub obrirCalc()
        ' Hiding and showing again brings an existing calculator forward; any exception from that
        ' instance leads to a new one being created with this form as its argument.
        Try
            Calculadora.Hide()
            Calculadora.Show()
        Catch
            Calculadora = New Calculadora(Me)
            Calculadora.Show()
        End Try
    End Sub

    Private Sub Extractes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Errors are swallowed so that a calculator that was never opened or is already closed
        ' cannot block this form from closing.
        Try
            Calculadora.Close()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The five tables are cleared first so a repeated call does not duplicate rows, and constraint
    ''' checking is switched off while they load. Only empty currencies, concepts or configuration
    ''' make the result False, but every query still runs so all the messages appear. No journals
    ''' hides the journal selector, and no cost centres changes nothing.
    ''' </summary>
    Private Function OmplirDs() As Boolean
        Dim estic As Boolean = True

        DsGeneral.Divises.Clear()
        DsGeneral.Configuracio.Clear()
        DsGeneral.Conceptes.Clear()
        DsGeneral.CentreCost.Clear()
        DsGeneral.Diaris.Clear()
        DsGeneral.EnforceConstraints = False

        dt = New MySqlDataAdapter("Select * From moneda Where NomExercici=@NomExercici and idEmpresa=" & gv.GVIdEmpresa, con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@NomExercici", gv.GVNomExercici)
        If dt.Fill(DsGeneral, "Divises") <= 0 Then
            estic = False
            MsgBox("No hi ha monedes configurades en la empresa actual")
        End If

        dt = New MySqlDataAdapter("Select * From concepte Where NomExercici=@NomExercici and IdEmpresa=" & gv.GVIdEmpresa, con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@NomExercici", gv.GVNomExercici)
        If dt.Fill(DsGeneral, "Conceptes") <= 0 Then
            estic = False
            MsgBox("No hi ha conceptes configurats en la empresa actual")
        End If

        dt = New MySqlDataAdapter("Select * From diari Where IdEmpresa=" & gv.GVIdEmpresa, con.myCon)
        If dt.Fill(DsGeneral, "Diaris") <= 0 Then
            Label13.Visible = False
            CbDiaris.Visible = False
        End If

        dt = New MySqlDataAdapter("Select * From centrecostos Where idEmpresa=" & gv.GVIdEmpresa, con.myCon)
        If dt.Fill(DsGeneral, "CentreCost") <= 0 Then

        End If

        dt = New MySqlDataAdapter("Select * From configuracio Where IdEmpresa=" & gv.GVIdEmpresa, con.myCon)
        If dt.Fill(DsGeneral, "Configuracio") <= 0 Then
            estic = False
            MsgBox("No hi ha configuració predeterminada en la empresa actual")
        End If

        Return estic
    End Function

    Private Function OmplirdsPlaCompte(ByVal FiltreC As String) As Boolean
        Dim estic As Boolean = False

        DsGeneral.PlaCompte.Clear()
        Dim privilegis As String = Rutines.donamPrivilegiComptes()
        If privilegis <> "" Then
            Dim prefixos() As String = privilegis.Split(","c)
            Dim condicions As New List(Of String)
            For i As Integer = 0 To prefixos.Length - 1
                condicions.Add("compte like @PrivCompte" & i)
            Next
            dt = New MySqlDataAdapter("Select * From placompte Where " & FiltreC & "(NomExercici=@NomExercici and IdEmpresa=" & gv.GVIdEmpresa & ") AND (" & String.Join(" OR ", condicions.ToArray()) & ")", con.myCon)
            For i As Integer = 0 To prefixos.Length - 1
                dt.SelectCommand.Parameters.AddWithValue("@PrivCompte" & i, prefixos(i) & "%")
            Next
        Else
            dt = New MySqlDataAdapter("Select * From placompte Where " & FiltreC & "(NomExercici=@NomExercici and IdEmpresa=" & gv.GVIdEmpresa & ") ", con.myCon)
        End If
        ' The year parameter is bound after either branch builds the adapter, so both queries
        ' receive it.
        dt.SelectCommand.Parameters.AddWithValue("@NomExercici", gv.GVNomExercici)
        If dt.Fill(DsGeneral, "PlaCompte") <= 0 Then
            estic = False
        Else
            estic = True
        End If

        Return estic
    End Function

    ''' <summary>
    ''' Reloads every entry of the current year and company, returning True only when at least one
    ''' row arrives.
    ''' </summary>
    Private Function OmplirDsOperacions() As Boolean
        Dim resultat As Boolean = False

        DsGeneral.Major.Clear()
        dt = New MySqlDataAdapter("Select * From major Where NomExercici=@NomExercici and IdEmpresa=" & gv.GVIdEmpresa, con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@NomExercici", gv.GVNomExercici)

        If dt.Fill(DsGeneral, "Major") <= 0 Then
            resultat = False
        Else
            resultat = True
        End If

        Return resultat
    End Function

    ''' <summary>
    ''' Fills DatasetGral rather than DsGeneral, ordered by Codi. MySQL errors are reported in a
    ''' message box instead of being raised, so the Shown sequence carries on.
    ''' </summary>
    Private Sub OmplirCCost()
        DatasetGral.CentreCost.Clear()
        Try
            dt = New MySqlDataAdapter("Select * From centrecostos Where IdEmpresa=" & gv.GVIdEmpresa & " ORDER BY Codi ASC", con.myCon)
            dt.Fill(DatasetGral, "CentreCost")
        Catch myEx As MySqlException
            MsgBox("Error sql: " & myEx.Message)
        End Try
    End Sub

End Class
