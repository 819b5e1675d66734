Imports MySql.Data.MySqlClient
Imports GlobalVars

''' <summary>
''' Rutines compartides que llegeixen la configuració de l'empresa activa (taula configuracio), els
''' exercicis, l'usuari actiu i els seus permisos. Empresa, usuari i exercici actius són els de GV.
''' </summary>
Public Class RutinesUtilitaris

    Private con As UtilitatsBD

    Public Sub New(ByVal connexio As UtilitatsBD)
        con = connexio
    End Sub

#Region "Consultes"
    ''' <summary>Primer valor de la consulta (paràmetres @p0, @p1...), o Nothing si no hi ha fila o és NULL.</summary>
    Private Function valor(ByVal sql As String, ByVal ParamArray params() As Object) As Object
        Using cmd As New MySqlCommand(sql, con.myCon)
            For i As Integer = 0 To params.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, params(i))
            Next
            Dim v As Object = cmd.ExecuteScalar()
            If IsDBNull(v) Then Return Nothing
            Return v
        End Using
    End Function

    ''' <summary>Camp de configuracio de l'empresa activa.</summary>
    Private Function config(ByVal camp As String) As Object
        Return valor("Select " & camp & " From configuracio Where IdEmpresa=@p0", GV.GVIdEmpresa)
    End Function

    Private Function configText(ByVal camp As String) As String
        Dim v As Object = config(camp)
        If v Is Nothing Then Return ""
        Return v.ToString
    End Function

    Private Function configBool(ByVal camp As String) As Boolean
        Dim v As Object = config(camp)
        If v Is Nothing Then Return False
        Return CBool(v)
    End Function

    Private Function configNum(ByVal camp As String, ByVal perDefecte As Long) As Long
        Dim v As Object = config(camp)
        If v Is Nothing OrElse v.ToString.Trim = "" Then Return perDefecte
        Return CLng(v)
    End Function
#End Region

#Region "Exercici"
    ''' <summary>Inici de l'exercici actiu (configuracio.IniExercici); avui si no està configurat.</summary>
    Public Function GetDataInici() As Date
        Dim v As Object = config("IniExercici")
        If v Is Nothing Then Return Date.Today
        Return CDate(v).Date
    End Function

    ''' <summary>Final de l'exercici actiu (configuracio.FiExercici); avui si no està configurat.</summary>
    Public Function getDataFinal() As Date
        Dim v As Object = config("FiExercici")
        If v Is Nothing Then Return Date.Today
        Return CDate(v).Date
    End Function

    ''' <summary>Primer dia de l'exercici GV.GVNomExercici (taula exercicis).</summary>
    Public Function donamDataMinExer() As Date
        Dim v As Object = valor("Select DataInici From exercicis Where IdEmpresa=@p0 And NomExercici=@p1", GV.GVIdEmpresa, If(GV.GVNomExercici, ""))
        If v Is Nothing Then Return GetDataInici()
        Return CDate(v).Date
    End Function

    ''' <summary>Últim dia de l'exercici GV.GVNomExercici (taula exercicis).</summary>
    Public Function donamDataMaxExer() As Date
        Dim v As Object = valor("Select DataFinal From exercicis Where IdEmpresa=@p0 And NomExercici=@p1", GV.GVIdEmpresa, If(GV.GVNomExercici, ""))
        If v Is Nothing Then Return getDataFinal()
        Return CDate(v).Date
    End Function

    ''' <summary>True si l'empresa activa té l'exercici actiu creat.</summary>
    Public Function HiHaExercici() As Boolean
        Return valor("Select IdExercici From exercicis Where IdEmpresa=@p0 And NomExercici=@p1", GV.GVIdEmpresa, If(GV.GVNomExercici, "")) IsNot Nothing
    End Function

    ''' <summary>True si l'exercici actiu existeix i no està tancat (s'hi pot treballar).</summary>
    Public Function EstatExerciciTrueFalse() As Boolean
        Dim estat As String = con.getEstatExercici()
        Return estat <> "" And estat <> "Tancat"
    End Function
#End Region

