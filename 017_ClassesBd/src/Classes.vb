''' <summary>Empresa a la qual té accés un usuari (llista d'empreses de l'entrada).</summary>
Public Class EmpresaUsuari
    Private idUsrEmp As Integer
    Private codiEmpresa As Integer
    Private nomEmpresa As String
    Private nomUsuari As String

    Public Sub New(ByVal idUsrEmp As Integer, ByVal codiEmpresa As Integer, ByVal nomEmpresa As String, ByVal nomUsuari As String)
        Me.idUsrEmp = idUsrEmp
        Me.codiEmpresa = codiEmpresa
        Me.nomEmpresa = nomEmpresa
        Me.nomUsuari = nomUsuari
    End Sub

    Public Function getEmpresa() As String
        Return nomEmpresa
    End Function

    Public Function getIdEmp() As Integer
        Return codiEmpresa
    End Function

    ''' <summary>La clau empresa-usuari (empresausuari.IdOpcions_Prohibides = menuempresausuari.IdUsrEmp).</summary>
    Public Overrides Function ToString() As String
        Return idUsrEmp.ToString
    End Function
End Class

''' <summary>Empresa de la llista de GestioUsuaris.</summary>
Public Class Clempreses
    Private codi As Integer
    Private nom As String

    Public Sub New(ByVal codi As Integer, ByVal nom As String)
        Me.codi = codi
        Me.nom = nom
    End Sub

    Public Function getCodi() As Integer
        Return codi
    End Function

    Public Function getNom() As String
        Return nom
    End Function

    Public Overrides Function ToString() As String
        Return nom
    End Function
End Class

''' <summary>Usuari de la llista de GestioUsuaris.</summary>
Public Class ClUsr
    Private id As Integer
    Private nom As String

    Public Sub New(ByVal id As Integer, ByVal nom As String)
        Me.id = id
        Me.nom = nom
    End Sub

    Public Function getid() As Integer
        Return id
    End Function

    Public Function getnom() As String
        Return nom
    End Function
End Class

''' <summary>Moneda (MantenimentDivi en declara una llista).</summary>
Public Class ClMoneda
End Class

''' <summary>Prepara textos per posar-los dins d'una SQL.</summary>
Public Class ClFiltraSql

    ''' <summary>Escapa el text (cometes, barres) per posar-lo entre cometes; Nothing/DBNull donen "".</summary>
    Public Shared Function fltrSql(ByVal text As Object) As String
        If text Is Nothing OrElse IsDBNull(text) Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(text.ToString)
    End Function

    ''' <summary>El literal SQL del valor: NULL si és buit, si no el text entre cometes.</summary>
    Public Shared Function FltrNulls(ByVal text As String) As String
        If text Is Nothing OrElse text.Trim = "" Then Return "NULL"
        Return "'" & text & "'"
    End Function
End Class
