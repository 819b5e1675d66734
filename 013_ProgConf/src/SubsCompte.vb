Imports MySql.Data.MySqlClient
Imports GlobalVars

''' <summary>
''' Substitució, a l'empresa i l'exercici actius, d'un compte (tipus 0) o d'un centre de cost
''' (tipus 1) per un altre als apunts del major; els comptes també als venciments.
''' </summary>
Public Class SubsCompte
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared connection; substituir runs its commands on it directly.
    ''' </summary>
    Private con As ClassesBd.UtilitatsBD
    ''' <summary>
    ''' 0 selects account replacement; any other value replaces cost centres.
    ''' </summary>
    Private tipus As Integer
    Friend WithEvents TxtAntic As New TextBox
    Friend WithEvents TxtNou As New TextBox
    Friend WithEvents BTSubstituir As New Button

    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD, ByVal tipusSubs As Integer)
        con = connectar
        tipus = tipusSubs
        Dim nom As String = If(tipus = 0, "compte", "centre de cost")
        Me.Text = "Substituir " & nom
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ClientSize = New Size(300, 110)
        Dim l1 As New Label With {.Text = "Substituir el " & nom, .AutoSize = True, .Location = New Point(10, 14)}
        Dim l2 As New Label With {.Text = "per", .AutoSize = True, .Location = New Point(10, 44)}
        TxtAntic.SetBounds(170, 10, 120, 20)
        TxtNou.SetBounds(170, 40, 120, 20)
        BTSubstituir.SetBounds(190, 75, 100, 25)
        BTSubstituir.Text = "Substituir"
        Me.Controls.AddRange(New Control() {l1, l2, TxtAntic, TxtNou, BTSubstituir})
    End Sub

    ''' <summary>Fa la substitució; torna el nombre d'apunts canviats, o -1 si no es pot fer.</summary>
    Public Function substituir(ByVal antic As String, ByVal nou As String) As Integer
        ' Blank input on either side returns -1 before anything is touched.
        If antic.Trim = "" OrElse nou.Trim = "" Then Return -1
        Dim camp As String = If(tipus = 0, "Compte", "CentreCost")
        ' Accounts take a separate path because the new code must exist in the plan and its
        ' designation is copied along with it.
        If tipus = 0 Then
            Using cmd As New MySqlCommand("Select Designacio From placompte Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici And Compte=@Nou", con.myCon)
                cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
                cmd.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
                cmd.Parameters.AddWithValue("@Nou", nou.Trim)
                ' ExecuteScalar gives Nothing when the plan has no such account, so nothing is
                ' changed and -1 is returned.
                Dim desc As Object = cmd.ExecuteScalar()
                If desc Is Nothing Then Return -1
                ' The same command is reused, so the parameters added for the lookup stay bound
                ' and only @Desc and @Antic are added.
                cmd.CommandText = "Update major Set Compte=@Nou, DescCompte=@Desc Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici And Compte=@Antic"
                cmd.Parameters.AddWithValue("@Desc", desc)
                cmd.Parameters.AddWithValue("@Antic", antic.Trim)
                ' The count returned is the number of ledger entries changed. The due dates are
                ' updated afterwards, but their count is not reported.
                Dim n As Integer = cmd.ExecuteNonQuery()
                cmd.CommandText = "Update venciment Set compte=@Nou, DescCompte=@Desc Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici And compte=@Antic"
                cmd.ExecuteNonQuery()
                Return n
            End Using
        End If
        ' Cost centres are replaced in the ledger only, with no check of the new code. The column
        ' name comes from the two fixed values above, never from user input.
        Using cmd As New MySqlCommand("Update major Set " & camp & "=@Nou Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici And " & camp & "=@Antic", con.myCon)
            cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            cmd.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            cmd.Parameters.AddWithValue("@Nou", nou.Trim)
            cmd.Parameters.AddWithValue("@Antic", antic.Trim)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Private Sub BTSubstituir_Click(sender As Object, e As EventArgs) Handles BTSubstituir.Click
        Dim n As Integer = substituir(TxtAntic.Text, TxtNou.Text)
        ' A negative result covers blank fields and, for accounts, an unknown new account. The
        ' form stays open so the user can correct them.
        If n < 0 Then
            MsgBox("El nou " & If(tipus = 0, "compte no existeix al pla comptable.", "centre de cost no és vàlid."))
        Else
            MsgBox(n & " apunts modificats.")
            Me.Close()
        End If
    End Sub
End Class
