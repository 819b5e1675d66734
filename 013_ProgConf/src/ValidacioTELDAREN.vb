''' <summary>
''' Accepts one fixed access code, compared without regard to case, and reports the result through
''' DialogResult.
''' </summary>
Public Class ValidacioTELDAREN
#Region "Propietats"
    ''' <summary>
    ''' Variable que ens indica amb si el password introduit es correcte
    ''' </summary>
    ''' <remarks></remarks>
    Private pwdOk As Boolean

#End Region
#Region "Constructors"
    Public Sub New()
        pwdOk = False
        ' Aquesta crida es requerida pel disseny.
        Me.InitializeComponent()
        ' Afegeix qualsevol inicialitzacio després de la crida a InitializeComponent().

    End Sub
#End Region
#Region "Accions"
    Private Sub BTAcceptar_Click(sender As Object, e As EventArgs) Handles BTAcceptar.Click
        'Validem la contrassenya amb altra funció
        If Not String.IsNullOrEmpty(TXTPwd.Text) Then

            If TXTPwd.Text.ToUpper = "TELDAREN" Then 'Contrasenya correcta
                pwdOk = True
                Me.Close()
            Else
                pwdOk = False
                TXTPwd.Text = ""
            End If
        Else
            pwdOk = False
        End If
    End Sub

    ''' <summary>
    ''' Closing by any route without a match, including the window's close box, reports No.
    ''' </summary>
    Private Sub ValidacioTELDAREN_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If pwdOk Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.No
        End If
    End Sub
#End Region
End Class
