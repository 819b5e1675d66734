Imports MySql.Data.MySqlClient

''' <summary>Account lookup over placompte rows; the chosen Compte goes to Valors.getCompte.</summary>
Public Class AjudaCompte
    Inherits AjudaLlista

    ''' <summary>Empty list; OmplirDsPlCompteTemp loads it.</summary>
    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD)
        MyBase.New(connectar, "Ajuda de comptes")
    End Sub

    ''' <summary>Lists the accounts of sql and makes current the first that starts with compte.</summary>
    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD, ByVal sql As String, ByVal compte As String)
        Me.New(connectar)
        OmplirDsPlCompteTemp(sql)
        posicionar("Compte", compte)
    End Sub

    Public Sub OmplirDsPlCompteTemp(ByVal sql As String)
        omplirLlista(sql)
    End Sub

    ''' <summary>Lists the accounts of the current company and year whose code starts with codi and
    ''' whose description holds desc; an empty text does not filter.</summary>
    Public Sub OmplirDsPlCompte(ByVal codi As String, ByVal desc As String)
        omplirLlista("Select * From placompte Where NomExercici=@NomExercici And IdEmpresa=@IdEmpresa" & _
                     " And cast(Compte as char) like concat(@Codi,'%') And ifnull(Designacio,'') like concat('%',@Desc,'%') Order By cast(Compte as char)", _
                     New MySqlParameter("@NomExercici", GlobalVars.GV.GVNomExercici), New MySqlParameter("@IdEmpresa", GlobalVars.GV.GVIdEmpresa), _
                     New MySqlParameter("@Codi", Convert.ToString(codi).Replace(" ", "")), New MySqlParameter("@Desc", Convert.ToString(desc).Trim()))
    End Sub

    Protected Overrides ReadOnly Property ColumnesVisibles As String()
        Get
            Return {"Compte", "Designacio"}
        End Get
    End Property

    Protected Overrides Sub triar(ByVal fila As DataRowView)
        Valors.compte = Convert.ToInt64(fila("Compte"))
    End Sub
End Class
