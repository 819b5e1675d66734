' Stores a database connection on the form, builds the utility routines from it, then shows the
' form.
Imports System.Math
Imports ClassesBd.Utilitats
Imports ClassesBd.RutinesUtilitaris
Imports NetHermes

Partial Public Class Amortitzacions
    Inherits System.Windows.Forms.Form

    Public Sub passarCon(ByVal connectar As ClassesBd.UtilitatsBD)
        con = connectar
        Rutina = New ClassesBd.RutinesUtilitaris(connectar)
        ' Show comes last, so the form appears only after con and Rutina are assigned.
        Me.Show()
    End Sub

End Class
