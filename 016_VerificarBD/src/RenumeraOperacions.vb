' Renumbers the operation numbers of the ledger (major) and due-date (venciment) rows for the
' current company and exercise so that they run consecutively in date order. Accept first loads
' one summary row per operation, sorted by date, and then takes an in-memory snapshot of every
' major and venciment row. It then sends UPDATE statements that pick out rows by Id, using the
' snapshot's old operation numbers. The snapshot must be taken before any update, because each
' update changes Operacio in the database while the lookups still need the old values.
Option Explicit On
Public Class RenumeraOperacions
    Dim Rutina As ClassesBd.RutinesUtilitaris
    Dim con As ClassesBd.UtilitatsBD
    Dim DtGral As MySql.Data.MySqlClient.MySqlDataAdapter
    Dim dtMIni As MySql.Data.MySqlClient.MySqlDataAdapter
    ''' <summary>
    ''' dsMIni and dsVIni hold the rows as they were before renumbering, and RetornarId and
    ''' RetornarIdVenc read the old Operacio values from them.
    ''' </summary>
    Dim dsMIni As DSVerificarBD = New DSVerificarBD
    Dim dtVIni As MySql.Data.MySqlClient.MySqlDataAdapter
    Dim dsVIni As DSVerificarBD = New DSVerificarBD
    Dim CarregaInicialOk As Boolean = False

    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD)
        InitializeComponent()
        con = connectar
        Rutina = New ClassesBd.RutinesUtilitaris(connectar)
    End Sub

    Private Sub bAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAccept.Click
        ' The wait icon is loaded from the Logos folder beside the executable, and a missing file
        ' only leaves the image empty.
        Dim FitxerIcona = My.Application.Info.DirectoryPath & "\Logos\espera.gif"
        Try
            Me.ImgRellotge.Image = Image.FromFile(FitxerIcona)
        Catch ex As Exception
            'No exisiteix la imatge
        End Try
        RenumOpes()
    End Sub
    Private Sub RenumOpes()
        ' The buttons are hidden and the form is repainted because the work below runs on the UI
        ' thread and blocks it until it ends.
        Label1.Visible = False
        ImgRellotge.Visible = True
        lEspera.Visible = True
        bAccept.Visible = False
        bCancel.Visible = False
        Me.Refresh()
        ImgRellotge.Refresh()
        Dim validarValor As New ValidacioUsrTasques.UsrValidacio(con)

        If OmplirDSGrup2() = False Then
            MsgBox("No es poden renumerar les operacions")
            Exit Sub
        End If
        ' The snapshot must be complete before RenumerarOperacions runs, and a failed load stops
        ' the process before any row is changed.
        omplirdsMajorInicial()
        If CarregaInicialOk = False Then
            MsgBox("No es poden renumerar les operacions")
            Exit Sub
        End If
        RenumerarOperacions()

        ' The snapshots are emptied to free memory, and any error while doing so is ignored.
        Try
            dsMIni.Major.Clear()
            dsVIni.Venciment.Clear()
        Catch ex As Exception

        End Try
        Label1.Text = "Procés acabat"
        Label1.Visible = True
        ImgRellotge.Visible = False
        lEspera.Visible = False
        ' bCancel is reused as the closing button once the process has finished.
        bCancel.Text = "Acceptar"
        bCancel.Visible = True
        Me.Refresh()
    End Sub
    Private Function OmplirDSGrup2() As Boolean
        Try
            ' The previous results are cleared so that Fill does not add rows to them.
            DsVerificaMajor.Tables("MajorAgrupat2").Clear()
        Catch ex As Exception
        End Try
        Try
            ' Dates are stored as dd/mm/yyyy text, so the substrings rebuild them as yyyy/mm/dd
            ' for chronological sorting, and '05/03/2024' becomes '2024/03/05'. Operations on the
            ' same date keep their old relative order.
            DtGral = New MySql.Data.MySqlClient.MySqlDataAdapter("Select Sum(coalesce(debit,0))-sum(coalesce(credit,0)) as Total,operacio,estatoperacio,compte from major Where idempresa=" & GlobalVars.GV.GVIdEmpresa & " and nomexercici=@nomExercici GROUP BY operacio ORDER BY cast(concat(substring(dates,7,4),'/',substring(dates,4,2),'/',substring(dates,1,2)) as date) ASC, operacio ASC", con.myCon)
            DtGral.SelectCommand.Parameters.AddWithValue("@nomExercici", GlobalVars.GV.GVNomExercici)
            If DtGral.Fill(DsVerificaMajor, "MajorAgrupat2") > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Sub omplirdsMajorInicial()
        Try
            dsMIni.EnforceConstraints = False
            dsMIni.Major.Clear()
            dsVIni.EnforceConstraints = False
            dsVIni.Venciment.Clear()
        Catch ex As Exception
        End Try
        Try
            dtMIni = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * from major Where idempresa=" & GlobalVars.GV.GVIdEmpresa & " AND NomExercici=@nomExercici", con.myCon)
            dtMIni.SelectCommand.Parameters.AddWithValue("@nomExercici", GlobalVars.GV.GVNomExercici)
            dtMIni.Fill(dsMIni, "Major")
            dtVIni = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * from venciment Where idempresa=" & GlobalVars.GV.GVIdEmpresa & " AND NomExercici=@nomExercici", con.myCon)
            dtVIni.SelectCommand.Parameters.AddWithValue("@nomExercici", GlobalVars.GV.GVNomExercici)
            dtVIni.Fill(dsVIni, "Venciment")
            ' This is set only when both fills succeed.
            CarregaInicialOk = True
        Catch ex As Exception
            CarregaInicialOk = False

        End Try

    End Sub

    Private Function NomExerciciSql() As String
        ' The exercise name is escaped for use inside a quoted SQL literal, and Nothing becomes an
        ' empty name.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(GlobalVars.GV.GVNomExercici, ""))
    End Function

    Private Sub RenumerarOperacions()
        ' If the smallest old number is 0, the new numbers start at 0, and otherwise at 1. For
        ' example, groups numbered 7, 3 and 12 in date order become 1, 2 and 3.
        If DsVerificaMajor.Tables("MajorAgrupat2").Compute("Min(Operacio)", "") = 0 Then
            For i As Integer = 0 To DsVerificaMajor.Tables("MajorAgrupat2").Rows.Count - 1
                ' Rows are matched by Id rather than by Operacio, so a row that has already
                ' received a new number is not caught again when old and new numbers overlap. For
                ' example, swapping operations 1 and 2 would otherwise merge them.
                con.ExecutaInsert("Update major set Operacio=" & i & " Where (idempresa=" & GlobalVars.GV.GVIdEmpresa & " And nomExercici='" & NomExerciciSql() & "') And " & RetornarId(CInt(DsVerificaMajor.Tables("MajorAgrupat2").Rows(i)("Operacio"))))
                Dim filtreVenc As String = RetornarIdVenc(CInt(DsVerificaMajor.Tables("MajorAgrupat2").Rows(i)("Operacio")))
                ' " () " is the result when an operation has no venciment rows, and sending it
                ' would leave an empty condition in the WHERE clause.
                If filtreVenc <> " () " Then
                    con.ExecutaInsert("Update venciment set Operacio=" & i & " Where (idempresa=" & GlobalVars.GV.GVIdEmpresa & " And nomExercici='" & NomExerciciSql() & "') And " & filtreVenc)
                End If
            Next
        Else
            For i As Integer = 0 To DsVerificaMajor.Tables("MajorAgrupat2").Rows.Count - 1
                Dim filtreVenc As String = RetornarIdVenc(CInt(DsVerificaMajor.Tables("MajorAgrupat2").Rows(i)("Operacio")))
                If filtreVenc <> " () " Then
                    con.ExecutaInsert("Update venciment set Operacio=" & i + 1 & " Where (idempresa=" & GlobalVars.GV.GVIdEmpresa & " And nomExercici='" & NomExerciciSql() & "') And " & filtreVenc)
                End If
                con.ExecutaInsert("Update major set Operacio=" & i + 1 & " Where (idempresa=" & GlobalVars.GV.GVIdEmpresa & " And nomExercici='" & NomExerciciSql() & "') And " & RetornarId(CInt(DsVerificaMajor.Tables("MajorAgrupat2").Rows(i)("Operacio"))))
            Next
        End If
    End Sub
    Function RetornarId(ByVal ope As Integer) As String
        Dim idgral As String = ""
        Dim sequencia() As DataRow
        ' The lookup runs against the snapshot, so it sees the old numbers, and it yields a filter
        ' such as (Id=5 OR Id=9).
        sequencia = dsMIni.Major.Select("Operacio=" & ope, "")
        For Each fila As DataRow In sequencia
            If idgral = "" Then
                idgral = "Id=" & fila("id")
            Else
                idgral = idgral & " OR Id=" & fila("id")
            End If
        Next
        idgral = " (" & idgral & ") "
        Return idgral
    End Function
    Function RetornarIdVenc(ByVal ope As Integer) As String
        Dim idgral As String = ""
        Dim sequencia() As DataRow
        ' The same filter is built from the venciment snapshot, and it yields " () " when no row
        ' matches.
        sequencia = dsVIni.Venciment.Select("Operacio=" & ope, "")
        For Each fila As DataRow In sequencia
            If idgral = "" Then
                idgral = "Id=" & fila("id")
            Else
                idgral = idgral & " OR Id=" & fila("id")
            End If
        Next
        idgral = " (" & idgral & ") "
        Return idgral
    End Function

    Private Sub bCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCancel.Click
        Me.Close()
    End Sub

End Class