#Region "Usuari"
    ''' <summary>Nivell de l'usuari actiu: 1 normal, 2 administrador, 3 reservat ("2-Administrador" dona 2).</summary>
    Public Function GetNvlUsr() As Integer
        Dim v As Object = valor("Select Nivell_Usuari From usuaris Where Codi_Usuari=@p0", GV.GVIdUsuari)
        If v Is Nothing Then Return 0
        Return CInt(Val(v.ToString))
    End Function

    Public Function GetNomUsr() As String
        Dim v As Object = valor("Select Nom_Usuari From usuaris Where Codi_Usuari=@p0", GV.GVIdUsuari)
        If v Is Nothing Then Return ""
        Return v.ToString
    End Function

    ''' <summary>True si la contrasenya és la de l'usuari actiu.</summary>
    Public Function ValidarUsr(ByVal pwd As String) As Boolean
        Return valor("Select Codi_Usuari From usuaris Where Codi_Usuari=@p0 And Pwd=@p1", GV.GVIdUsuari, pwd) IsNot Nothing
    End Function

    ''' <summary>True si l'usuari té l'opció de menú permesa en l'empresa (menuempresausuari).</summary>
    Public Function PasOk(ByVal idUsuari As Integer, ByVal idEmpresa As Integer, ByVal opcio As Integer) As Boolean
        Return valor("Select m.IdOpc From menuempresausuari m, empresausuari e Where e.Codi_Usuari=@p0 And e.Codi_Empresa=@p1" & _
                     " And m.IdUsrEmp=e.IdOpcions_Prohibides And m.IdOpc=@p2", idUsuari, idEmpresa, opcio) IsNot Nothing
    End Function

    ''' <summary>Grups de comptes que l'usuari actiu pot veure ("43,57"); "" vol dir tots.</summary>
    Public Function donamPrivilegiComptes() As String
        Dim v As Object = valor("Select m.PrivilegiComptes From menuempresausuari m, empresausuari e Where e.Codi_Usuari=@p0 And e.Codi_Empresa=@p1" & _
                                " And m.IdUsrEmp=e.IdOpcions_Prohibides And m.IdOpc=999", GV.GVIdUsuari, GV.GVIdEmpresa)
        If v Is Nothing Then Return ""
        Return v.ToString.Trim
    End Function

    ''' <summary>
    ''' Activació del producte (frmActivaClau). Aquesta instal·lació no té cap codi de client
    ''' registrat amb què comparar la clau, així que cap clau no l'activa: retorna sempre False.
    ''' </summary>
    Public Function activaProducte(ByVal codi As String, ByRef clau As String) As Boolean
        clau = ""
        Return False
    End Function
#End Region

