Imports MySql.Data.MySqlClient
Imports GlobalVars.GV
Public Class RenumeraApunts
    ''' <summary>
    ''' Shared by the form's steps: con supplies the MySQL connection for both queries, and
    ''' ErrorAgrupat carries the outcome of the loading step to renumApunts.
    ''' </summary>
    Dim Rutina As ClassesBd.RutinesUtilitaris
    Dim con As ClassesBd.UtilitatsBD
    Dim DtGral As MySqlDataAdapter
    Dim ErrorAgrupat As Boolean
    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        con = connectar
        Rutina = New ClassesBd.RutinesUtilitaris(connectar)

    End Sub


    Private Sub RenumeraApunts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim FitxerIcona As Object
        'Carregar rellotge
        FitxerIcona = My.Application.Info.DirectoryPath & "\Logos\espera.gif"
        'assignem un Try Catch perque no doni error
        Try
            ImgRellotge.Image = Image.FromFile(FitxerIcona)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAccept.Click
        renumApunts()
    End Sub
    Private Sub renumApunts()
        ' Hides the buttons and shows the wait indicator, then forces a repaint, because the work
        ' below runs on the UI thread and the screen would not update until it ends.
        Label1.Visible = False
        ImgRellotge.Visible = True
        lEspera.Visible = True
        bAccept.Visible = False
        bCancel.Visible = False
        Refresh()
        ImgRellotge.Refresh()
        'Primer hem d'omplir el dataset amb la select desitjada
        OmplirDSGrup2()

        renumerarApuntsOperacions()

        ' ErrorAgrupat is set only by OmplirDSGrup2, so this message reflects whether the
        ' operations list could be read.
        If ErrorAgrupat Then
            Label1.Text = "Procés no completat"
        Else
            Label1.Text = "Procés acabat"
        End If
        Label1.Visible = True
        ImgRellotge.Visible = False
        lEspera.Visible = False
        ' The former cancel button becomes the one that closes the form after the run.
        bCancel.Text = "Acceptar"
        bCancel.Visible = True
        Refresh()
    End Sub

    Private Function OmplirDSGrup2() As Boolean
        Try
            ' Clearing first stops Fill from adding rows to those of an earlier run; the empty
            ' Catch covers the case where the table cannot be cleared.
            DsVerificaMajor.Tables("MajorAgrupat2").Clear()
        Catch ex As Exception

        End Try
        Try
            ErrorAgrupat = False
            ' Returns one row per operacio for the current company and exercise, ordered by its
            ' date. The text in dates is read as dd/mm/yyyy and rebuilt as yyyy/mm/dd before the
            ' cast. Operations on the same date are ordered by number.
            DtGral = New MySqlDataAdapter("Select Sum(coalesce(debit,0))-sum(coalesce(credit,0)) as Total,operacio,estatoperacio,compte from major Where idempresa=@idempresa and nomexercici=@nomexercici GROUP BY operacio ORDER BY cast(concat(substring(dates,7,4),'/',substring(dates,4,2),'/',substring(dates,1,2)) as date) ASC, operacio ASC", con.myCon)
            DtGral.SelectCommand.Parameters.AddWithValue("@idempresa", GVIdEmpresa)
            DtGral.SelectCommand.Parameters.AddWithValue("@nomexercici", GVNomExercici)
            If DtGral.Fill(DsVerificaMajor, "MajorAgrupat2") > 0 Then
                OmplirDSGrup2 = True
            Else
                OmplirDSGrup2 = False
            End If
        Catch ex As Exception
            ErrorAgrupat = True
            MsgBox("Error al obtenir les operacions, motiu: " & ex.Message)
            OmplirDSGrup2 = False
        End Try
    End Function

    Private Sub renumerarApuntsOperacions()
        ' Operations are handled one at a time in the order the grouped query returned them.
        For i As Integer = 0 To DsVerificaMajor.Tables("MajorAgrupat2").Rows.Count - 1
            renumerarApuntsOperacio(DsVerificaMajor.Tables("MajorAgrupat2").Rows(i)("Operacio"))
        Next
    End Sub

    Private Sub renumerarApuntsOperacio(ByVal Op As Integer)
        Dim comm As MySqlCommandBuilder
        Dim apunt As Integer = 0
        Dim DA As MySqlDataAdapter
        Try
            DsVerificaMajor.Tables("MajorApunts").Clear()
        Catch ex As Exception

        End Try
        Try
            ' Loads every entry of one operation sorted by Apunt. The command builder creates the
            ' UPDATE from this SELECT. OverwriteChanges makes that UPDATE find rows by key only,
            ' without checking their original values.
            DA = New MySqlDataAdapter("Select * from major Where IdEmpresa=@idempresa and nomexercici=@nomexercici and operacio=@operacio order by Apunt", con.myCon)
            DA.SelectCommand.Parameters.AddWithValue("@idempresa", GVIdEmpresa)
            DA.SelectCommand.Parameters.AddWithValue("@nomexercici", GVNomExercici)
            DA.SelectCommand.Parameters.AddWithValue("@operacio", Op)
            comm = New MySqlCommandBuilder(DA)
            comm.ConflictOption = ConflictOption.OverwriteChanges
            If DA.Fill(DsVerificaMajor, "MajorApunts") > 0 Then
                For apunt = 0 To DsVerificaMajor.Tables("MajorApunts").Rows.Count - 1
                    ImgRellotge.Refresh()
                    ' Row i should carry number i+1, and only a larger number is lowered to match.
                    ' For example, 1,3,7 becomes 1,2,3, but 1,1,2 stays as it is.
                    If apunt + 1 = DsVerificaMajor.Tables("MajorApunts").Rows(apunt)("Apunt") Then
                    ElseIf apunt + 1 < DsVerificaMajor.Tables("MajorApunts").Rows(apunt)("Apunt") Then
                        DsVerificaMajor.Tables("MajorApunts").Rows(apunt)("Apunt") = apunt + 1
                    End If
                    DsVerificaMajor.Tables("MajorApunts").Rows(apunt).EndEdit()
                Next
            End If
            ' HasChanges covers the whole dataset, but only MajorApunts is written back.
            ' AcceptChanges then resets change tracking so the next operation starts clean.
            If DsVerificaMajor.HasChanges Then
                DA.Update(DsVerificaMajor, "MajorApunts")
                DsVerificaMajor.AcceptChanges()
            End If
        Catch ex As Exception
            ' A failure here is reported and the loop moves on to the next operation.
            MsgBox("Error al renumerar els apunts, motiu: " & ex.Message)
        End Try
    End Sub


    Private Sub bCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCancel.Click
        Me.Close()
    End Sub
End Class
