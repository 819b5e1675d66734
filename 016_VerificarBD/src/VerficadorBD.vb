''' <summary>
''' Form that compares the typed dataset DsVT with the live database, using the names in CBLTaulesBD
''' as the table list. passarCon must run before verificarTBD because con and Rutina are only set
''' there.
''' </summary>
Public Class VerficadorBD
    Inherits System.Windows.Forms.Form
#Region "Declaració variables"
    Private Rutina As ClassesBd.RutinesUtilitaris
    Private con As ClassesBd.UtilitatsBD
    Private lector As MySql.Data.MySqlClient.MySqlDataReader
    ''' <summary>
    ''' Counts columns added or created during one verification and is reset to 0 when it ends.
    ''' </summary>
    Private CAfegits As Integer = 0
#End Region

    '/**
    '  * Mètode passarCon
    '  * 
    '  * <p>Acció: Exportar la connexió i inicialització de les rutines</p>
    '  * @return void
    '  */
    Public Sub passarCon(ByVal connectar As ClassesBd.UtilitatsBD)
        con = connectar
        Rutina = New ClassesBd.RutinesUtilitaris(connectar)
    End Sub

    '/**
    '  * Control event Click de BTVerificar. Operació que verifica la BBDD
    '  * 
    '  * <p>Acció: Verificar les taules</p>
    '  * @return void
    '  */
    Private Sub BTVerificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTVerificar.Click
        verificarTBD()
    End Sub

#Region "Mètodes per verificar.."
    '/**
    '  * Mètode verificarTBD
    '  * 
    '  * <p>Acció: Verificar les taules</p>
    '  * @return void
    '  */
    Public Sub verificarTBD()
        Dim k As Integer = 0
        Dim literal As String = ""
        ' If the gif is missing, the designer's hourglass image stays.
        Dim ArxImatge = My.Application.Info.DirectoryPath + "\Logos\espera.gif"
        Try
            ImgRellotge.Image = Image.FromFile(ArxImatge)
        Catch ex As Exception
        End Try
        BTVerificar.Visible = False
        BtVerificarMajor.Visible = False
        CBLTaulesBD.Visible = False
        ' The overlay covers the form while work blocks the UI thread. Refresh forces a paint
        ' before the loop starts.
        pWait.Width = Me.Width
        pWait.Height = Me.Height
        pWait.Visible = True
        Me.Visible = True
        ImgRellotge.Refresh()
        ' Each name must also be a table in DsVT, because CampsTaula and CrearTaula index
        ' DsVT.Tables by it.
        For k = 0 To CBLTaulesBD.Items.Count - 1
            If TaulaExisteix(CBLTaulesBD.Items(k).ToString) Then
                ' Si existeix pot ser que tingui menys camps
                CampsTaula(CBLTaulesBD.Items(k).ToString)
            Else
                If literal = "" Then literal = "Taula creada: "
                ' Si no hi és cal crear-la
                If Not CrearTaula(CBLTaulesBD.Items(k).ToString) Then
                    MsgBox("La taula: " + CBLTaulesBD.Items(k).ToString + " no s'ha pogut crear correctament.")
                Else
                    literal = vbCrLf + literal + " " + CBLTaulesBD.Items(k).ToString
                End If
            End If
        Next

        ' Runs after the loop so opcionsmenu exists before its rows are deleted and reinserted.
        ActuaMenu()
        con.actualitzaSchemaBDD()

        ' Runs after table creation so the seven balance tables exist before they are filled.
        OmplirTaulesBalAP()

        CAfegits = 0
        pWait.Visible = True
        pWait.Refresh()
        Me.Visible = False
    End Sub
    
    '/**
    '  * Mètode OmplirTaulesBalAP
    '  * 
    '  * <p>Acció: Omplir les taules de BalAp depenent de la codificació del PGC</p>
    '  * @return void
    '  */
    Private Sub OmplirTaulesBalAP()
        ' ProgConf references this part, so ProgConfig is reached late-bound, as the menu opens its forms.
        Dim PConf As Object = AppDomain.CurrentDomain.CreateInstanceAndUnwrap("ProgConf", "ProgConf.ProgConfig")
        Dim arrayID, arrayNu As New ArrayList
        Dim contador As Integer = 0
        Dim rCon As MySql.Data.MySqlClient.MySqlDataReader
        If Not rCon Is Nothing Then rCon.Close()
        Try
            PConf.passarCon(con)
            ' One try covers all calls, so the first failure skips the remaining tables.
            PConf.OmplirTaulaBalAP("balancap9")
            PConf.OmplirTaulaBalAP("balancap10")
            PConf.OmplirTaulaBalAP("Balanc805a1")
            PConf.OmplirTaulaBalAP("Balanc805a2")
            PConf.OmplirTaulaBalAP("Balanc805a4")
            PConf.OmplirTaulaBalAP("Balanc805b1")
            PConf.OmplirTaulaBalAP("Balanc805b2")
        Catch ex As Exception
            MsgBox("Error: " + ex.ToString)
        End Try

        If Not rCon Is Nothing Then rCon.Close()
    End Sub

