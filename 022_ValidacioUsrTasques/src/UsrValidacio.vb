Imports MySql.Data.MySqlClient

''' <summary>
''' Asks the session's user (GV.GVIdUsuari) for the password again before a task that cannot be
''' undone. ShowDialog returns OK when the password matches usuaris.Pwd; Cancel·lar, Esc or closing
''' the window return No. A wrong password is told in the dialog, which stays open. It can be shown again.
''' </summary>
Public Class UsrValidacio
    Inherits Form

    Private con As ClassesBd.UtilitatsBD
    Private LMissatge As New Label
    Private WithEvents TxtPwd As New TextBox
    Private WithEvents BTAcceptar As New Button
    Private BTCancel As New Button

    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD)
        Me.New(connectar, "", "")
    End Sub

    ''' <summary>missatge is shown above the password; tasca names the task in the title.</summary>
    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD, ByVal missatge As String, ByVal tasca As String)
        con = connectar
        Text = "Validació d'usuari" & If(String.IsNullOrEmpty(tasca), "", " - " & tasca)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(360, 130)
        LMissatge.SetBounds(12, 8, 336, 40)
        LMissatge.Text = If(String.IsNullOrEmpty(missatge), "", missatge & vbCrLf) & "Torni a entrar la contrasenya:"
        TxtPwd.SetBounds(12, 54, 336, 20)
        TxtPwd.PasswordChar = "*"c
        BTAcceptar.SetBounds(192, 90, 75, 26)
        BTAcceptar.Text = "Acceptar"
        BTCancel.SetBounds(273, 90, 75, 26)
        BTCancel.Text = "Cancel·lar"
        BTCancel.DialogResult = DialogResult.No
        Controls.AddRange(New Control() {LMissatge, TxtPwd, BTAcceptar, BTCancel})
        AcceptButton = BTAcceptar
        CancelButton = BTCancel
    End Sub

    ''' <summary>True when pwd is the password of the session's user.</summary>
    Private Function pwdValida(ByVal pwd As String) As Boolean
        Dim cmd As New MySqlCommand("Select count(*) From usuaris Where Codi_Usuari=@Codi And Pwd=@Pwd", con.myCon)
        cmd.Parameters.AddWithValue("@Codi", GlobalVars.GV.GVIdUsuari)
        cmd.Parameters.AddWithValue("@Pwd", pwd)
        Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
    End Function

    Private Sub BTAcceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTAcceptar.Click
        If pwdValida(TxtPwd.Text) Then
            DialogResult = DialogResult.OK
        Else
            LMissatge.Text = "La contrasenya no és correcta. Torni-la a entrar:"
            TxtPwd.SelectAll()
            TxtPwd.Focus()
        End If
    End Sub

    Private Sub UsrValidacio_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        TxtPwd.Clear()
        TxtPwd.Focus()
    End Sub

    Private Sub UsrValidacio_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult <> DialogResult.OK Then DialogResult = DialogResult.No
    End Sub
End Class
