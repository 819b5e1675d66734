Imports ClassesBd

''' <summary>
''' Cost-centre lookup of the entry forms: the list of AjudesPetites placed under the grid, with the
''' chosen code handed back in EntradaDades.ajuda(0) and OperacionsPredef.ajuda(0).
''' </summary>
Public Class AjudaCentreCost
    Inherits AjudesPetites.AjudaCentreCost

    Public Sub New(ByVal connectar As UtilitatsBD, ByVal top As Integer, ByVal left As Integer)
        MyBase.New(connectar)
        StartPosition = FormStartPosition.Manual
        Location = New Point(left, top)
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        MyBase.OnFormClosed(e)
        EntradaDades.ajuda(0) = AjudesPetites.Valors.getCentreCost()
        OperacionsPredef.ajuda(0) = EntradaDades.ajuda(0)
        AjudesPetites.Valors.natejarVars()
    End Sub
End Class
