Imports ClassesBd
Imports DataSetGeneral
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient
Imports GlobalVars
Imports ValidacioUsrTasques
Public Class Tancament
    Public Event ExerciciActualEsborrat() 'INDICAR QUE EL DL HA EMÈS UN EVENT
    ''' <summary>
    ''' Set by passarCon. All queries, both adapters and the closing transaction use its myCon, so
    ''' it must be assigned before the Shown handler runs.
    ''' </summary>
    Dim con As UtilitatsBD ' OBJECTE UTILITATSBD
    ''' <summary>
    ''' Built over the same connection in passarCon. It supplies the configuration this form depends
    ''' on: the result and PDC accounts, the cost-centre flags, the free-concept key and the account
    ''' groups to keep.
    ''' </summary>
    Dim Rutines As RutinesUtilitaris
    ''' <summary>
    ''' DTE and DTM are the adapters of the latest OmplirExercicis and OmplirMajor call, and each
    ''' refill replaces them. GuardarEx writes the DsExercici changes back through DTE.
    ''' </summary>
    Dim DTE, DTM As MySqlDataAdapter
    ''' <summary>
    ''' Each builder is attached to the adapter created with it and supplies that adapter's
    ''' generated update commands.
    ''' </summary>
    Dim CBE, CBM As MySqlCommandBuilder
    ''' <summary>
    ''' DTGral fills the chart of accounts. dtMon is reused for both currencies and cost centres, so
    ''' it only refers to the last table loaded.
    ''' </summary>
    Private DTGral, dtMon As MySqlDataAdapter
    ''' <summary>
    ''' Validation dialog shown in IniciTancar; only an OK result lets the closing continue.
    ''' </summary>
    Dim VUsr As UsrValidacio
    ''' <summary>
    ''' Set by IniciTancar. Once it is non-empty, later Shown events return at once, so the checks
    ''' are not run again when IniciTancar shows the form.
    ''' </summary>
    Dim NomExerciciSeleccionat As String = "" 'nom exercici seleccionat
    ''' <summary>
    ''' IdExercici of the year being closed. It stays 0 when none was found, and CanviEstat then
    ''' marks nothing.
    ''' </summary>
    Dim idExerciciSeleccionat As Integer = 0 'id exercici seleccionat
    ''' <summary>
    ''' Shared and not assigned anywhere in this class, so it must already hold the target year's
    ''' name when IniciTancar runs. Every opening row is written into that year, and IniciTancar
    ''' refuses a name equal to the closed year.
    ''' </summary>
    Public Shared NomExerciciNouT As String = "" 'guarda el nom de l'exercici nou creat
    ''' <summary>
    ''' Receives a note when omplirMonedes or omplirCentresCost finds no rows.
    ''' </summary>
    Dim missatge As String = "" 'variable de treball on s'ubiquen missatges
    ''' <summary>
    ''' Result account code, read in IniciTancar. crearApuntResultat posts the result row to it, and
    ''' the balance loop leaves it out. A value of 0 stops the closing.
    ''' </summary>
    Dim CompteResult As Integer = 0
    ''' <summary>
    ''' Comma-separated account codes whose individual entries GrupComptes has copied. The balance
    ''' loop skips these accounts so they are not opened twice. CanviEstatOpIni2 empties it when it
    ''' finishes.
    ''' </summary>
    Dim MemoComptesApunts As String = ""

    ''' <summary>
    ''' Replaced in Tancament_Shown by Rutines.GetConcepteLliure. Every generated opening row
    ''' carries it as its key.
    ''' </summary>
    Dim clauConcepteLliure As String = "V" 'clau de concepte lliure definida a la base de dades
    ''' <summary>
    ''' True when the company has any row in centrecostos. Together with both cost-centre flags, it
    ''' makes CanviEstatOpIni2 build one result row per centre.
    ''' </summary>
    Dim hiHaCC As Boolean = False
    ''' <summary>
    ''' Set to True only after the year row has been saved successfully.
    ''' </summary>
    Public ExerciciTancat As Boolean = False
    ''' <summary>
    ''' True by default. After a successful closing the process is killed, so code waiting on this
    ''' form does not run. A caller that clears it keeps the application alive and can react to
    ''' canviExerciciDespresTancament instead.
    ''' </summary>
    Public TancarAplicacio As Boolean = True
    ''' <summary>
    ''' Id of the new year, looked up by name after saving. It is 0 when no year is found.
    ''' </summary>
    Public idExerciciSeguent As Integer = 0
    ''' <summary>
    ''' Raised after the save with the new year's id. Handlers run before the process is killed,
    ''' because RaiseEvent calls them synchronously.
    ''' </summary>
    Public Event canviExerciciDespresTancament(ByVal idExerciciSeguent)
    ''' <summary>
    ''' Must be called before the form is shown. It also builds Rutines and the validation dialog on
    ''' the same connection.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As UtilitatsBD)
        con = connectar
        Rutines = New RutinesUtilitaris(connectar)
        VUsr = New UsrValidacio(con, "", "Tancament")
    End Sub
    ''' <summary>
    ''' Returns the name of the company's year with the latest start date before the given year's
    ''' start. When there is no earlier year, ExecuteScalar returns Nothing, which passes the DBNull
    ''' test and reaches the caller as Nothing. A query error returns an empty string. In both cases
    ''' exerciciObert later reports False.
    ''' </summary>
    Private Function getExerciciAnterior(ByVal exercici As String) As String
        Dim sql As String = "select nomexercici from exercicis where idempresa = " & GlobalVars.GV.GVIdEmpresa & " and dataInici < (select datainici from exercicis where idempresa = " & GlobalVars.GV.GVIdEmpresa & " and nomexercici = @exercici) order by dataInici desc limit 1"
        Dim comand As MySqlCommand = New MySqlCommand(sql, con.myCon)
        comand.Parameters.AddWithValue("@exercici", If(exercici, ""))
        Try
            Dim ret As Object = comand.ExecuteScalar
            If ret IsNot DBNull.Value Then
                Return ret
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Mirror of getExerciciAnterior: returns the earliest year starting after the given one. It
    ''' gives Nothing when there is none, which makes Tancament_Shown skip its check. A query error
    ''' gives an empty string, for which exerciciObert returns False, so the closing stops.
    ''' </summary>
    Private Function getExerciciSeguent(ByVal exercici As String) As String
        Dim sql As String = "select nomExercici from exercicis where idEmpresa = " & GlobalVars.GV.GVIdEmpresa & " and dataInici > (select dataInici from exercicis where idEmpresa = " & GlobalVars.GV.GVIdEmpresa & " and nomExercici = @exercici) order by dataInici limit 1"
        Dim comand As MySqlCommand = New MySqlCommand(sql, con.myCon)
        comand.Parameters.AddWithValue("@exercici", If(exercici, ""))
        Try
            Dim ret As Object = comand.ExecuteScalar
            If ret IsNot DBNull.Value Then
                Return ret
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' True only when EstatExercici is exactly "Obert". For an unknown name, ExecuteScalar gives
    ''' Nothing, which becomes an empty string and fails the comparison. NULL or a query error also
    ''' give False.
    ''' </summary>
    Private Function exerciciObert(ByVal exercici As String) As Boolean
        Dim sql As String = "select EstatExercici from exercicis where idempresa = " & GlobalVars.GV.GVIdEmpresa & " and nomexercici = @exercici"
        Dim comand As MySqlCommand = New MySqlCommand(sql, con.myCon)
        comand.Parameters.AddWithValue("@exercici", If(exercici, ""))
        Try
            Dim ret As Object = comand.ExecuteScalar
            If ret IsNot DBNull.Value Then
                Dim e As String = ret
                Return e = "Obert"
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs the checks in order and stops at the first that fails; each failure closes the form
    ''' before showing its message. Only when every check passes does it call IniciTancar. Because
    ''' the form is hidden first, the checks and dialogs run with nothing on screen until
    ''' IniciTancar shows it.
    ''' </summary>
    Private Sub Tancament_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Mono raises Shown again at the Me.Show of IniciTancar, once the year is chosen.
        If NomExerciciSeleccionat <> "" Then Exit Sub
        Me.Hide()

        Try
            ' A missing or unreadable wait image is ignored, and the closing goes on without it.
            Dim dirlogo As Object = My.Application.Info.DirectoryPath & "\Logos\espera.gif"
            Me.PRellotge.Image = Image.FromFile(dirlogo)
        Catch ex As Exception

        End Try
        Dim str As String
        Dim exer As String
        Dim exerSeg As String

        str = GlobalVars.GV.GVNomExercici
        ' The neighbouring years are found by start date, not by name.
        exer = getExerciciAnterior(str)
        exerSeg = getExerciciSeguent(str)

        If exerciciObert(str) = False Then
            Me.Close()
            MsgBox("L'exercici ACTUAL " & str & " està TANCAT !!!", 0 & 48, "Atenció")
            Exit Sub
        End If

        ' An earlier year that is still open blocks the closing. With no earlier year,
        ' exerciciObert receives Nothing and returns False, so this check passes.
        If exerciciObert(exer) Then
            Me.Close()
            MsgBox("L'exercici ANTERIOR " & exer & " està OBERT !!!" & vbCrLf & "Abans de continuar s'ha de tancar l'exercici " & exer & ".", 0 & 48, "Atenció")
            Exit Sub
        End If

        ' Nothing means there is no later year, and the check is skipped. A later year that exists
        ' must be open.
        If exerSeg IsNot Nothing Then
            If exerciciObert(exerSeg) = False Then
                Me.Close()
                MsgBox("L'exercici POSTERIOR " & exerSeg & " està TANCAT !!!" & vbCrLf & "Posi's en contacte amb el servei tècnic per a solucionar la incidència .", 0 & 16, "Atenció")
                Exit Sub
            End If
        End If

        ' Loads every open 'Complert' year of the company into DsExercici through a new DTE.
        ' IniciTancar looks up the current year in this table.
        If Not OmplirExercicis("Select * From exercicis Where IdEmpresa=" & GV.GVIdEmpresa & " And Tipus='Complert' And EstatExercici='Obert'") Then
            Me.Close()
            MsgBox("No hi ha cap exercici per tancar")
            Exit Sub
        End If

        ' The current year's currencies go into DsMon.Moneda. crearApuntResultat and
        ' CanviEstatOpIni2 loop over them, so at least one is required.
        If Not Me.omplirMonedes("Select * From moneda Where IdEmpresa=" & GV.GVIdEmpresa & " And NomExercici='" & TextSql(GlobalVars.GV.GVNomExercici) & "'") Then
            Me.Close()
            MsgBox("No hi ha fitxer de monedes creat")
            Exit Sub
        End If

        ' determinem si hi ha centres de cost. I si calen
        ' en aquest cas caldrà que els comptes del pdc tinguin aquest centre ja informat

        If Not Me.omplirCentresCost("Select * From centrecostos Where IdEmpresa=" & GV.GVIdEmpresa) Then
            hiHaCC = False
        Else
            hiHaCC = True
            ' With cost centres enabled and the opening broken down by them, entries of the year
            ' whose CentreCost is neither 0 nor a known code are moved to the default code.
            ' Example: codes 1 and 2 give llistacc "1,2" and the filter NOT IN (0,1,2). Under SQL
            ' rules a NULL CentreCost does not satisfy NOT IN, so those rows stay NULL.
            If Rutines.getEstatCC() And Rutines.getEstatDesglosOberturaCC() Then
                Dim x As Integer = 0
                Dim llistacc As String = ""
                For x = 0 To DsMon.CentreCost.Rows.Count - 1
                    llistacc = llistacc & DsMon.CentreCost.Rows(x).Item("Codi") & ","
                Next
                ' Removes the comma left after the last code.
                llistacc = llistacc.TrimEnd(",")
                con.ExecutaInsert("UPDATE major SET CentreCost=" & Rutines.getCodiCentreCost & " WHERE IdEmpresa=" & GV.GVIdEmpresa & " AND NomExercici='" & TextSql(GV.GVNomExercici) & "' AND CentreCost NOT IN (0," & llistacc & ")")
            End If
        End If
        ' omplir el que hi hagi al major

        If Me.OmplirMajor("Select * From major Where IdEmpresa=" & GV.GVIdEmpresa & " And NomExercici='" & TextSql(GlobalVars.GV.GVNomExercici) & "' And estatoperacio='Esborrany'") Then
            MsgBox("Hi ha operacions pendents, s'han d'acabar o s'han d'eliminar per poder fer el tancament. Anar a 'Entrada d'Apunts/Entrada de dades/ Pendent'.")
            Me.Close()
            Exit Sub
        End If

        'el tancament nomes es fara sobre l'exercici seleccionat

        If DsExercici.Exercicis.Rows.Count > 0 Then
            Try
                DTIni.Value = DsExercici.Exercicis.Compute("Max(DataInici)", "")
                DTFi.Value = DsExercici.Exercicis.Compute("Max(DataFinal)", "")
            Catch ex As Exception
                Exit Sub
            End Try
        End If

        ' Read before IniciTancar, because every opening row generated later carries this key.
        clauConcepteLliure = Rutines.GetConcepteLliure()
        IniciTancar() ' inici del proces                                   
    End Sub

    ''' <summary>
    ''' Highest Operacio of the given year, read from the database, so rows added to DsMajor but not
    ''' yet saved do not count. No rows, a NULL maximum or any error (including a value too large
    ''' for Integer) give 0.
    ''' </summary>
    Private Function SelMaxOp(ByVal exer As String) As Integer
        Dim OREader As MySqlDataReader
        Dim MaxOp As Integer = 0
        If OREader IsNot Nothing Then OREader.Close()
        Try
            Dim comand As MySqlCommand = New MySqlCommand("Select Max(Operacio) From major Where idempresa=" & GlobalVars.GV.GVIdEmpresa & " And NomExercici=@exercici", con.myCon)
            comand.Parameters.AddWithValue("@exercici", If(exer, ""))
            OREader = comand.ExecuteReader
            While OREader.Read
                If OREader.IsDBNull(0) = False Then
                    MaxOp = OREader.GetInt64(0)
                End If
            End While
        Catch ex As Exception
            MaxOp = 0
        End Try
        If OREader IsNot Nothing Then OREader.Close()
        Return MaxOp
    End Function
    ' retorna l'id de l'exercici 
    Private Function getIdExercici(ByVal NomExercici As String) As Integer
        ' ExecuteScalar gives Nothing for an unknown name, which becomes 0 in the Integer
        ' assignment. A return of 0 therefore means not found or failed.
        Dim sql As String = "Select idExercici as Valor From exercicis Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And NomExercici=@exercici"
        Dim comand As MySqlCommand = New MySqlCommand(sql, con.myCon)
        comand.Parameters.AddWithValue("@exercici", If(NomExercici, ""))
        Try
            Dim ret As Object = comand.ExecuteScalar
            If ret IsNot DBNull.Value Then
                Dim e As Integer = ret
                Return e
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Clears DsExercici.Exercicis and refills it with a new DTE and command builder, so a later
    ''' GuardarEx writes through the adapter of the latest fill. Returns True only when at least one
    ''' row came back. A MySqlException is shown and gives False.
    ''' </summary>
    Private Function OmplirExercicis(ByVal Consulta As String) As Boolean
        OmplirExercicis = False
        DsExercici.Exercicis.Clear()
        Try
            DTE = New MySqlDataAdapter(Consulta, con.myCon)
            CBE = New MySqlCommandBuilder(DTE)
            CBE.SetAllValues = False
            OmplirExercicis = DTE.Fill(DsExercici, "Exercicis") > 0
        Catch Exep As MySqlException
            MsgBox("Error sql: " & Exep.Message)
            OmplirExercicis = False
        End Try
    End Function

    ''' <summary>
    ''' Same pattern for DsMajor.LlibreMajor through DTM. Returns True when at least one row
    ''' matches. Only MySqlException is caught here; other errors reach the caller.
    ''' </summary>
    Private Function OmplirMajor(ByVal Consulta As String) As Boolean
        DsMajor.LlibreMajor.Clear()
        Try
            DTM = New MySqlDataAdapter(Consulta, con.myCon)
            CBM = New MySqlCommandBuilder(DTM)
            CBM.SetAllValues = False
            OmplirMajor = DTM.Fill(DsMajor, "LlibreMajor") > 0
        Catch Exep As MySqlException
            MsgBox("Error sql: " & Exep.Message)
            OmplirMajor = False
        End Try
    End Function
    ''' <summary>
    ''' Fills DsMon.Moneda without clearing it first. Returns True when the query returns rows.
    ''' Empty SQL or any error give False, and an empty result also leaves a note in missatge.
    ''' </summary>
    Private Function omplirMonedes(ByVal txtSql As String) As Boolean
        omplirMonedes = False
        If String.IsNullOrEmpty(txtSql) = False Then
            Try
                dtMon = New MySqlDataAdapter(txtSql, con.myCon)
                If dtMon.Fill(DsMon, "Moneda") > 0 Then
                    omplirMonedes = True
                Else
                    omplirMonedes = False
                    missatge = "No hi ha fitxer de monedes per el venciment que es vol tancar"
                End If
            Catch ex As Exception
                omplirMonedes = False
            End Try
        Else
            omplirMonedes = False
        End If
    End Function

    ''' <summary>
    ''' Same as omplirMonedes for DsMon.CentreCost, reusing dtMon. Tancament_Shown uses the result
    ''' to set hiHaCC.
    ''' </summary>
    Private Function omplirCentresCost(ByVal txtSql As String) As Boolean
        omplirCentresCost = False
        If String.IsNullOrEmpty(txtSql) = False Then
            Try
                dtMon = New MySqlDataAdapter(txtSql, con.myCon)
                If dtMon.Fill(DsMon, "CentreCost") > 0 Then
                    omplirCentresCost = True
                Else
                    omplirCentresCost = False
                    missatge = "No hi ha fitxer de centres de cost per el venciment que es vol tancar"
                End If
            Catch ex As Exception
                omplirCentresCost = False
            End Try
        Else
            omplirCentresCost = False
        End If
    End Function

    ''' <summary>
    ''' Loads the chart of accounts named by the query into DsTancamentGral.PlaCompte. IniciTancar
    ''' points it at the new year, so crearApuntResultat, the balance loop and GrupComptes check
    ''' accounts against the year being opened. Any error gives False.
    ''' </summary>
    Private Function OmplirDsPlacompte(ByVal txtSql As String) As Boolean
        OmplirDsPlacompte = False
        Try
            DTGral = New MySqlDataAdapter(txtSql, con.myCon)
            OmplirDsPlacompte = DTGral.Fill(DsTancamentGral, "PlaCompte") > 0
        Catch ex As Exception
            OmplirDsPlacompte = False
        End Try
    End Function

    ''' <summary>
    ''' Picks the current year from the loaded open years. It then requires, in turn, an
    ''' administrator level, an OK from the validation dialog, a Yes from MantenimentExercicis and a
    ''' configured result account, before it shows the form and calls tancar. Each refusal closes
    ''' the form and explains why; this method itself writes nothing.
    ''' </summary>
    Private Sub IniciTancar() 'proces de tancament
        Dim OREader As MySqlDataReader
        Dim fAutorizacio As New MantenimentExercicis(con, True)
        Dim valor As String = ""
        Try   'Si l'exercici existeix ens agafa l'ID
            If DsExercici.Exercicis.Select("NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GV.GVIdEmpresa).Length > 0 Then
                idExerciciSeleccionat = DsExercici.Exercicis.Select("NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GV.GVIdEmpresa)(0).Item("IdExercici")
                ' Setting this name is what makes the Shown handler return early when Me.Show runs
                ' below.
                NomExerciciSeleccionat = GlobalVars.GV.GVNomExercici 'seleccionar exercici de configuracio
            Else   'Si l'exercici no existeix sortim
                Me.Close()
                MsgBox("No hi ha cap exercici a tancar")
                Exit Sub
            End If
        Catch ex As Exception
            Me.Close()
            MsgBox("No es pot tancar, s'ha de seleccionar un exercici")
            Exit Sub
        End Try

        ' Reads the level of the logged-in user. If several rows come back the last one wins; with
        ' none, valor stays empty and the user is refused.
        OREader = con.executaSelect("Select Nivell_Usuari From usuaris Where Codi_Usuari=" & GV.GVIdUsuari)
        While OREader.Read
            valor = OREader.GetString(0)
        End While

        OREader.Close()
        ' Only these two exact level texts may close a year.
        If valor = "2-Administrador" Or valor = "3-Reservat G2" Then
            If VUsr.ShowDialog = DialogResult.OK Then
                fAutorizacio.Visible = False
                If fAutorizacio.ShowDialog = DialogResult.Yes Then
                    Try
                        ' A zero result account, or a zero PDC account when multi-currency is on,
                        ' stops the closing here. An exception from Rutines is handled the same
                        ' way.
                        CompteResult = Rutines.GetCompteResultat
                        If CompteResult = 0 Or (Rutines.GetIsMultiMoneda AndAlso Rutines.getComptePDC = 0) Then 'hauria de ser diferent de compte resultats i diferent de compte de tancament
                            PRellotge.Visible = False
                            PRellotge.Refresh()
                            Me.Close()
                            MsgBox("S'ha de configurar el compte de pèrdues i guanys de canvi")
                            Exit Sub
                        Else
                            CompteResult = Rutines.GetCompteResultat
                        End If
                    Catch ex As Exception
                        PRellotge.Visible = False
                        PRellotge.Refresh()
                        Me.Close()
                        MsgBox("S'ha de configurar el compte de pèrdues i guanys de canvi")
                        Exit Sub
                    End Try

                    ' Reloaded after the dialogs so that DsExercici and DTE reflect the table as
                    ' it is now. CanviEstat, CanviEstatOpIni2 and the date lookup below read this
                    ' table.
                    OmplirExercicis("Select * From exercicis Where IdEmpresa=" & GV.GVIdEmpresa & " And Tipus='Complert' And EstatExercici='Obert'")

                    'rellegim la taula de placompte perquè ens han canviat els paràmetres del tancament
                    OmplirDsPlacompte("Select * From placompte Where idempresa=" & GlobalVars.GV.GVIdEmpresa & " And NomExercici='" & TextSql(NomExerciciNouT) & "'")

                    Try
                        ' Takes the new year's start and end. Errors are ignored, leaving whatever
                        ' the date controls already hold.
                        DTIni.Value = DsExercici.Exercicis.Compute("Max(DataInici)", "NomExercici='" & NomExerciciNouT & "'")
                        DTFi.Value = DsExercici.Exercicis.Compute("Max(DataFinal)", "NomExercici='" & NomExerciciNouT & "'")
                    Catch Exep As Exception
                    End Try

                    Try
                        ' A target year equal to the year being closed is refused.
                        If NomExerciciNouT = NomExerciciSeleccionat Then
                            Me.Close()
                            MsgBox("L'exercici que es crearà no pot tenir el mateix nom que el seleccionat o creat nou")
                            Exit Sub
                        End If
                    Catch ex As Exception
                        Me.Close()
                        MsgBox("No es pot tancar")
                    End Try

                    ' Showing the form raises Shown again, which returns at once because
                    ' NomExerciciSeleccionat is now set.
                    Me.Show()
                    LProces.Text = "Inici de tancament"
                    LProces.Refresh()
                    tancar()
                Else
                    Me.Close()
                    MsgBox("Operació cancel·lada per l'usuari, no s'ha tancat cap exercici")
                    Exit Sub
                End If
            Else
                Me.Close()
                MsgBox("Operació cancel·lada per l'usuari, no s'ha tancat cap exercici")
                Exit Sub
            End If
        Else
            Me.Close()
            MsgBox("L'usuari ha de ser administrador per a poder fer el tancament")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Performs the closing. It marks the year closed, loads its 'Diari' entries, builds the
    ''' opening rows through CanviEstatOpIni2, numbers them and saves. resultatOberturaCorrecte
    ''' decides whether the journal is written. Without opening rows, only the year row and the
    ''' configuration are saved.
    ''' </summary>
    Private Sub tancar()
        Dim NumApuntN As Integer = 0
        Dim resultatOberturaCorrecte As Boolean
        Dim estat As String = ""
        ' mirem si hi ha comptes mal conciliats i els desmarquem
        If Rutines.getEstatDesglosOberturaCC() Then
            If Not Rutines.desmarcaComptesMalConciliats() Then
                MessageBox.Show("Error al desmarcar els comptes mal conciliats.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        ' Only marks the row in memory. GuardarEx writes it later; without this change, GuardarEx
        ' returns False and nothing is saved.
        CanviEstat(idExerciciSeleccionat)
        ' tanquem les operacions en el major del diari
        'tots els apunts de tots els centres de cost

        estat = "SELECT * FROM major Where EstatOperacio='Diari' And (idEmpresa = " & GV.GVIdEmpresa & " and NomExercici='" & TextSql(NomExerciciSeleccionat) & "') "
        ' Loads through DTM every 'Diari' entry of the closed year. CanviEstatOpIni2 marks each of
        ' these rows 'Tancat', which makes them Modified for GuardarOp.
        If OmplirMajor(estat) Then
            ' CentreCost is selected only under the same two flags that CanviEstatOpIni2 checks
            ' before passing cost centres to crearApuntResultat. The column therefore exists
            ' whenever that method filters on it.
            If Rutines.getEstatCC() And Rutines.getEstatDesglosOberturaCC() Then
                ' Returns one row per account, currency and cost centre, with summed debits in Dbt
                ' and summed credits in Cdt. COALESCE counts a missing side as 0.
                estat = "SELECT id,Compte, DescCompte, SUM(Coalesce(Debit,0)) as Dbt, SUM(Coalesce(Credit,0)) as Cdt, Moneda,Canvi,CentreCost FROM major Where EstatOperacio='Diari' And (idEmpresa = " & GV.GVIdEmpresa & " and NomExercici='" & TextSql(NomExerciciSeleccionat) & "') Group by Compte,moneda,centrecost"
            Else
                estat = "SELECT id,Compte, DescCompte, SUM(Coalesce(Debit,0)) as Dbt, SUM(Coalesce(Credit,0)) as Cdt, Moneda,Canvi FROM major Where EstatOperacio='Diari' And (idEmpresa = " & GV.GVIdEmpresa & " and NomExercici='" & TextSql(NomExerciciSeleccionat) & "') Group by Compte,moneda"
            End If
            resultatOberturaCorrecte = CanviEstatOpIni2(estat)
        Else
            resultatOberturaCorrecte = False
        End If

        'actualitzar el numperació dels apunts de l'operació de tancament 
        NumApuntN = 0
        LProces.Text = "Verificant la numeració dels apunts en les operacions del major"
        PRellotge.Refresh()
        LProces.Refresh()


        ' Only operation-0 rows of the new year are renumbered, in table order: the result row,
        ' the balance rows, the copied entries and the base-currency exchange rows, which get
        ' Apunt 1, 2, 3 and so on. Rows that the currency step moved to other operations keep
        ' their numbers. An error on a single row is skipped.
        For i As Integer = 0 To DsMajor.LlibreMajor.Rows.Count - 1
            Try
                ' només cal actualitzar les files amb apunts
                If DsMajor.LlibreMajor.Rows(i).Item("Operacio") IsNot DBNull.Value Then
                    If DsMajor.LlibreMajor.Rows(i).Item("Operacio") = 0 And DsMajor.LlibreMajor.Rows(i).Item("NomExercici") = NomExerciciNouT Then
                        NumApuntN = NumApuntN + 1
                        DsMajor.LlibreMajor.Rows(i).Item("Apunt") = NumApuntN
                        DsMajor.LlibreMajor.Rows(i).EndEdit()
                    End If
                End If
            Catch ex As Exception
            End Try
        Next

        ' On success, both branches below kill the process when TancarAplicacio is set. The final
        ' Me.Close runs only when that flag is cleared or a save failed.
        If resultatOberturaCorrecte Then
            'guardar la informació de l'exercici tancat
            LProces.Text = "Guardant a la taula d'exercicis"
            PRellotge.Refresh()
            LProces.Refresh()
            ' If the exercise row isn't saved, neither the major nor the configuration is written.
            ' The year and its entries are written in one transaction: a failure keeps neither.
            Dim trans As MySqlTransaction = con.myCon.BeginTransaction()
            ' The year row is written first. If that fails, the journal is not attempted and the
            ' transaction is rolled back.
            If GuardarEx() Then
                LProces.Text = "Guardant dades de les operacions en el major."
                LProces.Refresh()
                PRellotge.Refresh()
                If GuardarOp() Then
                    ' The configuration dates below are written after the commit, outside the
                    ' transaction.
                    trans.Commit()
                    LProces.Text = "Guardant dades de configuració d'exercici."
                    PRellotge.Refresh()
                    LProces.Refresh()
                    GuardarExNou(con)
                    MsgBox("Operació realitzada correctament.")
                    ExerciciTancat = True
                    ' The id is passed to the event's listeners; it is 0 if the name is not found.
                    idExerciciSeguent = getIdExercici(NomExerciciNouT)
                    RaiseEvent canviExerciciDespresTancament(idExerciciSeguent)
                    If TancarAplicacio Then
                        ' Kill ends the process at once, and no form closing code runs.
                        System.Diagnostics.Process.GetCurrentProcess.Kill()
                    End If

                Else
                    trans.Rollback()
                    Me.Close()
                    MsgBox("No s'actualitzaran les dades de les operacions.")
                End If
            Else
                trans.Rollback()
            End If
        Else
            ' Without opening rows the journal is not written. Only the year row and the
            ' configuration are saved, and only when GuardarEx succeeds.
            If GuardarEx() Then
                LProces.Text = "Guardant dades de configuració d'exercici."
                PRellotge.Refresh()
                LProces.Refresh()
                GuardarExNou(con)
                MsgBox("Operació realitzada correctament.")
                ExerciciTancat = True
                idExerciciSeguent = getIdExercici(NomExerciciNouT)
                RaiseEvent canviExerciciDespresTancament(idExerciciSeguent)
                If TancarAplicacio Then
                    System.Diagnostics.Process.GetCurrentProcess.Kill()
                End If
            End If
        End If

        Me.Close()
    End Sub

    Private Sub comprovarComptes67(ByVal idx As Integer)
        Dim i As Integer = 0
        Dim tRes As Decimal = 0
        For i = 0 To DsMajor.LlibreMajor.Rows.Count - 1
            If DsMajor.LlibreMajor.Rows(i).Item("Compte").ToString.Substring(0, 1) = "6" Or DsMajor.LlibreMajor.Rows(i).Item("Compte").ToString.Substring(0, 1) = "7" Then
                tRes = tRes + (DsMajor.LlibreMajor.Rows(i).Item("Debit") - DsMajor.LlibreMajor.Rows(i).Item("Credit"))
                tRes = Math.Abs(tRes)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes DsMajor with hand-built SQL rather than through DTM. Added rows, which are the new
    ''' year's opening rows, become batched INSERTs; any modified row triggers a single UPDATE that
    ''' closes the year. Returns True when rows were added or modified and no error occurred. On an
    ''' error, both datasets drop their pending changes, and statements already run are left to the
    ''' caller's transaction.
    ''' </summary>
    Private Function GuardarOp() As Boolean
        Dim i As Integer = 0
        Dim Sql As String = ""
        Dim SqlIns As String = ""
        ' At most 1500 value tuples go into one INSERT. Example: 3200 added rows give two full
        ' statements inside the loop and one of 200 after it.
        Const MaxInserts As Integer = 1500
        Dim Canvi As Boolean = False
        Dim Modificat As Boolean = False
        Dim hncanvis As Boolean = False

        If DsMajor.HasChanges Then
            DTM.ContinueUpdateOnError = True

            Try
                LProces.Text = "Guardant operacions en el major. Aquest procés pot tardar alguns minuts..."
                LProces.Refresh()
                PRellotge.Refresh()
                For Each rw As DataRow In DsMajor.LlibreMajor.Rows
                    ' l'inserim tot i que ja existeixi a la taula de la BD
                    'com que tots estan oberts, els passem al tancament
                    'cal verificar que no conenguin cap caràcter conflictiu en concepte o DescCompte
                    If rw.RowState = DataRowState.Added Then
                        If rw.Item("Concepte") Is DBNull.Value Then rw.Item("Concepte") = ""
                        If rw.Item("DescCompte") Is DBNull.Value Then rw.Item("DescCompte") = ""
                        rw.EndEdit()
                        If SqlIns > "" Then SqlIns = SqlIns & ", "
                        ' Numbers go through NullsObj type 1 (unquoted, Null allowed) and text
                        ' through type 2 (escaped, then quoted). Id is sent as Null, while Dates
                        ' and IdEmpresa are inserted as they are.
                        SqlIns = SqlIns & "(" & NullsObj(rw.Item("Operacio"), 1) & "," & NullsObj(rw.Item("Apunt"), 1) & ",'" & rw.Item("Dates") & "','" & NullsObj(rw.Item("Moneda"), 2) & "'," & NullsObj(rw.Item("Canvi"), 1) & ",'" & NullsObj(rw.Item("Compte"), 2) & "','" & NullsObj(rw.Item("Clau"), 2) & "'," & NullsObj(rw.Item("Debit"), 1) & ",'" & NullsObj(rw.Item("Venciment"), 2) & "','" & NullsObj(rw.Item("EstatOperacio"), 2) & "','" & NullsObj(rw.Item("Usuari"), 2) & "'," & NullsObj(rw.Item("Credit"), 1) & ",'" & NullsObj(rw.Item("NomExercici"), 2) & "','" & NullsObj(rw.Item("CentreCost"), 2) & "',Null,'" & NullsObj(rw.Item("Concepte"), 2) & "','" & NullsObj(rw.Item("Conciliat"), 2) & "','" & NullsObj(rw.Item("DescCompte"), 2) & "'," & NullsObj(rw.Item("Import"), 1) & "," & rw.Item("IdEmpresa") & "," & NullsObj(rw.Item("ContConci"), 1) & "," & NullsObj(rw.Item("NumAmortitzacio"), 1) & ",'" & NullsObj(rw.Item("Document"), 2) & "'" & "," & NullsObj(rw.Item("ImportMultiM"), 1) & "," & NullsObj(rw.Item("IGIValor"), 1) & ")"
                        hncanvis = True
                        Canvi = True
                        i = i + 1
                        ' When the batch is full, the INSERT prefix is added and the statement
                        ' runs at once; then the buffer and the counter start again.
                        If i = MaxInserts And Canvi = True Then
                            SqlIns = "Insert into major(`Operacio`,`Apunt`,`Dates`,`Moneda`,`Canvi`,`Compte`,`Clau`,`Debit`,`Venciment`,`EstatOperacio`,`Usuari`,`Credit`,`NomExercici`,`CentreCost`,`Id`,`Concepte`,`Conciliat`,`DescCompte`,`Import`,`IdEmpresa`,`ContConci`,`NumAmortitzacio`,`Document`,`ImportMultiM`,`IGIValor`)Values " & SqlIns
                            con.ExecutaInsert(SqlIns)
                            SqlIns = ""
                            i = 0
                        End If
                    ElseIf rw.RowState = DataRowState.Modified Then
                        Modificat = True
                        hncanvis = True
                    End If
                Next rw

                If Modificat Then
                    ' Sets every major row of the current GlobalVars year to 'Tancat', whatever
                    ' its state, not only the rows loaded into DsMajor. The inserted rows belong
                    ' to NomExerciciNouT, which IniciTancar keeps different, so this UPDATE does
                    ' not touch them even after the first batches have run.
                    Sql = "Update major set estatOperacio='" & "Tancat" & "' Where idempresa=" & GV.GVIdEmpresa & " And NomExercici='" & TextSql(GlobalVars.GV.GVNomExercici) & "'"
                    con.ExecutaInsert(Sql)
                End If

                ' Sends the last, partial batch.
                If Canvi And SqlIns > "" Then
                    SqlIns = "Insert into major(`Operacio`,`Apunt`,`Dates`,`Moneda`,`Canvi`,`Compte`,`Clau`,`Debit`,`Venciment`,`EstatOperacio`,`Usuari`,`Credit`,`NomExercici`,`CentreCost`,`Id`,`Concepte`,`Conciliat`,`DescCompte`,`Import`,`IdEmpresa`,`ContConci`,`NumAmortitzacio`,`Document`,`ImportMultiM`,`IGIValor`)Values " & SqlIns
                    con.ExecutaInsert(SqlIns)
                End If
            Catch ex As Exception
                ' Pending changes are dropped: added rows are removed and modified rows are
                ' restored.
                DsExercici.Exercicis.RejectChanges()
                DsExercici.AcceptChanges()
                DsMajor.LlibreMajor.RejectChanges()
                DsMajor.AcceptChanges()
                hncanvis = False
            End Try
        Else
            hncanvis = False
        End If
        Return hncanvis
    End Function

    ''' <summary>
    ''' Tipus 1 gives "Null" or the value with commas turned into dots (1234,5 becomes 1234.5).
    ''' Tipus 2 gives "" for DBNull, empty text or values that can't be read as text. Otherwise it
    ''' gives the text with backslash, quote, backtick and acute accent escaped and double quotes replaced by a
    ''' space. Any other Tipus gives "".
    ''' </summary>
    Private Function NullsObj(ByVal obj As Object, ByVal Tipus As Integer) As String
        NullsObj = ""
        Try
            Select Case Tipus
                Case 1
                    If obj Is DBNull.Value Then
                        NullsObj = "Null"
                    Else
                        NullsObj = obj.ToString.Replace(",", ".")
                    End If
                Case 2
                    If obj Is DBNull.Value Then
                        NullsObj = ""
                    Else
                        Try
                            If String.IsNullOrEmpty(obj) Then
                                NullsObj = ""
                            Else
                                NullsObj = obj.ToString.Replace("\", "\\").Replace("'", "\'").Replace(Chr(34), " ").Replace(Chr(96), "\`").Replace(Chr(180), "\´")
                            End If
                        Catch ex As Exception
                            NullsObj = ""
                        End Try
                    End If
            End Select
        Catch ex As Exception
            ' Reached by unexpected errors, for example a Nothing value under type 1, whose
            ' ToString fails; the result is then "Null".
            NullsObj = "Null"
        End Try
    End Function

    ''' <summary>
    ''' Escapes text for use inside single quotes in this class's hand-built SQL. Nothing is treated
    ''' as empty.
    ''' </summary>
    Private Function TextSql(ByVal valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    ''' <summary>
    ''' Writes the pending DsExercici changes through the DTE of the latest OmplirExercicis. Returns
    ''' True only when at least one row was written. No changes, no row written or an error give
    ''' False, and an error also drops the pending changes. tancar uses this result to decide
    ''' whether to write the journal at all.
    ''' </summary>
    Private Function GuardarEx() As Boolean
        GuardarEx = False
        If DsExercici.HasChanges Then
            Try
                LProces.Text = "Guardant canvis d'exercicis."
                LProces.Refresh()
                If DTE.Update(DsExercici, "Exercicis") > 0 Then
                    DsExercici.AcceptChanges()
                    GuardarEx = True
                Else
                    GuardarEx = False
                End If
            Catch ex As Exception
                DsExercici.Exercicis.RejectChanges()
                DsExercici.AcceptChanges()
                GuardarEx = False
            End Try
        Else
            GuardarEx = False
        End If
    End Function
    ''' <summary>
    ''' Works from the grid's active year row: its DataInici goes into Dfi and its DataFinal into
    ''' DIni, and a value that cannot be read becomes today. It then selects every company year
    ''' lying within that range and marks each 'Tancat' through its own adapter. With no active row
    ''' it returns False.
    ''' </summary>
    Private Function GuardarSubEx() As Boolean
        Dim CBn As MySql.Data.MySqlClient.MySqlCommandBuilder
        Dim DsExN As New DatasetGral
        Dim DIni, Dfi As Date
        Dim DTn As MySqlDataAdapter
        Dim Sql As String = ""
        Dim i As Integer = 0
        Try
            DsExN.Exercicis.Clear()
            If Not UGExercicis.ActiveRow Is Nothing Then
                Try
                    Dfi = UGExercicis.ActiveRow.Cells("DataInici").Value
                Catch Exep As Exception
                    Dfi = Date.Today()
                End Try
                Try
                    DIni = UGExercicis.ActiveRow.Cells("DataFinal").Value
                Catch ex As Exception
                    DIni = Date.Today()
                End Try
            Else
                Return False
            End If
            ' Dates are sent as yyyy/MM/dd literals cast to date, so the query does not depend on
            ' the local date format.
            Sql = "Select * From exercicis Where IdEmpresa=" & GV.GVIdEmpresa & " And DataInici>=cast('" & Dfi.ToString("yyyy/MM/dd") & "' as date) And DataFinal<= cast('" & DIni.ToString("yyyy/MM/dd") & "' as date)"
            DTn = New MySqlDataAdapter(Sql, con.myCon)
            CBn = New MySqlCommandBuilder(DTn)
            CBn.SetAllValues = False
            DTn.Fill(DsExN, "Exercicis")
            For i = 0 To DsExN.Exercicis.Rows.Count - 1
                DsExN.Exercicis.Rows(i).Item("EstatExercici") = "Tancat"
                DsExN.Exercicis.Rows(i).EndEdit()
            Next i
            If DsExN.HasChanges Then
                Try
                    DTn.Update(DsExN, "Exercicis")
                    DsExN.AcceptChanges()
                Catch Exep As NullReferenceException
                    MsgBox(Exep.Message)
                    Me.DsExercici.Exercicis.RejectChanges()
                    Me.DsExercici.AcceptChanges()
                    Return False
                End Try
            End If
        Catch Exep As MySqlException
            Me.DsExercici.Exercicis.RejectChanges()
            Me.DsExercici.AcceptChanges()
            MsgBox("Error en sql: " & Exep.Message)
        End Try
    End Function

    ''' <summary>
    ''' Copies the new year's dates held in DTIni and DTFi into the company's configuracio row. It
    ''' then reloads the company's years into a local dataset and returns only whether that reload
    ''' found rows. connectar is used only for the reload; the UPDATE goes through con.
    ''' </summary>
    Private Function GuardarExNou(ByVal connectar As UtilitatsBD) As Boolean
        Dim CB As MySql.Data.MySqlClient.MySqlCommandBuilder
        Dim DT As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim conn As UtilitatsBD
        Dim Ds As New DatasetGral
        GuardarExNou = False
        conn = connectar
        ' The UPDATE runs before, and outside, the Try below.
        con.ExecutaInsert("Update configuracio set IniExercici='" & DTIni.Value.Date.ToString("yyyy/MM/dd") & "', FiExercici='" & DTFi.Value.Date.ToString("yyyy/MM/dd") & "' Where IdEmpresa=" & GV.GVIdEmpresa)
        Try
            LProces.Text = "Guardant exercici nou."
            LProces.Refresh()
            DT = New MySqlDataAdapter("Select * From exercicis Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa, conn.myCon)
            CB = New MySqlCommandBuilder(DT)
            CB.SetAllValues = False
            GuardarExNou = DT.Fill(Ds, "Exercicis") > 0
        Catch Exep As Exception
            GuardarExNou = False
            Exit Function
        End Try
    End Function

    ' funció que ens crearà l'apunt automatic de prepancompte
    Private Sub crearApuntResultat(ByRef ds As DatasetGral, ByVal ccConfigurat As Boolean, Optional ByVal cc As Integer = 0)
        Dim x As Integer = 0
        Dim cadenaCCenNoNull As String = ""
        Dim cadenaDescCompte As String = ""
        Dim imp2, imp4, imp6, imp7, imp8 As Decimal
        Dim iD670N, iH670N As Decimal
        imp2 = 0
        imp4 = 0
        imp6 = 0
        imp7 = 0
        imp8 = 0
        'en la cadena ccConfigurat ja evaluem si hi ha cc o no
        Dim compte7759 As Decimal = 0
        Dim estatApuntResultat As Integer = 0 '0=abstenir-se   1=addicionar  2=restar
        ' The default centre also takes rows with no CentreCost, so unassigned amounts land in it;
        ' other centres take only their own rows. Without cost centres, no filter is added and the
        ' row is tagged with the default code.
        If ccConfigurat Then
            If cc = Rutines.getCodiCentreCost() Then
                cadenaCCenNoNull = " AND (CentreCost=" & cc.ToString & " OR CentreCost IS NULL) "
            Else
                cadenaCCenNoNull = " AND (CentreCost=" & cc.ToString & ") "
            End If
        Else
            cc = Rutines.getCodiCentreCost()
        End If
        Try
            ' The description comes from the result account's own balance row, then from the new
            ' year's chart. A missing row makes Select(...)(0) throw, and the fallbacks end with
            ' an empty text.
            cadenaDescCompte = ds.Tables("TaulaSaldos").Select("Compte='" & CompteResult & "'")(0).Item("DescCompte")
            If cadenaDescCompte = "" Then cadenaDescCompte = DsTancamentGral.PlaCompte.Select("Compte='" & CompteResult & "'")(0).Item("Designacio")
        Catch ex As Exception
            cadenaDescCompte = ""
            'Segurament el problema de cadenades és que en la taula major no hi ha cap operacio amb el compte de pèrdues i guanys de resultats i per tant pot ser també del de pèrdues i guanys resultats.
            Try
                If cadenaDescCompte = "" Then cadenaDescCompte = DsTancamentGral.PlaCompte.Select("Compte='" & CompteResult & "'")(0).Item("Designacio")
            Catch ex2 As Exception
                cadenaDescCompte = ""
            End Try
        End Try
        For x = 0 To DsMon.Moneda.Rows.Count - 1
            LProces.Text = "Generant saldo del compte de resultat"
            PRellotge.Refresh()
            LProces.Refresh()

            ' Compute returns DBNull when no row matches, and the division then throws; each Catch
            ' turns that case into 0.
            Try  'Despeses
                imp2 = ds.Tables("Taulasaldos").Compute("Sum(Dbt)", "Moneda='" & DsMon.Moneda.Rows(x).Item("Id") & "' and SUBSTRING(Convert(Compte,'System.String'),1, 1)='6'" & cadenaCCenNoNull) / DsMon.Moneda.Rows(x).Item("Valor")
            Catch ex As Exception
                imp2 = 0
            End Try

            Try
                imp4 = ds.Tables("Taulasaldos").Compute("Sum(Cdt)", "Moneda='" & DsMon.Moneda.Rows(x).Item("Id") & "' and SUBSTRING(Convert(Compte,'System.String'),1, 1)='6'" & cadenaCCenNoNull) / DsMon.Moneda.Rows(x).Item("Valor")
            Catch ex As Exception
                imp4 = 0
            End Try

            Try
                imp6 = ds.Tables("Taulasaldos").Compute("Sum(Dbt)", "Moneda='" & DsMon.Moneda.Rows(x).Item("Id") & "' and SUBSTRING(Convert(Compte,'System.String'),1, 1)='7'" & cadenaCCenNoNull) / DsMon.Moneda.Rows(x).Item("Valor")
            Catch ex As Exception
                imp6 = 0
            End Try

            Try
                imp7 = ds.Tables("Taulasaldos").Compute("Sum(Cdt)", "Moneda='" & DsMon.Moneda.Rows(x).Item("Id") & "' and SUBSTRING(Convert(Compte,'System.String'),1, 1)='7'" & cadenaCCenNoNull) / DsMon.Moneda.Rows(x).Item("Valor")
            Catch ex As Exception
                imp7 = 0
            End Try

            ' imp8 collects, across currencies, (imp6 − imp7) − (imp4 − imp2), which is the net
            ' debit of groups 6 and 7. Each step is rounded to two decimals through N2 text.
            ' Example: group 6 debit 1000 and credit 200, group 7 debit 50 and credit 1500, Valor
            ' 1: (50 − 1500) − (200 − 1000) = −650.
            imp8 = (CDec(imp8.ToString("N2")) + ((imp6 - imp7) - (imp4 - imp2)).ToString("N2")).ToString("N2")

            'ara cal comprovar cada una de les monedes
            If Not CompteResult = 0 Then
                Try
                    iD670N = ds.Tables("Taulasaldos").Compute("Sum(Dbt)", "Compte='" & CompteResult & "' And Moneda='" & DsMon.Moneda.Rows(x).Item("Id") & "'" & cadenaCCenNoNull) / DsMon.Moneda.Rows(x).Item("valor")
                Catch Exep As Exception
                    iD670N = 0
                End Try
                Try
                    iH670N = ds.Tables("Taulasaldos").Compute("Sum(Cdt)", "Compte='" & CompteResult & "' And Moneda='" & DsMon.Moneda.Rows(x).Item("Id") & "'" & cadenaCCenNoNull) / DsMon.Moneda.Rows(x).Item("valor")
                Catch Exep As Exception
                    iH670N = 0
                End Try

                Try
                    compte7759 = compte7759 + (Math.Abs(iD670N) - Math.Abs(iH670N))

                    If compte7759 > 0 Then
                        estatApuntResultat = 1
                    ElseIf compte7759 < 0 Then
                        estatApuntResultat = 2
                    Else
                        estatApuntResultat = 0
                    End If
                Catch ex As Exception
                    compte7759 = 0
                End Try

            End If


        Next x

        ' With the example's −650 and no movements on the result account, a credit of 650 goes to
        ' CompteResult in currency 1 with rate 1, operation 0, dated at the new year's start;
        ' tancar numbers it later.
        If (compte7759 + imp8) > 0 Then 'Ingresem perdues
            DsMajor.LlibreMajor.Rows.Add(0, 1, DTIni.Value.ToString("dd/MM/yyyy"), 1, 1, CompteResult, clauConcepteLliure, Math.Abs(compte7759 + imp8), "", "Diari", "Obertura", Nothing, NomExerciciNouT, cc, Nothing, "Saldo Inicial", Nothing, cadenaDescCompte, Math.Abs(compte7759 + imp8), GV.GVIdEmpresa, Nothing).EndEdit()
        ElseIf (compte7759 + imp8) < 0 Then 'ingresem beneficis
            DsMajor.LlibreMajor.Rows.Add(0, 1, DTIni.Value.ToString("dd/MM/yyyy"), 1, 1, CompteResult, clauConcepteLliure, Nothing, "", "Diari", "Obertura", Math.Abs(compte7759 + imp8), NomExerciciNouT, cc, Nothing, "Saldo Inicial", Nothing, cadenaDescCompte, Math.Abs(compte7759 + imp8), GV.GVIdEmpresa, Nothing).EndEdit()
        End If
    End Sub ' crearApunts


    ''' <summary>
    ''' Turns the grouped balances from TxtSql into the new year's opening rows in DsMajor and marks
    ''' the loaded journal 'Tancat'. It adds the result row or rows first, then the copied entries
    ''' from GrupComptes, then a balance row for each remaining account, and finally, for each
    ''' foreign currency, a separate operation plus two exchange rows. Returns False when no
    ''' balances come back, on an SQL error, or without a configured result account; otherwise True.
    ''' </summary>
    Private Function CanviEstatOpIni2(ByVal TxtSql As String) As Boolean
        Dim AlgunTrobat As Boolean = True
        Dim i, j, k, MaxOp As Integer
        Dim DsTaulaSaldos As DatasetGral
        Dim DTSaldos As MySqlDataAdapter

        Dim trobat As Boolean
        Dim idx As Integer
        j = 0
        k = 0
        Dim ApsNoms As Integer = 0
        Dim ImpD, COs, imp8 As Decimal
        COs = 0
        imp8 = 0
        ImpD = 0
        idx = 0
        DsTaulaSaldos = New DatasetGral
        ' Read from the database before any row is added, so it counts only operations already
        ' saved in the new year.
        MaxOp = SelMaxOp(NomExerciciNouT)
        'Cal generar El nou apunt i actualitzar els saldos totals i de CC 
        Try
            DTSaldos = New MySqlDataAdapter(TxtSql, con.myCon)
            trobat = DTSaldos.Fill(DsTaulaSaldos, "TaulaSaldos") > 0
            If trobat Then
                AlgunTrobat = True
            Else
                Return False
            End If
        Catch Exep As MySqlException
            MsgBox("Error Sql: " & Exep.Message)
            CanviEstatOpIni2 = False
            Exit Function
        End Try

        ' fem que tots els apunts passin a tancat
        For i = 0 To DsMajor.LlibreMajor.Rows.Count - 1
            DsMajor.LlibreMajor.Rows(i).Item("EstatOperacio") = "Tancat"
            DsMajor.LlibreMajor.Rows(i).EndEdit()
        Next
        ' tots els nous apunts heretarant la informació de la configuracio
        If DsExercici.Exercicis.Select("NomExercici='" & NomExerciciNouT & "' and idempresa=" & GV.GVIdEmpresa).Length > 0 Then 'Pujar a Dates
            DTIni.Value = DsExercici.Exercicis.Select("NomExercici='" & NomExerciciNouT & "' and idempresa=" & GV.GVIdEmpresa)(0).Item("DataInici")
            DTFi.Value = DsExercici.Exercicis.Select("NomExercici='" & NomExerciciNouT & "' and idempresa=" & GV.GVIdEmpresa)(0).Item("DataFinal")
        End If

        ' Repeats the check made in IniciTancar. Returning False here, after the journal rows are
        ' already marked, sends tancar to the branch that saves only the year row.
        If Rutines.GetCompteResultat() = 0 Or (Rutines.GetIsMultiMoneda AndAlso Rutines.getComptePDC() = 0) Then 'No es pot tancar sense compte de resultats programat (ni el de tancament).
            AlgunTrobat = False
            MsgBox("No hi ha cap compte de resultat configurat no es podrà fer al tancament de l'exercici.")
            Return AlgunTrobat
        Else
            AlgunTrobat = True
        End If
        ' Saldo de CC
        If hiHaCC And Rutines.getEstatCC() And Rutines.getEstatDesglosOberturaCC() Then
            For i = 0 To DsMon.CentreCost.Rows.Count - 1
                crearApuntResultat(DsTaulaSaldos, True, DsMon.CentreCost.Rows(i).Item("Codi"))
            Next i
        Else
            crearApuntResultat(DsTaulaSaldos, False)
        End If

        Me.Refresh()

        Dim procesarGrupComptes As Boolean
        Dim grupComptesFromCC() As String
        ' ApsNoms takes the counter left by the last For loop on i: the number of cost centres in
        ' the first branch above, otherwise the number of loaded journal rows. It offsets the
        ' Apunt of the balance rows, which tancar later renumbers as operation 0.
        ApsNoms = i
        procesarGrupComptes = False
        ' When entries are to be kept, the comma-separated account prefixes from Rutines go to
        ' GrupComptes, which copies their unreconciled entries one by one. With the opening broken
        ' down by cost centre, that copy is skipped.
        If Rutines.GetConservarApunts() Then
            Try
                Dim ls As String = Rutines.getGrupComptesTancament()
                grupComptesFromCC = ls.Split(",")
                procesarGrupComptes = True
            Catch ex As Exception

                procesarGrupComptes = False
            End Try
        Else
            procesarGrupComptes = False
        End If
        Try
            If procesarGrupComptes Then
                If grupComptesFromCC.Length > 0 Then
                    If Not Rutines.getEstatDesglosOberturaCC() Then
                        GrupComptes(DsTaulaSaldos, grupComptesFromCC, MaxOp)
                    End If

                End If
            End If
        Catch ex As Exception

        End Try


        Dim nomc As String = ""

        k = 0
        Dim Moneda As Integer = 0
        ' Accounts starting with 6 or 7 and the result account itself are left out here;
        ' crearApuntResultat already included their amounts in the result row.
        For i = 0 To DsTaulaSaldos.Tables("TaulaSaldos").Rows.Count - 1
            LProces.Text = "Generant saldo inicial dels comptes."
            PRellotge.Refresh()
            LProces.Refresh()
            Try
                Try
                    Moneda = DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Moneda")
                Catch ex As Exception
                End Try

                If DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Compte").ToString.Substring(0, 1) <> "6" And DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Compte").ToString.Substring(0, 1) <> "7" Then

                    If DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Compte") <> Rutines.GetCompteResultat() Then 'Compte de resultats
                        Try
                            ' When the chart is loaded, only accounts missing from it get the
                            ' '**Compte desconegut**' prefix; when the chart is empty, every
                            ' account gets it. A text of 50 characters or more is cut to its first
                            ' 45.
                            If DsTancamentGral.PlaCompte.Rows.Count > 0 Then 'Si no és aquí és que

                                If Not DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("DescCompte") Is DBNull.Value Then
                                    nomc = "**Compte desconegut**" & DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("DescCompte")
                                    If nomc.Length >= 50 Then nomc = nomc.Substring(0, 45)
                                Else
                                    nomc = "**Compte desconegut**"
                                End If

                                If DsTancamentGral.PlaCompte.Select("Compte='" & DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Compte") & "'").Length <= 0 Then
                                    DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("DescCompte") = nomc
                                    DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).EndEdit()
                                End If
                            Else

                                If Not (DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("DescCompte") Is DBNull.Value) Then
                                    nomc = "**Compte desconegut**" & DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("DescCompte")
                                    If nomc.Length >= 50 Then nomc = nomc.Substring(0, 45)
                                Else
                                    nomc = "**Compte desconegut**"
                                End If
                                DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("DescCompte") = nomc
                                DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).EndEdit()
                            End If
                        Catch
                            Try
                                DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("DescCompte") = "**Compte desconegut**"
                                DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).EndEdit()
                            Catch ex As Exception
                            End Try
                        End Try
                        Try    'Saldo Deutor
                            ImpD = DsTaulaSaldos.Tables("Taulasaldos").Rows(i).Item("Dbt")
                        Catch Exc As Exception
                            ImpD = 0
                        End Try
                        Try    'Saldo Creditor
                            COs = DsTaulaSaldos.Tables("Taulasaldos").Rows(i).Item("Cdt")
                        Catch Exc As Exception
                            COs = 0
                        End Try

                        ''*********************** Si és cero no cal generar l'apunt *****************
                        If (ImpD - COs) = 0 Then Continue For ' Seguim amb el proxim amb un continue

                        If Not COs = ImpD Then
                            imp8 = ImpD - COs
                            ' A debit balance opens on the debit side and a credit balance on the
                            ' credit side, both as absolute values, while the later amount
                            ' argument keeps imp8's sign. Example: Dbt 1200 and Cdt 700 give a 500
                            ' debit; Dbt 100 and Cdt 900 give an 800 credit with −800.
                            If imp8 > 0 Then
                                ' Accounts whose entries GrupComptes already copied are not opened
                                ' again as a balance.
                                If procesarGrupComptes Then
                                    If MemoComptesApunts.Contains(DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Compte").ToString.Replace(" ", "")) Then
                                        Continue For
                                    End If
                                End If
                                ' The cost centre is carried only when the balances were grouped
                                ' by it.
                                If Rutines.getEstatCC() And Rutines.getEstatDesglosOberturaCC() Then
                                    DsMajor.LlibreMajor.Rows.Add(k, i + ApsNoms, DTIni.Value.ToString("dd/MM/yyyy"), DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Moneda"), DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Canvi"), DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Compte"), clauConcepteLliure, Math.Abs(imp8), "", "Diari", "Obertura", Nothing, NomExerciciNouT, DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("CentreCost"), Nothing, "Saldo Inicial", Nothing, DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("DescCompte"), imp8, GV.GVIdEmpresa, Nothing).EndEdit()
                                Else
                                    DsMajor.LlibreMajor.Rows.Add(k, i + ApsNoms, DTIni.Value.ToString("dd/MM/yyyy"), DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Moneda"), DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Canvi"), DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Compte"), clauConcepteLliure, Math.Abs(imp8), "", "Diari", "Obertura", Nothing, NomExerciciNouT, Nothing, Nothing, "Saldo Inicial", Nothing, DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("DescCompte"), imp8, GV.GVIdEmpresa, Nothing).EndEdit()
                                End If
                                AlgunTrobat = True
                            ElseIf imp8 < 0 Then 'creditamb imp8*-1
                                If procesarGrupComptes Then
                                    If MemoComptesApunts.Contains(DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Compte").ToString.Replace(" ", "")) Then
                                        Continue For
                                    End If
                                End If
                                If Rutines.getEstatCC() And Rutines.getEstatDesglosOberturaCC() Then
                                    DsMajor.LlibreMajor.Rows.Add(k, i + ApsNoms, DTIni.Value.ToString("dd/MM/yyyy"), DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Moneda"), DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Canvi"), DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Compte"), clauConcepteLliure, Nothing, "", "Diari", "Obertura", Math.Abs(imp8), NomExerciciNouT, DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("CentreCost"), Nothing, "Saldo Inicial", Nothing, DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("DescCompte"), imp8, GV.GVIdEmpresa, Nothing).EndEdit()
                                Else
                                    DsMajor.LlibreMajor.Rows.Add(k, i + ApsNoms, DTIni.Value.ToString("dd/MM/yyyy"), DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Moneda"), DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Canvi"), DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("Compte"), clauConcepteLliure, Nothing, "", "Diari", "Obertura", Math.Abs(imp8), NomExerciciNouT, Nothing, Nothing, "Saldo Inicial", Nothing, DsTaulaSaldos.Tables("TaulaSaldos").Rows(i).Item("DescCompte"), imp8, GV.GVIdEmpresa, Nothing).EndEdit()
                                End If
                                AlgunTrobat = True
                            End If ' fi terme central
                            'cas del terme central
                        End If ' igualtat de terme central
                    End If
                End If ' Grups 6 o 7
            Catch ex As Exception
            End Try
        Next

        ' One past the highest saved operation of the new year. Each foreign currency below takes
        ' the next operation number from here.
        MaxOp = SelMaxOp(NomExerciciNouT) + 1
        imp8 = 0
        'Generar compter de resultats

        Dim fila() As DataRow
        Dim ix As DataRow
        Dim cntAps As Integer = 0
        Dim id670Dinar As Decimal = 0
        Dim CompteValor As Integer = 0
        Try
            ' Exchange-difference accounts are built from this code; it is 668000 when none is
            ' configured or Rutines fails.
            CompteValor = Rutines.getComptePDC
            If CompteValor = 0 Then CompteValor = 668000
        Catch ex As Exception
            CompteValor = 668000
        End Try
        Dim ResultatN As Decimal = 0

        For idx = 0 To DsMon.Moneda.Rows.Count - 1 'hauria de filtrar la fila 1 que és la moneda natural.
            If DsMon.Moneda.Rows(idx).Item("Id") <> 1 Then 'a partir de les altres fer amb moneda.
                ' All new-year rows in this currency move to operation MaxOp with consecutive
                ' apunts. ResultatN sums debit minus credit, rounded to two decimals; a missing
                ' debit or credit leaves it unchanged.
                fila = DsMajor.LlibreMajor.Select("NomExercici='" & NomExerciciNouT & "' and moneda='" & DsMon.Moneda.Rows(idx).Item("Id") & "'", "")
                For Each ix In fila
                    ApsNoms = ApsNoms + 1
                    ix.Item("Operacio") = MaxOp
                    ix.Item("Apunt") = ApsNoms
                    ix.EndEdit()

                    ' fer el sumatori
                    Try
                        ResultatN = CDec(ResultatN.ToString("N2")) + CDec(ix.Item("Debit")).ToString("N2")
                    Catch Exep As Exception
                    End Try
                    Try
                        ResultatN = CDec(ResultatN.ToString("N2")) - CDec(ix.Item("credit")).ToString("N2")
                    Catch Exep As Exception
                    End Try
                    id670Dinar = ResultatN
                Next
                If DsMajor.LlibreMajor.Select("NomExercici='" & NomExerciciNouT & "' and moneda='" & DsMon.Moneda.Rows(idx).Item("Id") & "'", "").Length > 0 Then
                    Dim CCNet As String = "0"
                    Try
                        CCNet = Rutines.getCodiCentreCost
                    Catch ex As Exception
                    End Try

                    Try
                        ' The balancing row, in the same currency, goes on CompteValor followed by
                        ' '01' (66800001 with the default) on the opposite side, so the operation
                        ' nets to zero. Example: debit 300 and credit 100 give ResultatN 200 and a
                        ' credit of 200.
                        If ResultatN < 0 Then
                            DsMajor.LlibreMajor.Rows.Add(MaxOp, idx + ApsNoms, DTIni.Value.ToString("dd/MM/yyyy"), DsMon.Moneda.Rows(idx).Item("Id"), DsMon.Moneda.Rows(idx).Item("Valor"), CompteValor.ToString & "01", clauConcepteLliure, Math.Abs(ResultatN), "", "Diari", "Obertura", Nothing, NomExerciciNouT, CCNet, Nothing, "Saldo Inicial", Nothing, "Compte de perdues i guanys de canvi", ResultatN, GV.GVIdEmpresa, Nothing).EndEdit()
                        Else
                            DsMajor.LlibreMajor.Rows.Add(MaxOp, idx + ApsNoms, DTIni.Value.ToString("dd/MM/yyyy"), DsMon.Moneda.Rows(idx).Item("Id"), DsMon.Moneda.Rows(idx).Item("Valor"), CompteValor.ToString & "01", clauConcepteLliure, Nothing, "", "Diari", "Obertura", Math.Abs(ResultatN), NomExerciciNouT, CCNet, Nothing, "Saldo Inicial", Nothing, "Compte de perdues i guanys de canvi", ResultatN, GV.GVIdEmpresa, Nothing).EndEdit()
                        End If
                    Catch ex As Exception
                    End Try

                    '**************************UTILITZAR PER A TANCAMENT AUTOMÀTIC A CERO EN DINARS **************************
                    cntAps = DsMajor.LlibreMajor.Compute("Max(Apunt)", "Operacio=0 and nomexercici='" & NomExerciciNouT & "'") + 1
                    ResultatN = CDec(ResultatN / DsMon.Moneda.Rows(idx).Item("Valor")).ToString("N2")
                    Try
                        If ResultatN > 0 Then
                            DsMajor.LlibreMajor.Rows.Add(0, cntAps, DTIni.Value.ToString("dd/MM/yyyy"), 1, DsMon.Moneda.Rows(idx).Item("Valor"), CompteValor.ToString & "0" & DsMon.Moneda.Rows(idx).Item("Id").ToString, clauConcepteLliure, Math.Abs(ResultatN), "", "Diari", "Obertura", Nothing, NomExerciciNouT, CCNet, Nothing, "Saldo Inicial", Nothing, "Compte de perdues i guanys de canvi", ResultatN, GV.GVIdEmpresa, Nothing).EndEdit()

                        Else
                            DsMajor.LlibreMajor.Rows.Add(0, cntAps, DTIni.Value.ToString("dd/MM/yyyy"), 1, DsMon.Moneda.Rows(idx).Item("Valor"), CompteValor.ToString & "0" & DsMon.Moneda.Rows(idx).Item("Id").ToString, clauConcepteLliure, Nothing, "", "Diari", "Obertura", Math.Abs(ResultatN), NomExerciciNouT, CCNet, Nothing, "Saldo Inicial", Nothing, "Compte de perdues i guanys de canvi", ResultatN, GV.GVIdEmpresa, Nothing).EndEdit()
                        End If
                    Catch ex As Exception
                    End Try

                    ' The per-currency totals reset, and the next currency gets the next operation
                    ' number.
                    id670Dinar = 0
                    ResultatN = 0
                    ApsNoms = 0
                    MaxOp = MaxOp + 1
                End If
            End If

        Next
        Me.Refresh()
        ' Emptied so the next closing starts with no accounts marked as copied.
        MemoComptesApunts = ""
        Return AlgunTrobat
    End Function

    ''' <summary>
    ''' Marks the year with this IdExercici 'Tancat' in DsExercici only; GuardarEx writes the
    ''' change. An id of 0 leaves everything unchanged.
    ''' </summary>
    Private Sub CanviEstat(ByVal idExercici As Integer)

        If idExercici <> 0 Then
            LProces.Text = "Canviant estat d'exercici."
            LProces.Refresh()
            DsExercici.Exercicis.FindByIdExercici(idExercici).Item("EstatExercici") = "Tancat"
            DsExercici.Exercicis.FindByIdExercici(idExercici).EndEdit()
        End If

    End Sub

    ''' <summary>
    ''' For each prefix in GC that exists in the new year's chart (commas and dots are removed for
    ''' that check), takes the TaulaSaldos accounts starting with it. For each such account, it
    ''' copies every unreconciled entry of the current year, whatever its state, into DsMajor as a
    ''' new-year row. MemoComptesApunts records the account, so later rows of the same account
    ''' (another currency or centre) are skipped here and in the balance loop.
    ''' </summary>
    Private Function GrupComptes(ByRef DSG As DatasetGral, ByRef GC() As String, ByVal MaxOp As Integer) As Boolean
        Dim DTMajor As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim Ds As DatasetGral
        Dim Trobat As Boolean = False
        Dim Concepte As String = ""
        Dim j As Integer
        Dim MonSeleccionada As Integer = 0
        Ds = New DatasetGral
        For Each Fila As String In GC
            If Not String.IsNullOrEmpty(Fila) Then
                If DsTancamentGral.PlaCompte.Select("Compte='" & Fila.Replace(",", "").Replace(".", "") & "'").Length > 0 Then
                    Dim SelectDs() As DataRow
                    Dim ss As DataRow
                    ' Like matches by prefix, so '43' takes 430, 4300 and so on.
                    SelectDs = DSG.Tables("TaulaSaldos").Select("Compte Like'" & Fila & "%'")
                    For Each ss In SelectDs
                        If Array.IndexOf(MemoComptesApunts.Split(","c), ss("compte").ToString) >= 0 Then Continue For
                        Try
                            ' Emptied before each account so that the previous account's rows are
                            ' not added again.
                            Ds.Clear()
                        Catch Exep As Exception
                        End Try

                        Try
                            DTMajor = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * from major where (idempresa=" & GV.GVIdEmpresa & " And NomExercici=@exercici)" & " and (cast(Compte as char) LIKE @compte) and (Conciliat is null or conciliat='')", con.myCon)
                            DTMajor.SelectCommand.Parameters.AddWithValue("@exercici", If(GV.GVNomExercici, ""))
                            ' The database LIKE also matches by prefix, on the account's full
                            ' code.
                            DTMajor.SelectCommand.Parameters.AddWithValue("@compte", ss("compte").ToString & "%")
                            If MemoComptesApunts = "" Then
                                MemoComptesApunts = ss("compte")
                            Else
                                MemoComptesApunts = MemoComptesApunts & "," & ss("compte")
                            End If

                            If DTMajor.Fill(Ds, "LlibreMajor") > 0 Then
                                For Each f As DataRow In Ds.LlibreMajor.Rows
                                    Concepte = f("Concepte") & " " & f("Dates").ToString
                                    Try
                                        MonSeleccionada = ss("Moneda")
                                    Catch ex As Exception
                                    End Try

                                    ' Each copy keeps the original's apunt, currency, rate,
                                    ' account, key, debit and credit, but is dated at the new
                                    ' year's start and gets operation j, which stays 0, so tancar
                                    ' renumbers it. The concept gets the original date appended
                                    ' only when the result stays under 50 characters.
                                    DsMajor.LlibreMajor.Rows.Add(j, f("Apunt"), DTIni.Value.ToString("dd/MM/yyyy"), f("Moneda"), f("Canvi"), f("Compte"), f("Clau"), f("Debit"), Nothing, "Diari", "Obertura", f("Credit"), NomExerciciNouT, Nothing, Nothing, IIf(Concepte.Length < 50, Concepte, f("Concepte")), Nothing, f("DescCompte"), f("Import"), f("IdEmpresa"), Nothing)
                                Next
                            End If
                        Catch ex As Exception
                        End Try
                    Next
                End If
            End If
        Next
    End Function

    Private Sub BTAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTAjuda.Click
        ' Opens the help text for this form without blocking it.
        Dim Fref As New AjudaRef.ReferenciaAplicacio("Tancament.RTF")
        Fref.Show()
    End Sub

    Private Sub BTTancar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTancar.Click
        ' Runs IniciTancar and the closing again; the checks in Tancament_Shown are not repeated.
        IniciTancar()
    End Sub

End Class