#Region "Configuració"
    Public Function GetPeuLlistats() As String
        Return configText("PeuLlistats")
    End Function

    Public Function GetIsMultiMoneda() As Boolean
        Return configBool("Multimoneda")
    End Function

    Public Function getEstatCC() As Boolean
        Return configBool("CentreCost")
    End Function

    ''' <summary>Centre de cost per defecte; -1 si no n'hi ha.</summary>
    Public Function getCodiCentreCost() As Integer
        Return CInt(configNum("CCostDefecte", -1))
    End Function

    Public Function getEstatDesglosOberturaCC() As Boolean
        Return configBool("DesglosOberturaCC")
    End Function

    Public Function getEstatProposarCCAnterior() As Boolean
        Return configBool("ProposarCCAnterior")
    End Function

    Public Function getEstatRecuperarCCG2() As Boolean
        Return configBool("RecuperarCCG2")
    End Function

    Public Function getEstatRecuperarVenciments() As Boolean
        Return configBool("RecuperarVenciments")
    End Function

    Public Function getEstatTELDAREN() As Boolean
        Return configBool("ConfigTELDAREN")
    End Function

    ''' <summary>Compte de guanys i pèrdues de canvi de moneda; 0 si no està configurat.</summary>
    Public Function getComptePDC() As Long
        Return configNum("CompteGuany", 0)
    End Function

    ''' <summary>Compte de resultats; 0 si no està configurat.</summary>
    Public Function GetCompteResultat() As Long
        Return configNum("ComptesResultat", 0)
    End Function

    Public Function GetConcepteLliure() As String
        Return configText("ConcepteLliure")
    End Function

    Public Function GetConservarApunts() As Boolean
        Return configBool("ConservApuntNMarc")
    End Function

    ''' <summary>Grups de comptes (llista separada per comes) dels apunts que es conserven al tancament.</summary>
    Public Function getGrupComptesTancament() As String
        Return configText("GrupComptes")
    End Function

    Public Function getSimbolConcil() As String
        Return configText("MarcConcil")
    End Function

    Public Function GetCompteImpostCompres() As String
        Return configText("CompteICompres")
    End Function

    Public Function GetCompteImpostVendes() As String
        Return configText("CompteIVendes")
    End Function

    ''' <summary>Compte d'IGI suportat de les factures d'importació; 0 si no està configurat.</summary>
    Public Function GetCompteImpostCompresImportacio() As Integer
        Return CInt(configNum("CompteICompresImportacio", 0))
    End Function

    Public Function GetCompteDespesesBanc() As String
        Return configText("CompteDespesesBanc")
    End Function

    Public Function GetCompteIGIDespesesBanc() As String
        Return configText("CompteIGIDespesesBanc")
    End Function

    Public Function getIdAplExt() As Integer
        Return CInt(configNum("IdAplExt", 0))
    End Function

    Public Function getRutaExpImp() As String
        Return configText("RutaImpExp")
    End Function

    Public Function getRutaAplExteriors() As String
        Return configText("RutaAplGest")
    End Function

    ''' <summary>Carpeta dels llistats personalitzats de l'empresa.</summary>
    Public Function getRutaImpresEspecials() As String
        Return configText("ImpressionsEspecials")
    End Function

    ''' <summary>
    ''' Ruta del fitxer d'un llistat (.rpt): el de la carpeta d'impressions especials si n'hi ha un,
    ''' si no el de la carpeta del programa.
    ''' </summary>
    Public Function RetornaRuta(ByVal fitxer As String) As String
        Dim especials As String = getRutaImpresEspecials()
        If especials <> "" AndAlso IO.File.Exists(IO.Path.Combine(especials, fitxer)) Then
            Return IO.Path.Combine(especials, fitxer)
        End If
        Return IO.Path.Combine(donamRutaPrograma(), fitxer)
    End Function

    Public Function donamRutaPrograma() As String
        Return My.Application.Info.DirectoryPath
    End Function

    ''' <summary>Els 10 accessos als bancs actius de l'empresa, "enllaçÑlogo"; "" on no n'hi ha.</summary>
    Public Function getLinksBancs() As String()
        Dim links(9) As String
        For i As Integer = 0 To 9
            links(i) = ""
        Next
        Using cmd As New MySqlCommand("Select Link, Logo From bancs Where IdEmpresa=@p0 And Activat=1 And Link<>'' Order By CodiBanc", con.myCon)
            cmd.Parameters.AddWithValue("@p0", GV.GVIdEmpresa)
            Using lector As MySqlDataReader = cmd.ExecuteReader()
                Dim n As Integer = 0
                While n < 10 AndAlso lector.Read()
                    links(n) = lector("Link").ToString & "Ñ" & If(IsDBNull(lector("Logo")), "", lector("Logo").ToString)
                    n += 1
                End While
            End Using
        End Using
        Return links
    End Function
#End Region

#Region "Major"
    ''' <summary>
    ''' Treu la marca de conciliació dels apunts del Diari dels comptes on els apunts conciliats no
    ''' sumen zero (exercici actiu). True si ha anat bé.
    ''' </summary>
    Public Function desmarcaComptesMalConciliats() As Boolean
        Try
            Using cmd As New MySqlCommand("Update major Set Conciliat=NULL, ContConci=NULL Where IdEmpresa=@p0 And NomExercici=@p1 And EstatOperacio='Diari'" & _
                    " And Compte In (Select Compte From (Select Compte From major Where IdEmpresa=@p0 And NomExercici=@p1 And EstatOperacio='Diari'" & _
                    " And Conciliat Is Not Null And Conciliat<>'' Group By Compte Having Sum(Coalesce(Debit,0))<>Sum(Coalesce(Credit,0))) mal)", con.myCon)
                cmd.Parameters.AddWithValue("@p0", GV.GVIdEmpresa)
                cmd.Parameters.AddWithValue("@p1", If(GV.GVNomExercici, ""))
                cmd.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As MySqlException
            Return False
        End Try
    End Function
#End Region

End Class
