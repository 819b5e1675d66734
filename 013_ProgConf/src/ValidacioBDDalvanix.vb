Imports ClassesBd

''' <summary>
''' Refuses any user whose level is not 2 or 3 when it loads, then checks the typed password with
''' RutinesUtilitaris.ValidarUsr.
''' </summary>
Public Class ValidacioBDDalvanix

    ''' <summary>
    ''' Variable que ens indica amb si el password introduit es correcte
    ''' </summary>
    ''' <remarks></remarks>
    Private pwdOk As Boolean
    Private con As UtilitatsBD
    Private Rutines As RutinesUtilitaris
#Region "Constructors"
    Public Sub New(connectar As UtilitatsBD)
        pwdOk = False
        ' Aquesta crida es requerida pel disseny.
        Me.InitializeComponent()
        ' Afegeix qualsevol inicialitzacio després de la crida a InitializeComponent().
        con = connectar
        Rutines = New RutinesUtilitaris(connectar)
    End Sub
#End Region
#Region "Accions"
    Private Sub BTAcceptar_Click(sender As Object, e As EventArgs) Handles BTAcceptar.Click
        'Validem la contrassenya amb altra funció
        If Rutines.ValidarUsr(TXTPwd.Text.Replace(" ", "")) Then 'Contrasenya correcta
            pwdOk = True
            Me.Close()
        Else
            MsgBox("Contrassenya incorrecta")
            pwdOk = False
            TXTPwd.Text = ""
            TXTPwd.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Every way of closing ends here, so the caller gets OK only after a matching password.
    ''' </summary>
    Private Sub ValidacioTELDAREN_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If pwdOk Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.No
        End If
    End Sub

    Private Sub TXTPwd_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TXTPwd.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The handler does not read sender or e, so Nothing is passed.
            BTAcceptar_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Levels 1 and any other value close the dialog at once, which FormClosed reports as No.
    ''' </summary>
    Private Sub ValidacioBDDalvanix_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Select Case Rutines.GetNvlUsr
            Case 1
                MsgBox("Aquesta acció només la pot dur a terme un usuari administrador")
                Me.Close()
            Case 2
            Case 3 'Millora continua i administrador
            Case Else
                MsgBox("Aquesta acció només la pot dur a terme un usuari administrador")
                Me.Close()
        End Select
    End Sub

#End Region

End Class
