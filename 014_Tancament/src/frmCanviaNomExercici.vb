Public Class frmCanviaNomExercici
    ''' <summary>
    ''' Filled only when the user confirms and the validation dialog returns OK, so callers should
    ''' read it only after this form returns DialogResult.Yes.
    ''' </summary>
    Public nouNomExercici As String
    Private con As ClassesBd.UtilitatsBD
    Private validar As ValidacioUsrTasques.UsrValidacio

#Region "CONSTRUCTORS"
    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD)
        InitializeComponent()
        Me.con = connectar
        validar = New ValidacioUsrTasques.UsrValidacio(con)
    End Sub
    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD, ByRef nomExerciciModificar As String)
        InitializeComponent()
        Me.con = connectar
        validar = New ValidacioUsrTasques.UsrValidacio(con)
        ' Prefills the current name; the other constructor leaves it empty, so Accept keeps
        ' warning until both boxes are filled.
        Me.txtNomExercici.Text = nomExerciciModificar
    End Sub
#End Region

    Private Sub bAcceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAcceptar.Click
        Dim mens As String = ""
        ' If either box is empty, the form shows a warning and stays open.
        If Me.txtNomExercici.Text = "" Or Me.txtNouNomExerici.Text = "" Then
            MessageBox.Show("Abans de continuar ha de posar un nou nom a l'execici.", "Atenció", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' Answering No leaves the form open with both names unchanged.
            If MessageBox.Show("Està segur que vol modificar el nom de l'exercici " & Me.txtNomExercici.Text & " pel nom " & Me.txtNouNomExerici.Text & "?", "Atenció", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                Exit Sub
            End If
            ' A separate validation dialog, built on the same connection, must return OK before
            ' the new name is accepted.
            If validar.ShowDialog = DialogResult.OK Then
                nouNomExercici = Me.txtNouNomExerici.Text
                ' The form reports Yes/No rather than OK/Cancel.
                Me.DialogResult = DialogResult.Yes
            Else
                Me.DialogResult = DialogResult.No
            End If
            Me.Close()

        End If
    End Sub

    Private Sub bCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCancelar.Click
        Me.DialogResult = DialogResult.No
        Me.Close()
    End Sub

    Private Sub frmEsborraOperacions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Shows Accept as the form's default button.
        bAcceptar.NotifyDefault(True)
    End Sub
End Class
