Imports MySql.Data.MySqlClient

''' <summary>
''' Connexió a la base de dades del programa. Tots els mòduls reben aquest objecte (passarCon) i fan
''' servir myCon per als adaptadors, ordres i transaccions. Una sola connexió: cada lector s'ha de
''' tancar abans de la següent ordre.
''' </summary>
Public Class UtilitatsBD

    Private con As MySqlConnection
    Private nomExercici As String = ""

    ''' <summary>True quan l'última ordre ha fallat (VerificarBD el posa a False abans de cada ordre).</summary>
    Public hihaErrors As Boolean = False

    Public Sub New()
        Me.New(My.Settings.Usuari)
    End Sub

    Public Sub New(ByVal usuari As String)
        Dim cs As New MySqlConnectionStringBuilder
        cs.Server = My.Settings.Servidor
        cs.Port = CUInt(My.Settings.Port)
        cs.Database = My.Settings.BaseDades
        cs.UserID = usuari
        cs.Password = New GlobalVars.encripta().desencriptaClauBDD(My.Settings.Pwd)
        cs.CharacterSet = "utf8"
        cs.SslMode = MySqlSslMode.None
        cs.ConvertZeroDateTime = True
        con = New MySqlConnection(cs.ConnectionString)
        con.Open()
    End Sub

    ''' <summary>La connexió oberta; si algú l'ha tancada (TancaCon, dispose) es torna a obrir.</summary>
    Public ReadOnly Property myCon() As MySqlConnection
        Get
            If con.State <> ConnectionState.Open Then
                If con.State <> ConnectionState.Closed Then con.Close()
                con.Open()
            End If
            Return con
        End Get
    End Property

    ''' <summary>Executa una ordre sense resultat (INSERT, UPDATE, DELETE, CREATE...). Un error es llança.</summary>
    Public Function ExecutaInsert(ByVal sql As String) As Integer
        Try
            Using cmd As New MySqlCommand(sql, myCon)
                Return cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            hihaErrors = True
            Throw
        End Try
    End Function

    ''' <summary>Obre un lector sobre la consulta; el qui crida l'ha de tancar.</summary>
    Public Function executaSelect(ByVal sql As String) As MySqlDataReader
        Try
            Dim cmd As New MySqlCommand(sql, myCon)
            Return cmd.ExecuteReader()
        Catch ex As Exception
            hihaErrors = True
            Throw
        End Try
    End Function

    ''' <summary>True si la consulta retorna alguna fila.</summary>
    Public Function Existeix(ByVal sql As String) As Boolean
        Dim lector As MySqlDataReader = executaSelect(sql)
        Try
            Return lector.HasRows
        Finally
            lector.Close()
        End Try
    End Function

    ''' <summary>Nom de l'empresa activa (GV.GVIdEmpresa), per als títols dels formularis.</summary>
    Public Function getNomEmpresa() As String
        Using cmd As New MySqlCommand("Select Nom_empresa From empreses Where Codi_Empresa=@IdEmpresa", myCon)
            cmd.Parameters.AddWithValue("@IdEmpresa", GlobalVars.GV.GVIdEmpresa)
            Dim nom As Object = cmd.ExecuteScalar()
            If nom Is Nothing OrElse IsDBNull(nom) Then Return ""
            Return nom.ToString
        End Using
    End Function

    Public Sub TancaCon()
        con.Close()
    End Sub

    Public Sub dispose()
        con.Close()
    End Sub

    ''' <summary>Canvia l'exercici actiu.</summary>
    Public Sub setNomExercici(ByVal nom As String)
        nomExercici = nom
        GlobalVars.GV.GVNomExercici = nom
    End Sub

    ''' <summary>Estat (Obert/Tancat) de l'exercici actiu de l'empresa activa; "" si no n'hi ha.</summary>
    Public Function getEstatExercici() As String
        If nomExercici = "" Then nomExercici = If(GlobalVars.GV.GVNomExercici, "")
        Using cmd As New MySqlCommand("Select EstatExercici From exercicis Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici", myCon)
            cmd.Parameters.AddWithValue("@IdEmpresa", GlobalVars.GV.GVIdEmpresa)
            cmd.Parameters.AddWithValue("@NomExercici", nomExercici)
            Dim estat As Object = cmd.ExecuteScalar()
            If estat Is Nothing OrElse IsDBNull(estat) Then Return ""
            Return estat.ToString
        End Using
    End Function

    ''' <summary>
    ''' Arxiu de configuració de la sessió: usuari, empresa-usuari i data de treball triats a l'entrada,
    ''' a la carpeta del programa.
    ''' </summary>
    Public Sub crearArxiuConfig(ByVal usuari As String, ByVal idEmpUsr As Integer, ByVal data As String)
        IO.File.WriteAllLines(IO.Path.Combine(Application.StartupPath, "ArxiuConfig.txt"), _
                              New String() {"Usuari=" & usuari, "IdEmpresaUsuari=" & idEmpUsr, "Data=" & data})
    End Sub

    ''' <summary>
    ''' Després de crear o completar les taules (VerificarBD): torna a obrir la connexió, perquè les
    ''' ordres següents comencin sense lectors ni transaccions pendents de la verificació.
    ''' </summary>
    Public Sub actualitzaSchemaBDD()
        con.Close()
        con.Open()
    End Sub

End Class
