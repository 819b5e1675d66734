''' <summary>Concept lookup over concepte rows; the chosen Clau goes to Valors.getCconcepte.</summary>
Public Class AjudaConceptes
    Inherits AjudaLlista

    ''' <summary>
    ''' The caller's SELECT must return a Clau column, because triar reads it, and Concepte should
    ''' be returned so that it is shown.
    ''' </summary>
    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD, ByVal sql As String)
        MyBase.New(connectar, "Ajuda de conceptes")
        omplirLlista(sql)
    End Sub

    Protected Overrides ReadOnly Property ColumnesVisibles As String()
        Get
            Return {"Clau", "Concepte"}
        End Get
    End Property

    Protected Overrides Sub triar(ByVal fila As DataRowView)
        ' The key is kept as text.
        Valors.concepte = Convert.ToString(fila("Clau"))
    End Sub
End Class
