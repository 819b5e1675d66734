' Reopens the closed fiscal year just before the current one for the company held in GV. When
' shown, the form hides itself and loads two lists into DsGralObrirExer: closed years other than
' the current one, and open years. It continues to obrirExerOberts only if both lists have rows.
' That routine asks for user validation and checks both years' states. It then loads the current
' year's ledger rows, unreconciles and deletes the opening-operation rows, and finally marks the
' previous year open and its ledger rows 'Diari'. The state shared between these steps is con from
' passarCon, the dtOp/CbOp adapter pair built in omplirDsMajor and later used by GuardarOp, and
' the EliminarOp0 flag.
Imports ClassesBd
Imports MySql.Data.MySqlClient
Imports GlobalVars
Public Class ObrirExercici
    ''' <summary>
    ''' Every query runs on con.myCon, so passarCon must be called before the form is shown.
    ''' </summary>
    Dim con As UtilitatsBD
    ''' <summary>
    ''' Built by omplirDsMajor over the ledger query; GuardarOp reuses it to write LlibreMajor back,
    ''' with CbOp supplying the generated update commands.
    ''' </summary>
    Private dtOp As MySqlDataAdapter
    Private CbOp As MySqlCommandBuilder
    Private dt As MySqlDataAdapter
    ''' <summary>
    ''' Set after the DELETE of opening operations: True if it ran without error. GuardarOp falls
    ''' back on it when there is nothing to save or the save throws.
    ''' </summary>
    Dim EliminarOp0 As Boolean = False

    Sub New()
        InitializeComponent()
    End Sub
    Sub passarCon(ByVal connectar As UtilitatsBD)
        con = connectar
    End Sub
    ''' <summary>
    ''' Hiding first keeps the empty form out of sight while the checks run. Each failing check
    ''' shows a message and closes the form without touching the database.
    ''' </summary>
    Private Sub ObrirExercici_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.Hide()

        If OmplirDSExercici() = False Then
            MsgBox("No hi ha exercicis per obrir en aquesta empresa")
            Me.Close()
        Else
            If OmplirDsExercicisOberts() = False Then
                MsgBox("No hi ha exercicis oberts en aquesta empresa")
                Me.Close()
            Else
                obrirExerOberts()
            End If
        End If
    End Sub
    Private Function OmplirDSExercici() As Boolean
        Dim Res As Boolean = False
        'Omplir ds cont
        Try
            ' The current year's name is excluded, so a company whose only closed year is the
            ' current one gets the "no years to open" message.
            Dim cmd As New MySqlCommand("SELECT * FROM exercicis WHERE EstatExercici='Tancat' AND IdEmpresa=@IdEmpresa" & _
                                        " AND NomExercici<>@NomExercici", con.myCon)
            cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            cmd.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            dt = New MySqlDataAdapter(cmd)
            ' Fill returns the number of rows added, so the function is True only if at least one
            ' closed year was found; any exception yields False.
            Res = (dt.Fill(DsGralObrirExer, "Exercicis") > 0)
        Catch ex As Exception
            Res = False
        End Try
        OmplirDSExercici = Res
    End Function
    Private Function OmplirDsExercicisOberts() As Boolean
        Dim Res As Boolean = False
        'Omplir ds cont
        Try
            Dim cmd As New MySqlCommand("SELECT * FROM exercicis WHERE EstatExercici='Obert' AND IdEmpresa=@IdEmpresa", _
                                        con.myCon)
            cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            dt = New MySqlDataAdapter(cmd)
            ' Loads into a separate table, ExercicisOberts, which the EsExerObert and
            ' EsMaxExerObert lookups read.
            Res = (dt.Fill(DsGralObrirExer, "ExercicisOberts") > 0)
        Catch ex As Exception
            Res = False
        End Try
        OmplirDsExercicisOberts = Res
    End Function
    Private Function EsExerObert() As Boolean
        Lproces.Text = "Comprovant exercici actual"
        Lproces.Refresh()
        Me.Refresh()
        Dim Res As Boolean = False
        Try
            ' Quotes are doubled for the DataTable filter, so a name like A'B becomes
            ' NomExercici='A''B'. A filter error counts as not open.
            Res = (DsGralObrirExer.Tables("ExercicisOberts").Select("NomExercici='" & CStr(GV.GVNomExercici).Replace("'", "''") & "'", "").Length > 0)
        Catch ex As Exception
            Res = False
        End Try
        EsExerObert = Res
    End Function
    Private Function EsMaxExerObert() As Boolean
        Dim Res As Boolean = False
        Try
            If EsExerObert Then
                ' Compares the highest IdExercici among all open years with the highest among rows
                ' named like the current year. With open ids 5 and 7 and the current year at 7,
                ' this gives 7 = 7, which is True; with the current year at 5 it is False.
                Res = (DsGralObrirExer.Tables("ExercicisOberts").Compute("Max(IdExercici)", "") = DsGralObrirExer.Tables("ExercicisOberts").Compute("Max(IdExercici)", "NomExercici='" & CStr(GV.GVNomExercici).Replace("'", "''") & "'"))
            Else
                Res = False
            End If
        Catch ex As Exception
            Res = False
        End Try
        EsMaxExerObert = Res
    End Function
    Private Function omplirDsMajor(ByVal txtSql As String) As Boolean
        Dim Res As Boolean = False
        ' Clearing first stops rows from an earlier fill from piling up in LlibreMajor. txtSql
        ' must use exactly the @IdEmpresa and @NomExercici parameters.
        DsGralObrirExer.LlibreMajor.Clear()
        Try
            dtOp = New MySqlDataAdapter(txtSql, con.myCon)
            dtOp.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            dtOp.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            CbOp = New MySqlCommandBuilder(dtOp)
            CbOp.SetAllValues = False
            Res = (dtOp.Fill(DsGralObrirExer, "LlibreMajor") > 0)
        Catch ex As Exception
            Res = False
        End Try
        omplirDsMajor = Res
    End Function
    ''' <summary>
    ''' Sums debit minus credit over reconciled rows of one account and reconciliation counter in
    ''' the current year, counting NULL amounts as 0. If the query throws, or SUM yields NULL and
    ''' the conversion fails, valor stays 0 and the result is True.
    ''' </summary>
    Private Function quadraContConci(ByVal compte As Integer, ByVal contConci As Integer) As Boolean
        Dim auxDs As New DsAux
        Dim txtSql As String = "SELECT SUM(IFNULL(Debit,0))-SUM(IFNULL(Credit,0)) AS Valor FROM major WHERE IdEmpresa=@IdEmpresa" & _
            " AND NomExercici=@NomExercici AND Compte=@Compte AND ContConci=@ContConci" & _
            " AND (Conciliat IS NOT NULL AND Conciliat<>'')"
        Dim dtAux As MySqlDataAdapter
        Dim valor As Double = 0
        Try
            'fer consulta i obtenir resultat
            Dim cmd As New MySqlCommand(txtSql, con.myCon)
            cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            cmd.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            cmd.Parameters.AddWithValue("@Compte", compte)
            cmd.Parameters.AddWithValue("@ContConci", contConci)
            dtAux = New MySqlDataAdapter(cmd)
            dtAux.Fill(auxDs, "Aux1")
            valor = auxDs.Aux1.Rows(0)("Valor")
        Catch ex As MySql.Data.MySqlClient.MySqlException
        Catch ex As Exception
        End Try
        ' Rounding to cents absorbs floating error: debits 100.00 and credits 100.004 give -0.004,
        ' which rounds to 0, so the result is True.
        quadraContConci = (Math.Round(valor, 2) = 0)
    End Function
    ''' <summary>
    ''' Updates the database directly, not through the dataset, so the LlibreMajor rows in memory
    ''' keep their old Conciliat values. A failed UPDATE is ignored and the loop moves on.
    ''' </summary>
    Private Sub DesconciliarComptes()
        Dim i As Integer = 0
        Lproces.Text = "Desconciliant comptes de les operacions d'obertura"
        Lproces.Refresh() : Me.Refresh()
        ' Opening rows are those with Operacio 0 or created by user 'Obertura'; only those
        ' carrying a non-empty reconciliation mark are processed.
        Dim selDesconc() As DataRow = DsGralObrirExer.LlibreMajor.Select("(Operacio=0 OR Usuari='Obertura') AND (Conciliat IS NOT NULL AND Conciliat<>'')", "")
        For Each DRow As DataRow In selDesconc
            ' If the reconciled group balances, only that account-and-counter group is cleared.
            ' Otherwise every reconciliation mark of the account in the current year is removed.
            If quadraContConci(CInt(DRow("Compte")), CInt(DRow("ContConci"))) Then
                Try
                    Dim cmd As MySqlCommand = NovaOrdre("UPDATE major SET Conciliat=NULL,ContConci=NULL WHERE IdEmpresa=@IdEmpresa" & _
                                               " AND NomExercici=@NomExercici AND Compte=@Compte AND ContConci=@ContConci", GV.GVNomExercici)
                    cmd.Parameters.AddWithValue("@Compte", DRow("Compte"))
                    cmd.Parameters.AddWithValue("@ContConci", DRow("ContConci"))
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    'No passes res
                End Try
            Else
                Try
                    Dim cmd As MySqlCommand = NovaOrdre("UPDATE major SET Conciliat=NULL,ContConci=NULL WHERE IdEmpresa=@IdEmpresa" & _
                                                               " AND NomExercici=@NomExercici AND Compte=@Compte", GV.GVNomExercici)
                    cmd.Parameters.AddWithValue("@Compte", DRow("Compte"))
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    'No passes res
                End Try
            End If
        Next
    End Sub
    Private Function NovaOrdre(ByVal txtSql As String, ByVal exercici As String) As MySqlCommand
        Dim cmd As New MySqlCommand(txtSql, con.myCon)
        cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        cmd.Parameters.AddWithValue("@NomExercici", exercici)
        Return cmd
    End Function
    ''' <summary>
    ''' Returns the year with the latest start date before the given year's start. For years
    ''' starting in 2022 and 2023, passing the 2024 year returns the 2023 one. If there is none, or
    ''' on error, it returns an empty string.
    ''' </summary>
    Private Function getExerciciAnterior(ByVal exercici As String) As String
        Dim cmd As MySqlCommand
        Dim txtSql As String = "select nomExercici from exercicis where idEmpresa = @IdEmpresa and dataInici < (select dataInici from exercicis where idEmpresa = @IdEmpresa" & _
            " and nomExercici = @NomExercici) order by dataInici desc limit 1"

        cmd = New MySqlCommand(txtSql, con.myCon)
        cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        cmd.Parameters.AddWithValue("@NomExercici", exercici)
        Dim r As Object
        Try
            r = cmd.ExecuteScalar
            If r Is Nothing OrElse IsDBNull(r) Then
                getExerciciAnterior = ""
                Exit Function
            End If
            getExerciciAnterior = r
            Exit Function
        Catch ex As Exception
            getExerciciAnterior = ""
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' True only when the stored state is exactly "Obert"; a missing row, NULL or query error gives
    ''' False.
    ''' </summary>
    Private Function exerciciObert(ByVal exercici As String) As Boolean
        Dim cmd As MySqlCommand
        Dim txtSql As String = "select EstatExercici from exercicis where idEmpresa = @IdEmpresa" & _
            " and nomExercici = @NomExercici"
        cmd = New MySqlCommand(txtSql, con.myCon)
        cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        cmd.Parameters.AddWithValue("@NomExercici", exercici)
        Dim r As Object
        Dim estat As String
        Try
            r = cmd.ExecuteScalar
            If r Is Nothing OrElse IsDBNull(r) Then
                exerciciObert = False
                Exit Function
            End If
            estat = r
            exerciciObert = (estat = "Obert")
            Exit Function
        Catch ex As Exception
            exerciciObert = False
            Exit Function
        End Try
    End Function
    Private Sub obrirExerOberts()
        Dim exerciciActual As String = GV.GVNomExercici
        Dim exerciciAObrir As String = getExerciciAnterior(exerciciActual)
        ' The "Retroces" validation comes before any database change. Any result other than OK
        ' aborts.
        Dim FormVal As New ValidacioUsrTasques.UsrValidacio(con, "", "Retroces")
        Dim resVal As Windows.Forms.DialogResult = FormVal.ShowDialog
        FormVal.Dispose()
        If resVal <> Windows.Forms.DialogResult.OK Then
            MsgBox("Validació incorrecta, no s'ha obert cap exercici")
            Me.Close()
            Exit Sub
        End If
        If exerciciObert(exerciciActual) = False Then
            MsgBox("L'exercici ACTUAL " & exerciciActual & " està TANCAT !!!", vbOKOnly & vbExclamation, "Atenció")
            Me.Close()
            Exit Sub
        End If
        If exerciciAObrir = "" Then
            MsgBox("No hi ha cap exercici anterior per obrir", vbOKOnly & vbExclamation, "Atenció")
            Me.Close()
            Exit Sub
        End If
        If exerciciObert(exerciciAObrir) Then
            MsgBox("L'exercici ANTERIOR " & exerciciAObrir & " ja està OBERT !!!", vbOKOnly & vbExclamation, "Atenció")
            Me.Close()
            Exit Sub
        End If
        'Carregar taula major per desconciliar
        If omplirDsMajor("SELECT * FROM major WHERE IdEmpresa=@IdEmpresa" & _
                         " And NomExercici=@NomExercici") Then
            ' Runs only when the current year has ledger rows. The unreconciling must come before
            ' the DELETE below so that accounts matched against opening rows lose those marks
            ' first.
            DesconciliarComptes()
            'Esborrar operacio 0 ja que l'exercici anterior s'obre i no cal traspasar-lo
            Try
                ' Removes the current year's opening rows, since the previous year becomes open
                ' again. EliminarOp0 records whether this succeeded.
                NovaOrdre("DELETE FROM major WHERE IdEmpresa=@IdEmpresa" & _
                                  " AND NomExercici=@NomExercici AND (Operacio=0 OR Usuari='Obertura')", GV.GVNomExercici).ExecuteNonQuery()
                EliminarOp0 = True
            Catch ex As Exception
                EliminarOp0 = False
            End Try


            ' The unreconciling and the DELETE have already run by this point. A False result only
            ' stops the state changes for the previous year.
            If GuardarOp() = False Then
                MsgBox("No es pot obrir el penúltim exercici")
                Me.Close()
                Exit Sub
            End If
            'i obrir l'exercici anterior
            Lproces.Text = "Actualitzant operacions exercici a obrir"
            Lproces.Refresh() : Me.Refresh()
            ' Sets the previous year open and returns all its ledger rows to 'Diari'. Each command
            ' throws on error, and nothing here catches it.
            NovaOrdre("Update exercicis set EstatExercici='Obert' Where idempresa=@IdEmpresa" & _
                            " And NomExercici=@NomExercici", exerciciAObrir).ExecuteNonQuery()
            Lproces.Text = "Actualitzant taula d'exercicis"
            Lproces.Refresh() : Me.Refresh()
            NovaOrdre("Update major set EstatOperacio='Diari' Where idempresa=@IdEmpresa" & _
                             " And NomExercici=@NomExercici", exerciciAObrir).ExecuteNonQuery()
            Lproces.Text = "Fi"
            Lproces.Refresh()

            ' Deletes the previous year's rows in periodes once it is open again.
            NovaOrdre("delete from periodes Where idempresa=@IdEmpresa" & _
                            " And NomExercici=@NomExercici", exerciciAObrir).ExecuteNonQuery()
            Me.Refresh()
            MsgBox("Operacio realitzada correctament")
            Me.Close()
        Else
            'Obrir exercici i actualitzar operacions
            NovaOrdre("Update exercicis set EstatExercici='Obert' Where idempresa=@IdEmpresa" & _
                              " And NomExercici=@NomExercici", exerciciAObrir).ExecuteNonQuery()
            ' With the preceding update, this is the path when the current year has no ledger rows
            ' or loading fails: the previous year is opened with no unreconciling, deleting or
            ' period cleanup.
            NovaOrdre("Update major set EstatOperacio='Diari' Where idempresa=@IdEmpresa" & _
                              " And NomExercici=@NomExercici", exerciciAObrir).ExecuteNonQuery()
            MsgBox("Operacio realitzada correctament")
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Writes pending LlibreMajor edits back through dtOp. In the shown flow nothing edits the
    ''' loaded rows, so the result usually comes from EliminarOp0.
    ''' </summary>
    Private Function GuardarOp() As Boolean
        Dim res As Boolean = False
        Lproces.Text = "Guardant canvis en taula major per operació 0"
        Lproces.Refresh()
        Me.Refresh()

        Try
            If DsGralObrirExer.HasChanges Then
                dtOp.Update(DsGralObrirExer, "LlibreMajor")
                DsGralObrirExer.LlibreMajor.AcceptChanges()
                res = True
            Else
                res = EliminarOp0
            End If
        Catch ex As Exception
            res = EliminarOp0
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Finds the latest DataFinal among the company's closed years, then returns the name of the
    ''' row with that date, formatted yyyy/MM/dd. With no closed rows, Compute gives DBNull, CDate
    ''' throws and the result is an empty string.
    ''' </summary>
    Private Function SelExerciciTancat() As String
        Dim Retorno As String = ""
        Try
            Retorno = DsGralObrirExer.Exercicis.Select("DataFinal='" & CDate(DsGralObrirExer.Exercicis.Compute("Max(DataFinal)", "EstatExercici='Tancat' AND IdEmpresa=" & GV.GVIdEmpresa)).ToString("yyyy/MM/dd") & "' AND (IdEmpresa=" & GV.GVIdEmpresa & ")", "")(0).Item("NomExercici")
        Catch ex As Exception
            Retorno = ""
        End Try
        Return Retorno
    End Function
End Class