#Region "Control existència taula i camps"
    '/**
    '  * Mètode TaulaExisteix
    '  * 
    '  * <p>Acció: Verificar que existeix la taula</p>
    '  * @param  taula Nom de la taula
    '  * @return booleà
    '  */
    Private Function TaulaExisteix(ByVal taula As String) As Boolean
        Dim existeix As Boolean = False
        ' * Posem el lector a nul abans de començar
        If Not lector Is Nothing Then lector.Close()
        Try
            con.hihaErrors = False
            ' Describe throws when the table is absent, which yields False. An empty result also
            ' counts as absent.
            lector = con.executaSelect("Describe " + taula)
            If Not lector.HasRows() Then
                existeix = False
            Else
                existeix = True
            End If
        Catch ex As Exception
            existeix = False
        End Try
        If Not lector Is Nothing Then lector.Close()
        TaulaExisteix = existeix
    End Function

    '/**
    '  * Mètode CampsTaula
    '  * 
    '  * <p>Acció: Verificar que tota la taula té tots els camps que pertoquen</p>
    '  * @param  taula Nom de la taula
    '  * @return void
    '  */
    Private Sub CampsTaula(ByVal taula As String)
        Dim k As Integer = DsVT.Tables(taula).Columns.Count
        Dim Valors As New Collection, CampBd As CampsBD
        ' * Comptem les columnes que hi ha

        ' * Posem el lector a nul abans de començar
        If Not lector Is Nothing Then lector.Close()
        Try
            lector = con.executaSelect("Describe " + taula)
            ' * Començem a omplir els valors que tenim a la BD
            If lector.HasRows() Then
                k = 0
                Try
                    While lector.Read
                        Try
                            ' A row that fails to convert is skipped, so its column looks missing
                            ' below. The ADD is then attempted and its failure is ignored.
                            CampBd = New CampsBD(lector.GetValue(0), lector.GetValue(1), lector.GetValue(2), lector.GetValue(3), lector.GetValue(4), lector.GetValue(5))
                            ' Keyed by column name, so Contains below matches by name. Collection
                            ' keys are case-insensitive.
                            Valors.Add(CampBd, lector.GetString(0))
                        Catch ex As Exception
                        End Try
                        k += 1
                    End While
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try

        k = 0
        For Each ColumnTaula As System.Data.DataColumn In DsVT.Tables(taula).Columns()
            If Not Valors.Contains(ColumnTaula.ColumnName) Then
                ' * Posem el lector a nul abans de començar
                If Not lector Is Nothing Then lector.Close()
                Try
                    ' * No existeix, per tant cal donar-lo d'alta
                    con.ExecutaInsert("Alter Table " + taula.ToLower + " ADD `" + ColumnTaula.ColumnName + "` " + columnTD(ColumnTaula))
                    CAfegits += 1
                Catch ex As Exception
                End Try
            End If
        Next

        If Not lector Is Nothing Then lector.Close()
    End Sub

    '/**
    '  * Mètode CrearTaula
    '  * 
    '  * <p>Acció: Crear les taules de la BD</p>
    '  * @param  Taula Nom de la taula       
    '  * @return booleà
    '  */
    Private Function CrearTaula(ByVal Taula As String) As Boolean
        ' Creem una taula buida.
        Dim Insert, ValorsCamps, primarys, autoIncr As String
        Dim creada As Boolean
        Insert = ""
        ValorsCamps = ""
        primarys = ""
        autoIncr = ""
        creada = False

        ' The other statements name the tables in lower case.
        Insert = "CREATE TABLE " & DsVT.Tables(Taula).TableName.ToLower

        ' * Verificar les Primary Keys: la clau primària de la taula, d'una o de diverses columnes
        ' (venciment: id i Apunt), va al final, després de totes les columnes.
        For Each camps As System.Data.DataColumn In DsVT.Tables(Taula).PrimaryKey
            primarys = primarys + If(primarys = "", vbCrLf + ",PRIMARY KEY(`", "`,`") + camps.ColumnName
        Next
        If primarys <> "" Then primarys = primarys + "`)"
        For Each camps As System.Data.DataColumn In DsVT.Tables(Taula).Columns
            If camps.AutoIncrement Then autoIncr = " Auto_Increment " Else autoIncr = ""
            If String.IsNullOrEmpty(ValorsCamps) Then
                ' * Primer camp
                ValorsCamps = "(`" + camps.ColumnName + "` " + columnTD(camps) + autoIncr
            Else
                ValorsCamps = ValorsCamps + vbCrLf + ",`" + camps.ColumnName + "` " + columnTD(camps) + autoIncr
            End If
            ' Counted before CREATE runs, so columns of a table that fails to create are counted
            ' too.
            CAfegits += 1
        Next
        ValorsCamps = ValorsCamps + primarys + ")"

        Try
            con.hihaErrors = False
            con.ExecutaInsert(Insert + ValorsCamps)
            creada = True
        Catch ex As Exception
            creada = False
        End Try
        CrearTaula = creada
    End Function

    '/**
    '  * Funció columnTD
    '  * 
    '  * <p>Acció: Interpretar el tipus de camp al que pertany</p>
    '  * @param ColTip DataColumn de Camp a utilitzar 
    '  * @return String
    '  */
    Private Function columnTD(ByRef ColTip As System.Data.DataColumn) As String
        Dim resultat As String
        Dim codif_Camp As Integer = 0       'Serveix per definir si es vol obrir la transacció per a que accepti accents
        resultat = ""
        ' * Determina quin tipus de variable és:
        Select Case Type.GetTypeCode(ColTip.DataType)
            Case System.TypeCode.Boolean
                resultat = "Boolean"
            Case System.TypeCode.Byte
                resultat = "TINYINT UNSIGNED"
            Case System.TypeCode.Object
                ' Byte(): imatges i fitxers
                If ColTip.DataType Is GetType(Byte()) Then resultat = "BLOB"
            Case System.TypeCode.Int16
                ' Fem que el TinyInt(0) sigui Boolean.
                resultat = "TINYINT(1)"
                codif_Camp = 1
            Case System.TypeCode.Int32
                resultat = "Integer"
                codif_Camp = 1
            Case System.TypeCode.Int64
                resultat = "Integer"
                codif_Camp = 1
            Case System.TypeCode.Decimal
                resultat = "DOUBLE(15,2)"
                codif_Camp = 1
            Case System.TypeCode.Double
                resultat = "DOUBLE(15,2)"
                codif_Camp = 1
            Case System.TypeCode.String
                If ColTip.MaxLength > 0 Then
                    If ColTip.MaxLength > 255 Then
                        resultat = "TEXT"
                    Else
                        resultat = "VARCHAR(" & ColTip.MaxLength & ")"
                    End If
                Else
                    resultat = "VARCHAR(60)"
                End If
                codif_Camp = 2
            Case System.TypeCode.DateTime
                resultat = "DATE"
        End Select
        ' Mirem si permet valors nuls
        If ColTip.AllowDBNull Then
            If Not String.IsNullOrEmpty(resultat) Then resultat = resultat + " NULL "
        Else
            If Not String.IsNullOrEmpty(resultat) Then resultat = resultat + " NOT NULL "
        End If

        ' Mirem si la variable es diferent de null
        If ColTip.DefaultValue Is System.DBNull.Value Then
            'Nothing to do
        Else
            If Not String.IsNullOrEmpty(resultat) Then
                ' The default is appended as its text without quotes, so the schema value must
                ' already be a valid SQL literal.
                resultat = resultat + "DEFAULT " & ColTip.DefaultValue
            End If

        End If

        columnTD = resultat
    End Function
