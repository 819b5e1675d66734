Imports MySql.Data.MySqlClient

''' <summary>Cost-centre lookup over the company's centrecostos; the chosen Codi goes to
''' Valors.getCentreCost.</summary>
Public Class AjudaCentreCost
    Inherits AjudaLlista

    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD)
        MyBase.New(connectar, "Ajuda de centres de cost")
        omplirLlista("Select * From centrecostos Where idempresa=@IdEmpresa Order By Codi", New MySqlParameter("@IdEmpresa", GlobalVars.GV.GVIdEmpresa))
    End Sub

    Protected Overrides ReadOnly Property ColumnesVisibles As String()
        Get
            ' Other columns of Select * stay hidden; names are compared ignoring case.
            Return {"Codi", "Designacio"}
        End Get
    End Property

    Protected Overrides Sub triar(ByVal fila As DataRowView)
        ' A null Codi converts to "", which Valors reads as nothing chosen.
        Valors.centreCost = Convert.ToString(fila("Codi"))
    End Sub
End Class
