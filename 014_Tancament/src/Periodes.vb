' Edits or deletes the closed period stored for the current company and exercise, held as one row
' of table periodes. passarCon must be called first: it stores the connection, builds rutines and
' shows the form. The Shown handler then loads the row through OmplirDsPeriodes and opens a
' UsrValidacio dialog. Saving (buttons or Ctrl+S) and deleting both go through guardarP, which
' checks the dates against the exercise range, writes through the adapter and closes the form.
' passValid decides whether closing asks about unsaved changes.
Imports ClassesBd
Imports GlobalVars
Public Class Periodes

    Dim con As UtilitatsBD
    Dim rutines As RutinesUtilitaris
    ''' <summary>
    ''' Adapter kept after loading so guardarP can write changes back with the same query and the
    ''' commands built by cb.
    ''' </summary>
    Dim dt As MySql.Data.MySqlClient.MySqlDataAdapter
    Dim cb As MySql.Data.MySqlClient.MySqlCommandBuilder

    ''' <summary>
    ''' Set only once the validation dialog is passed, so a form closed before that skips the save
    ''' prompt.
    ''' </summary>
    Dim passValid As Boolean = False

    'per passar la connexió
    Public Sub passarCon(connectar As UtilitatsBD)
        con = connectar
        rutines = New RutinesUtilitaris(connectar)
        Me.Show()
    End Sub

    ''' <summary>
    ''' Answering No closes and drops the edits; a save that leaves changes pending keeps the form
    ''' open.
    ''' </summary>
    Private Sub Periodes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If passValid = True Then
            If DsPeriodes.HasChanges = True Then
                If MsgBox("Vol sortir i guardar?", vbYesNo) = vbYes Then
                    guardarP(1)
                    If DsPeriodes.HasChanges = True Then
                        e.Cancel = True
                    End If
                End If
            End If

            Try
                GC.Collect()
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub Periodes_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown

        Dim missatgeProgram As String = ""

        If GV.GVNomExercici = "" Then
            MsgBox("No hi ha exercici seleccionat.")
            Me.Close()
            Exit Sub
        End If

        OmplirDsPeriodes()
        If dt Is Nothing Then
            Me.Close()
            Exit Sub
        End If

        ' The Text values are compared as strings against today's date, so if both pickers show
        ' today the period counts as not closed.
        If DataInici.Text = DataFinal.Text And DataInici.Text = Date.Today Then
            missatgeProgram = "Actualment no hi ha cap període tancat"
        Else
            missatgeProgram = "Període actualment tancat: " & DataInici.Text & " - " & DataFinal.Text
        End If

        Dim validacio As New ValidacioUsrTasques.UsrValidacio(con, missatgeProgram, "Periodes")

        ' Any result other than No lets the user work on the form.
        If validacio.ShowDialog = Windows.Forms.DialogResult.No Then
            Me.Close()
        Else
            passValid = True
        End If
    End Sub

    Private Sub Periodes_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.S Then
                guardarP(1)
            End If
        End If
    End Sub

    Private Sub TBBGuardar_Click(sender As Object, e As EventArgs) Handles TBBGuardar.Click, BTGuardar.Click
        guardarP(1)
    End Sub

    Private Sub TBBEliminar_Click(sender As Object, e As EventArgs) Handles TBBEliminar.Click
        ' Row 0 is the only row loaded; the delete is written only if guardarP accepts the current
        ' dates, otherwise it stays pending.
        If DsPeriodes.Periodes.Rows.Count > 0 Then
            DsPeriodes.Periodes.Rows(0).Delete()
            guardarP(2)
        End If
    End Sub

    Private Sub TBBAjudaRef_Click(sender As Object, e As EventArgs) Handles TBBAjudaRef.Click
        Try
            Dim FAjudaRef As New AjudaRef.ReferenciaAplicacio("Periodes.rtf")
            FAjudaRef.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OmplirDsPeriodes()
        Try
            ' Turned off so Fill and a new row with only two columns set are not checked against
            ' the dataset's constraints.
            DsPeriodes.EnforceConstraints = False
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * from periodes Where idEmpresa=@idEmpresa AND NomExercici=@nomExercici", con.myCon)
            dt.SelectCommand.Parameters.AddWithValue("@idEmpresa", GV.GVIdEmpresa)
            dt.SelectCommand.Parameters.AddWithValue("@nomExercici", GV.GVNomExercici)
            ' The builder derives the insert, update and delete commands from the select.
            cb = New MySql.Data.MySqlClient.MySqlCommandBuilder(dt)
            cb.SetAllValues = False
            ' OverwriteChanges matches rows by primary key only, so other users' changes to the
            ' row are overwritten.
            cb.ConflictOption = ConflictOption.OverwriteChanges
            ' Zero rows means no period is stored yet; the added row is inserted on the next save.
            If dt.Fill(DsPeriodes, "Periodes") <= 0 Then
                DsPeriodes.Periodes.Rows.Add()
                DsPeriodes.Periodes.Rows(0).Item("IdEmpresa") = GV.GVIdEmpresa
                DsPeriodes.Periodes.Rows(0).Item("NomExercici") = GV.GVNomExercici
            End If
        Catch ex As Exception
            ' A Nothing adapter tells the Shown handler that loading failed, which closes the
            ' form.
            dt = Nothing
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub guardarP(ByVal opc As Integer)
        Try
            ' Commits pending edits from the bound controls so HasChanges sees them; a failure,
            ' such as no row, is ignored.
            DsPeriodes.Periodes.Rows(0).EndEdit()
        Catch ex As Exception

        End Try

        Try
            If DataFinal.Value > DataInici.Value Then
                If DataFinal.Value <> DataInici.Value Then
                    If OKODataInici() And OKODataFinal() Then
                        If DsPeriodes.HasChanges Then
                            ' A row that fails to save raises an exception, so nothing is
                            ' accepted.
                            dt.ContinueUpdateOnError = False
                            dt.Update(DsPeriodes, "Periodes")
                            ' After this HasChanges is False, so the Close below passes
                            ' FormClosing without a prompt.
                            DsPeriodes.Periodes.AcceptChanges()
                            Select Case opc
                                Case 1
                                    MsgBox("Periode actualitzat.")
                                Case 2
                                    MsgBox("Periode eliminat.")
                            End Select
                            ' Without changes the form stays open and shows no message.
                            Me.Close()
                        End If
                    Else
                        MsgBox("Les dates del període han de ser iguals a l'exercici o estar dins d'aquest interval de temps.")
                    End If
                End If
            Else
                MsgBox("La data de final de període ha de ser més gran que la inicial de període.")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function OKODataInici() As Boolean
        ' Inclusive bounds: with an exercise from 01/01 to 31/12, a start of 31/12 passes and
        ' 01/01 of the next year fails.
        OKODataInici = rutines.GetDataInici <= DataInici.Value And DataInici.Value <= rutines.getDataFinal
    End Function

    Private Function OKODataFinal() As Boolean
        OKODataFinal = rutines.GetDataInici <= DataFinal.Value And DataFinal.Value <= rutines.getDataFinal
    End Function


    Private Sub DataInici_LostFocus(sender As Object, e As EventArgs) Handles DataInici.LostFocus
        If DataInici.Value > rutines.getDataFinal Then
            MsgBox("La data inicial no pot ser més gran que la data final de l'exercici.")
            ' A start beyond the exercise end is reset to the exercise start.
            DataInici.Value = rutines.GetDataInici
        End If
        If DataInici.Value < rutines.GetDataInici Then
            MsgBox("La data inicial no pot ser més petita que la data inicial de l'exercici.")
            DataInici.Value = rutines.GetDataInici
        End If
        ' Value is rebuilt from the displayed text, so anything the text does not show, such as a
        ' time of day under a date-only format, is dropped.
        DataInici.Value = DataInici.Text
    End Sub

    Private Sub DataFinal_LostFocus(sender As Object, e As EventArgs) Handles DataFinal.LostFocus
        If DataFinal.Value > rutines.getDataFinal Then
            MsgBox("La data final no pot ser més gran que la data final de l'exercici.")
            DataFinal.Value = rutines.getDataFinal
        End If
        If DataFinal.Value < rutines.GetDataInici Then
            MsgBox("La data final no pot ser més petita que la data inicial de l'exercici.")
            ' A value below the exercise start is reset to the exercise end, not to its start.
            DataFinal.Value = rutines.getDataFinal
        End If
        DataFinal.Value = DataFinal.Text
    End Sub

End Class