#End Region

    '/**
    '  * Control event Click de BtVerificarMajor
    '  * 
    '  * <p>Acció: Obrir el verificador de la taula major</p>
    '  * @return void
    '  */
    Private Sub BtVerificarMajor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtVerificarMajor.Click
        ' The checker reuses this form's connection.
        Dim VerMajor As VerificarMajor = New VerificarMajor(con)
        Try
            VerMajor.ShowDialog()
        Catch ex As Exception
            MsgBox("No es pot verificar la taula major, posibles errors:" + vbCr + vbLf + ex.Message)
        End Try
    End Sub
#End Region
    Private Sub ActuaMenu()
        Dim ToInsert As String = ""
        Dim Fitxer As Boolean = False
        Dim FitxerString As String = "\OpcionsMenuValid.XML"
        Dim Tr As MySql.Data.MySqlClient.MySqlTransaction = Nothing
        ' The Personalitzats file takes precedence when that folder exists. If the folder exists
        ' but has no file, the method exits without using the root file.
        If My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath + "\Personalitzats") Then
            Fitxer = True
            FitxerString = "\Personalitzats\OpcionsMenuValid.XML"
        Else
            Fitxer = False
            FitxerString = "\OpcionsMenuValid.XML"
        End If
        ' El proper pas és omplir les taules per a que estiguin preparades per a que el programa pugui utilitzar-les.
        ' Primer de tot importem el fitxer que és la base del programa.
        Try
            Try
                If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + FitxerString) Then Exit Sub
            Catch ex As Exception
                Exit Sub
            End Try
            Try
                DsVT.OpcionsMenu.Clear()
            Catch ex As Exception
            End Try
            Try
                DsVT.OpcionsMenu.ReadXml(My.Application.Info.DirectoryPath + FitxerString)
            Catch ex As Exception
                MsgBox("No es pot accedir correctament al fitxer: " + My.Application.Info.DirectoryPath + FitxerString)
                Exit Sub
            End Try

            ' The delete and the insert commit together, so a refused insert keeps the old menu.
            Tr = con.myCon.BeginTransaction
            Try
                ' Every row except number 999 is replaced by the contents of the XML file.
                con.ExecutaInsert("delete from opcionsmenu where numopcio <> 999")
            Catch ex As Exception
            End Try

            ' Verifiquem l'opció menú
            Try
                For Each dr As System.Data.DataRow In DsVT.OpcionsMenu.Rows
                    If ToInsert = "" Then
                        ' Backslashes are escaped before quotes, so the backslash added in front
                        ' of a quote is not doubled. For example, l'any becomes l\'any.
                        ToInsert = "(" & dr("IdOpc") & "," & dr("NumOpcio") & ",'" & dr("Catala").ToString.Replace("\", "\\").Replace("'", "\'") & "',NULL,NULL,'" & dr("NomForm").ToString.Replace("\", "\\").Replace("'", "\'") & "')"
                    Else
                        ToInsert = ToInsert + ",(" & dr("IdOpc") & "," & dr("NumOpcio") & ",'" & dr("Catala").ToString.Replace("\", "\\").Replace("'", "\'") & "',NULL,NULL,'" & dr("NomForm").ToString.Replace("\", "\\").Replace("'", "\'") & "')"
                    End If
                Next
            Catch ex As Exception
                MsgBox("No s'ha pogut verificar la taula opcions menú.")
                Tr.Rollback()
                Exit Sub
            End Try

            ' All rows go in one multi-row INSERT whose value order must match the opcionsmenu
            ' columns: IdOpc, NumOpcio, Catala, two NULLs, NomForm. If the XML has no rows,
            ' nothing is inserted, but the old rows were already deleted.
            If Not ToInsert = "" Then con.ExecutaInsert("INSERT INTO opcionsmenu VALUES" + ToInsert)
            Tr.Commit()
        Catch ex As Exception
            If Not Tr Is Nothing Then Tr.Rollback()
            MsgBox("No s'ha pogut verificar la taula opcions menú.")
        End Try
    End Sub

End Class
