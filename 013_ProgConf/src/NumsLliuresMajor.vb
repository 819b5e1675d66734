Imports MySql.Data.MySqlClient
Imports GlobalVars

''' <summary>
''' Números d'operació lliures del major (empresa i exercici actius): els que falten entre la primera
''' i la darrera operació.
''' </summary>
Public Class NumsLliuresMajor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The shared connection is used by the query in numerosLliures, which runs straight from the
    ''' constructor, so it must already be open when the form is created.
    ''' </summary>
    Private con As ClassesBd.UtilitatsBD
    Friend WithEvents LBNumeros As New ListBox

    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD)
        con = connectar
        Me.Text = "Números lliures Major"
        Me.ClientSize = New Size(200, 300)
        LBNumeros.Dock = DockStyle.Fill
        Me.Controls.Add(LBNumeros)
        ' The list is filled once, at construction, so operations removed or added later do not
        ' show until the form is opened again.
        For Each n As Long In numerosLliures()
            LBNumeros.Items.Add(n)
        Next
        If LBNumeros.Items.Count = 0 Then LBNumeros.Items.Add("Cap número lliure")
    End Sub

    Public Function numerosLliures() As List(Of Long)
        Dim usats As New List(Of Long)
        ' Distinct plus Order By gives a strictly ascending list, so the gap loop can compare
        ' neighbours only.
        Using cmd As New MySqlCommand("Select Distinct Operacio From major Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici Order By Operacio", con.myCon)
            cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            cmd.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            Using lector As MySqlDataReader = cmd.ExecuteReader()
                While lector.Read()
                    usats.Add(lector.GetInt64(0))
                End While
            End Using
        End Using
        Dim lliures As New List(Of Long)
        ' Only gaps between consecutive used numbers count: for used 1, 2, 5 the result is 3, 4,
        ' while numbers below the first and above the last are never listed. With fewer than two
        ' operations the loop does not run and the list stays empty.
        For i As Integer = 1 To usats.Count - 1
            ' Adjacent numbers such as 1 and 2 give an empty range from 2 to 1, so nothing is
            ' added.
            For n As Long = usats(i - 1) + 1 To usats(i) - 1
                lliures.Add(n)
            Next
        Next
        Return lliures
    End Function
End Class
