' Maintains the chart of accounts (table placompte) for the current company and fiscal year in a
' Windows form. The account number box filters keystrokes and can turn a typed dot into zeros.
' When it loses focus it either loads an existing account or prepares defaults for a new one.
' Saving, from the button or Ctrl+S, checks any IBAN and calls guardActua, then clears the form
' or, when opened with dadesOpcionals, closes it so FormClosing reports DialogResult Yes. Queries
' share the connection con and the reader lector, so each lookup closes the previous reader first.
Imports AjudaRef.Ajudes
Imports System.Type
Imports GlobalVars

Partial Public Class PlaComptes
    Inherits System.Windows.Forms.Form

    'Createur del formulari:
    Dim nivell As Integer                               'Fa referencia al nivell on es troba actualment l'usuari.
    'Companya actual que sera el paramatre que rebraen els demes formularis per poder treballar amb la seva BD:
    'Rutines Pla de comptes
    'Lector de BD que sera passat als demes formularis:
    Dim chrerroni As Boolean = False
    ''' <summary>
    ''' Set once a dot is typed in the account number; LostFocus then expands the dot into zeros.
    ''' </summary>
    Dim posarZeros As Boolean = False
    ''' <summary>
    ''' act and z record that an existing account was loaded by LostFocus and the text it was loaded
    ''' from.
    ''' </summary>
    Dim act As Boolean = False
    Dim z As String = ""
    ''' <summary>
    ''' Set by guardar; FormClosing turns it into DialogResult Yes (otherwise No) and then resets
    ''' it.
    ''' </summary>
    Dim marcaMajorSaveOK As Boolean = False
    Dim ActualitzaTree As Boolean = False
    ''' <summary>
    ''' Holds a nonzero account number given to the constructor; 0 means none was given.
    ''' </summary>
    Dim CompteXEA As Integer = 0

    ''' <summary>
    ''' When True the form only creates or edits one account: the maintenance buttons are disabled
    ''' in Shown and guardar closes the form.
    ''' </summary>
    Dim accesDadesOpcionals As Boolean = False
    ''' <summary>
    ''' Used here only to validate IBAN text through checkIBAN.
    ''' </summary>
    Dim formIBAN As frmIBAN = New frmIBAN

    ''' <summary>
    ''' Gives a form built with New() its connection and utility routines before showing it, because
    ''' Shown calls Rutines.HiHaExercici.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As ClassesBd.UtilitatsBD)
        'Transmissio de dades de l'empresa actual:
        con = connectar

        Rutines = New ClassesBd.RutinesUtilitaris(connectar)

        Me.Show()

    End Sub

    Public Sub New()
        InitializeComponent()

    End Sub

    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD)
        InitializeComponent()
        con = connectar
        Rutines = New ClassesBd.RutinesUtilitaris(connectar)



    End Sub
    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD, ByVal NumCompte As Integer)
        Me.New(connectar)
        idEmpresa = GV.GVIdEmpresa
        Me.omplirGrid(0)


        ' For an Integer, comparing with Nothing compares with 0, so only a nonzero number is
        ' kept. The text box still gets "0", which LostFocus skips because it starts with 0.
        If NumCompte <> Nothing Then
            CompteXEA = NumCompte
        End If
        Me.TxtNumCompte.Text = NumCompte

    End Sub

    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD, ByVal NumCompte As Integer, dadesOpcionals As Boolean)
        Me.new(connectar, NumCompte)
        accesDadesOpcionals = dadesOpcionals
    End Sub

    ''' <summary>
    ''' Ctrl+S saves and Ctrl+N clears the form for a new account.
    ''' </summary>
    Private Sub PlaComptes_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.S Then
                Me.guardar()
            ElseIf e.KeyCode = Keys.N Then
                Me.netejaTot(True)
            End If
        End If
    End Sub

    Private Sub PlaComptes_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown

        netejaTot(False)
        Me.EstatCompte.SelectedIndex = 0
        idEmpresa = GV.GVIdEmpresa
        ' With no fiscal year the form closes at once and none of the loading below runs.
        If Not Rutines.HiHaExercici() Then
            MsgBox("No hi ha Exercicis.")
            Me.Close()

        Else

            Me.omplirGrid(0)
            Me.omplirDs()
            Me.Configuracio()
            Me.Text = Me.Text & " - " & con.getNomEmpresa()
            Me.TxtNumCompte.Focus()
            Me.cbPaís.SelectedIndex = -1
            Me.CbBanc.SelectedIndex = -1
            Me.formaPagamentDefecte()
            Me.paisDefecte()

            'Opcio de crear un nou compte des de qualsevol finestra. sense afectar la resta del programa
            If accesDadesOpcionals Then 'si els dades opcionals son true es per la creacio de un nou compte
                ' Called directly so the account number passed to the constructor is looked up at
                ' once: it is loaded if it exists, otherwise defaults are prepared.
                Me.TxtNumCompte_LostFocus(Nothing, Nothing)

                Opcions.SelectedTab = Opcions.TabPages("DadesCompte")
                'Condicions per desactivar tots els botos de manteniment.
                Me.NovaCompte.Enabled = False
                Me.BorrarCompte.Enabled = False
                Me.TBTImprimir.Enabled = False
                Me.TBTLleiCompta.Enabled = False
                Me.TBTAdjuntaPlacompte.Enabled = False
            End If


            ' The tree stays hidden while CrearNodosDelpadre fills it, so it is not repainted
            ' after every node.
            Me.TrComptes.Visible = False
            Me.CrearNodosDelpadre(Nothing)
            Me.TrComptes.Visible = True

        End If

    End Sub

    Private Sub TxtDesignacio_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtDesignacio.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.EstatCompte.Focus()

        End If

    End Sub

    Private Sub TBTImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTImprimir.Click
        Dim FiltreComp As New FiltreComptes(DsMySql1, con)
        FiltreComp.ShowDialog()


    End Sub
    ''' <summary>
    ''' DialogResult lets a ShowDialog caller know whether guardar ran while the form was open.
    ''' </summary>
    Private Sub PlaComptes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            GC.Collect()
        Catch ex As Exception

        End Try


        If marcaMajorSaveOK Then

            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.No

        End If
        Me.marcaMajorSaveOK = False
    End Sub

    Private Sub TxtNumCompte_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtNumCompte.KeyDown
        If e.KeyCode <> Keys.Space Then
            If e.KeyCode = Keys.Enter Then
                Me.TxtDesignacio.Focus()
            End If

            ' Key codes 65 to 90 are Keys.A to Keys.Z. A letter sets chrerroni and KeyPress then
            ' drops the character. Any other key except space clears the flag, and KeyDown fires
            ' before KeyPress.
            If 65 <= e.KeyCode And e.KeyCode <= 90 Then
                chrerroni = True

            Else
                chrerroni = False

            End If

        Else
        End If

    End Sub

    Private Sub TxtNumCompte_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtNumCompte.KeyPress

        ' Space never reaches the text; it opens the account help instead.
        If e.KeyChar = " " Then
            e.KeyChar = ""
            Me.ajudaCompte()
        Else
            ' FiltratgeTot can only set chrerroni, so digits pass because KeyDown has already
            ' cleared it.
            FiltratgeTot(e.KeyChar)
            If chrerroni Then
                e.KeyChar = ""
            End If
        End If
    End Sub

    Private Sub TxtNumCompte_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNumCompte.LostFocus

        If posarZeros Then
            ' The dot is expanded only while the text still fits in 8 characters, e.g. "43.1"
            ' becomes "43000001".
            If Me.TxtNumCompte.Text.Length <= 8 Then
                Me.TxtNumCompte.Text = Me.establirZeros(Me.TxtNumCompte.Text)
            End If
        End If

        ' Empty text and numbers starting with 0 are not looked up. The lookup uses only the first
        ' 8 characters.
        If Me.TxtNumCompte.Text <> "" And Not Me.TxtNumCompte.Text.StartsWith("0") Then


            If Me.CompteExisteix(Strings.Left(Me.TxtNumCompte.Text, 8)) Then
                Me.omplirDades(Strings.Left(Me.TxtNumCompte.Text, 8))
                z = Me.TxtNumCompte.Text
                act = True
                ' Tab index 1 shows the loaded account's data.
                Me.Opcions.SelectTab(1)
                Me.TxtDesignacio.Focus()

            Else
                ' Unknown number: this is treated as a new account, so default payment and country
                ' are set and the save button is shown.
                Me.formaPagamentDefecte()
                Me.paisDefecte()
                Me.BTGuardar.Visible = True

            End If
        Else

        End If
    End Sub

    Private Sub DadesPrincipals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DadesPrincipals.Click
        Me.TxtDesignacio.Focus()

    End Sub

    Private Sub BorrarCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorrarCompte.Click
        ' Spaces are stripped so blank text deletes nothing.
        If Me.TxtNumCompte.Text.Replace(" ", "") <> "" Then
            Me.BorrarDades(Me.TxtNumCompte.Text.Replace(" ", ""))
        End If

    End Sub

    Private Sub Opcions_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opcions.GotFocus
        Me.TxtNumCompte.Focus()

    End Sub

    Private Sub NovaCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovaCompte.Click
        Me.netejaTot(True)

    End Sub

    Private Sub ReferComptes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferComptes.Click
        If Me.TxtNumCompte.Text <> "" Then
            ' Unlike LostFocus, this reloads using the full text, not its first 8 characters.
            If Me.CompteExisteix(Me.TxtNumCompte.Text) Then
                Me.omplirDades(Me.TxtNumCompte.Text)

            End If
        End If
    End Sub

    Private Sub EstatCompte_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EstatCompte.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.Multimoneda.Focus()

        End If
    End Sub

    Private Sub BtGuardarActual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuardarCompte.Click
        Me.guardar()

    End Sub
    Private Sub guardar()
        ' saveing stays True only while the save runs.
        saveing = True

        Me.marcaMajorSaveOK = True

        ' An account is never saved without a payment method; the default is applied first.
        If Me.CBFormaPagament.SelectedIndex = -1 Then

            Me.formaPagamentDefecte()

        End If

        ' checkIBAN returns "ok" or a message. An invalid IBAN shows that message and unchecks the
        ' split option, but the save still goes on.
        If txtIBAN.Text <> "" Then
            Dim xf = formIBAN.checkIBAN(Me.txtIBAN.Text)
            If xf <> "ok" Then
                MsgBox(xf, MsgBoxStyle.Critical, "Codi IBAN no vàlid")
                Me.chkSplitIBAN.Checked = False

            End If
        End If

        Me.guardActua()
        ' In single-account mode the form closes after saving; otherwise it clears for the next
        ' account.
        If accesDadesOpcionals Then
            Me.Close()
        Else
            netejaTot(True)
        End If

        saveing = False
    End Sub

    Private Sub BTGuardar2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Me.marcaMajorSaveOK = True

        End If


    End Sub
    ''' <summary>
    ''' Rejects punctuation and accented letters typed in the account number by setting chrerroni.
    ''' Digits leave the flag as KeyDown set it. Select Case takes the first matching Case, so "*"
    ''' is handled by the first list.
    ''' </summary>
    Private Sub FiltratgeTot(ByVal x As String)
        Select Case x
            Case ",", """", "'", "@", "*", "-", "_", "#", "¬", "|", "\", "º", "ª", "(", ")", "$", "%"
                Me.chrerroni = True

            Case "·", "!", "¡", "?", "¿", "&", "/", "=", "+", "^", "`", "´", "{", "}", "[", "]" _
            , "ñ", "Ñ", "ç", "Ç"
                Me.chrerroni = True

            Case "*", ";", ":"
                Me.chrerroni = True

            ' The dot is kept in the text and only marks it for expansion in LostFocus.
            Case "."
                Me.posarZeros = True
        End Select
    End Sub

    ''' <summary>
    ''' Replaces each dot with enough zeros to make the number 8 digits long. For "43.1" (length 4)
    ''' the loop runs 4 times, z becomes "00000", and the result is "43000001".
    ''' </summary>
    Private Function establirZeros(ByVal txt As String) As String
        Dim z As String = "0"
        For cont = 0 To 7 - txt.Length
            z = z & 0
        Next
        Return txt.Replace(".", z)
    End Function

    ''' <summary>
    ''' Closes any open reader first, because the MySQL connector allows only one open reader per
    ''' connection.
    ''' </summary>
    Private Function CompteExisteix(ByVal id As String) As Boolean
        'Aquesta comprovació es per al cas de que l'usuari vulgui introduir un compte de manera manual, 
        'caldra controlar la seva existencia
        If lector IsNot Nothing Then lector.Close()
        ' Only accounts of the current fiscal year and company count. The account text is escaped
        ' before it is placed in the SQL.
        lector = con.executaSelect("Select * From placompte Where Compte='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(id) & "' And NomExercici='" & GV.GVNomExercici & "' and IdEmpresa=" & idEmpresa)

        Try
            If lector.Read() Then 'comprovem si existeix
                If lector IsNot Nothing Then lector.Close()
                Return True
            Else
                If lector IsNot Nothing Then lector.Close()
                Return False
            End If
        Catch e As NullReferenceException
            If lector IsNot Nothing Then lector.Close()
            Return False
        End Try


    End Function

    'Procediment per seleccionar un estat en el moment que introduim numeros.
    Private Sub SelEstat(ByVal txt As String)

        ' Any text other than "Actiu" or "Passiu" leaves the current selection unchanged.
        Select Case txt
            Case "Actiu"
                Me.EstatCompte.SelectedItem = txt
                Me.EstatCompte.SelectAll()
            Case "Passiu"
                Me.EstatCompte.SelectedItem = txt
                Me.EstatCompte.SelectAll()
        End Select

    End Sub

    'Funcio per devolver el text que li toca a la diviza.
    Private Function SelDiv(ByVal m As Integer) As String

        ' Only 1 maps to "Si"; 0 and any other value give "No".
        Select Case m
            Case 0
                Return "No"
            Case 1
                Return "Si"
            Case Else
                Return "No"

        End Select
    End Function

    'Funcio per devolver el text que li toca al pagament.
    Private Function SelPag(ByVal c As String) As String

        ' Payment codes "10" to "13" map to short labels; any other code gives an empty string.
        Select Case c
            Case "10"
                Return "Xec"
            Case "11"
                Return "Trans And"
            Case "12"
                Return "Trans Estr"
            Case "13"
                Return "Efecte"
            Case Else
                Return ""

        End Select
    End Function

    ''' <summary>
    ''' Fills the dataset tables Emp (all companies), Config (current company), Països and Bancs.
    ''' The combos and the print filter read their data from these tables.
    ''' </summary>
    Private Sub omplirDs()
        'Aquesta funció serveix per omplir el Dataset i posteriorment el datatable de la a

        Me.DsMySql1.Emp.Clear()
        If lector IsNot Nothing Then lector.Close()

        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From empreses", con.myCon)
        dt.Fill(Me.DsMySql1, "Emp")


        Me.DsMySql1.Config.Clear()
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From configuracio Where IdEmpresa=" & GV.GVIdEmpresa, con.myCon)
        dt.Fill(Me.DsMySql1, "Config")


        Try
            ' Constraint checking is switched off so loaded rows cannot raise constraint errors. A
            ' MySqlException is swallowed and leaves the table empty.
            Me.DsMySql1.EnforceConstraints = False
            Me.DsMySql1.Països.Clear()
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From paissos order by Nom", con.myCon)
            dt.Fill(Me.DsMySql1, "Països")


        Catch ex As MySql.Data.MySqlClient.MySqlException

        End Try
        Try
            Me.DsMySql1.EnforceConstraints = False
            Me.DsMySql1.Bancs.Clear()
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From bancs Where IdEmpresa=" & GV.GVIdEmpresa & " order by NomBanc", con.myCon)
            dt.Fill(Me.DsMySql1, "Bancs")

        Catch ex As MySql.Data.MySqlClient.MySqlException

        End Try
        ' Closes any reader still open so later queries on con can open a new one.
        If lector IsNot Nothing Then lector.Close()

    End Sub

End Class
