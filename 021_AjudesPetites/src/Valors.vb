''' <summary>
''' The choice of the last lookup dialog (account, concept key, cost centre). The caller reads it
''' after ShowDialog and clears it with natejarVars; 0 or "" means nothing was chosen.
''' </summary>
Public NotInheritable Class Valors
    Friend Shared compte As Long = 0
    Friend Shared concepte As String = ""
    Friend Shared centreCost As String = ""

    Public Shared Function getCompte() As Long
        Return compte
    End Function

    Public Shared Function getCconcepte() As String
        Return concepte
    End Function

    Public Shared Function getCentreCost() As String
        Return centreCost
    End Function

    Public Shared Sub natejarVars()
        compte = 0
        concepte = ""
        centreCost = ""
    End Sub
End Class
