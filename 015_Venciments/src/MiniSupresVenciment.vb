Imports ClassesBd
Imports GlobalVars
Imports MySql.Data.MySqlClient
''' <summary>
''' Formulari per eliminar venciments
''' </summary>
Public Class MiniSupresVenciment
    Dim con As UtilitatsBD

    Dim Dt As MySqlDataAdapter
    Dim cb As MySqlCommandBuilder
    Dim hiHaVenciments As Boolean = False
    ''' <summary>
    ''' Crea el Formulari per eliminar un venciment
    ''' </summary>
    ''' <param name="connectar">Connexió amb la base de dades</param>
    ''' <param name="Compte">Compte amb els imports</param>
    Public Sub New(ByVal connectar As UtilitatsBD, ByVal Compte As Integer)
        InitializeComponent()

        con = connectar
        ' Pending entries are those with no cheque (Xec null or 0). Data is text with the day at
        ' chars 1-2, the month at 4-5 and the year at 7-10. It is rebuilt as year-month-day and
        ' cast to a date, so rows sort by date rather than by text.
        hiHaVenciments = OmplirVenciments("Select * From venciment Where IdEmpresa=" & GV.GVIdEmpresa & " And Compte=" & Compte & " AND (Xec IS NULL OR Xec=0) order by cast(concat(substring(`data`,7,4),'-',substring(`data`,4,2),'-', substring(`data`,1,2)) as date) asc")
    End Sub
    ''' <summary>
    ''' Tanca el formulari
    ''' </summary>
    ''' <param name="sender">el defecte</param>
    ''' <param name="e">el defecte</param>
    ''' <remarks>no cal cridar-la ja qeu es fa automaticament al llançar-la</remarks>
    Private Sub MiniSupresVenciment_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Rapuesta As Integer = 0
        If actualitzaTotalMarcats() Then
            Rapuesta = MsgBox("Hi ha venciments marcats sense eliminar, vol eliminar-los?", MsgBoxStyle.YesNo)
            If Rapuesta = DialogResult.Yes Then
                BorrarSeleccio()
                Guardar()
                If DatasetGral.Tables("Venciments").GetChanges() Is Nothing Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    Me.DialogResult = Windows.Forms.DialogResult.No
                End If

            Else
                Me.DialogResult = Windows.Forms.DialogResult.No
            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.No
        End If

        If Not con Is Nothing Then
            Dt.Dispose()
            cb.Dispose()
            con.TancaCon()
        End If
    End Sub

    ''' <summary>
    ''' Llega els venciments
    ''' </summary>
    ''' <param name="sql">Sentencia per llegir els venciments</param>
    ''' <returns>True si hi ha venciments i false quan no hi ha cap venciment</returns>
    Public Function OmplirVenciments(ByVal sql As String) As Boolean
        Try
            Dt = New MySqlDataAdapter(sql, con.myCon)
            cb = New MySqlCommandBuilder(Dt)
            ' The generated DELETE finds rows by key only, so a row changed elsewhere since
            ' loading is still deleted.
            cb.ConflictOption = System.Data.ConflictOption.OverwriteChanges
            ' Generated UPDATEs set only the columns that changed.
            cb.SetAllValues = False
            ' Fill returns the number of rows added, so an account with no pending entries gives
            ' False.
            If Dt.Fill(DatasetGral, "Venciments") > 0 Then
                Return True

            Else
                Return False
            End If

        Catch e As ConstraintException
            ' This branch returns nothing, so the function yields the Boolean default, False.
            MsgBox("Error: " & e.Message)
        Catch en As MySqlException
            MsgBox("Error Sql: " & en.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Funció per deixar els canvis fets a la BD
    ''' </summary>
    Public Sub Guardar()
        If DatasetGral.HasChanges Then
            Try

                ' This sends the DELETEs for the rows that BorrarSeleccio marked. If it throws,
                ' the rows stay marked and the form stays open.
                Dt.Update(DatasetGral, "Venciments")
                ' Clears HasChanges so a later Guardar does not resend the same deletions.
                DatasetGral.AcceptChanges()
                Close()
            Catch ex As Exception
                MsgBox("Error al guardar els canvis dels venciments")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Verifica si hi ha venciments, i si no hi ha cap el tancarà ja que no arribará a carregar una fila
    ''' </summary>
    ''' <param name="sender">El defecte</param>
    ''' <param name="e">El defecte</param>
    Private Sub MiniSupresVenciment_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The constructor has already loaded the rows, so an empty list closes the form before the
        ' user sees it.
        If Not hiHaVenciments Then Close()

    End Sub
    ''' <summary>
    ''' Busca les fileres marcades amb la casella Supprimir per purgar-les
    ''' </summary>
    Private Sub BorrarSeleccio()
        Dim descomptador As Integer = 0
        Try
            ' Walks from the last row down so that deleting a row does not shift the rows still to
            ' be checked.
            For descomptador = GridVenciment.Rows.Count - 1 To 0 Step -1
                If GridVenciment.Rows(descomptador).Cells("ColumnaSuprimir").Value Then
                    GridVenciment.Rows(descomptador).Delete()
                End If
            Next
        Catch ex As IndexOutOfRangeException
            'Se supone que no llega mai aquí
        End Try
        
    End Sub

    ''' <summary>
    ''' Deshabilita la pregunta que demana si es vol esborrar el registre
    ''' </summary>
    ''' <param name="sender">Defecte</param>
    ''' <param name="e">Defecte</param>
    Private Sub GridVenciment_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridVenciment.BeforeRowsDeleted
        ' One deletion can cover many rows, so the grid's own confirmation is suppressed.
        e.DisplayPromptMsg = False
    End Sub
    ''' <summary>
    ''' Boto de eliminar venciment
    ''' </summary>
    ''' <param name="sender">Defecte</param>
    ''' <param name="e">Defecte</param>
    Private Sub BTSuprimirSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtSuprimirSel.Click
        BorrarSeleccio()
        Guardar()

    End Sub
    ''' <summary>
    ''' Conexió amb la columna suprimir
    ''' </summary>
    ''' <param name="sender">defecte</param>
    ''' <param name="e">defecte</param>
    Private Sub GridVenciment_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridVenciment.CellChange

        Try
            If GridVenciment.ActiveCell.Column.Key = "ColumnaSuprimir" Then
                ' Commits the checkbox edit so that the cell Value holds the new state before the
                ' total is recomputed.
                GridVenciment.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, True, True)
                actualitzaTotalMarcats()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Guarda la tecla espai i amb el wav el manté
    ''' </summary>
    ''' <param name="sender">defecte</param>
    ''' <param name="e">defecte</param>
    Private Sub GridVenciment_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridVenciment.KeyPress
        ' Space toggles the tick on the active row. With no active row the exception is swallowed.
        If e.KeyChar.ToString = " " Then
            Try
                If CBool(GridVenciment.ActiveRow.Cells("ColumnaSuprimir").Value) Then
                    GridVenciment.ActiveRow.Cells("ColumnaSuprimir").Value = False
                Else

                    GridVenciment.ActiveRow.Cells("ColumnaSuprimir").Value = True
                End If
                actualitzaTotalMarcats()
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Marca i desmarca totes les fileres
    ''' </summary>
    ''' <param name="sender">Defecte</param>
    ''' <param name="e">Defecte</param>
    Private Sub CBSelTot_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBSelTot.CheckedChanged

        Dim descomptador As Integer = 0

        For descomptador = GridVenciment.Rows.Count - 1 To 0 Step -1
            ' Overwrites every row, including rows ticked or unticked one by one.
            GridVenciment.Rows(descomptador).Cells("ColumnaSuprimir").Value = CBSelTot.Checked
        Next
        actualitzaTotalMarcats()

    End Sub
    ''' <summary>
    ''' Calcula els total de les rows marcades
    ''' </summary>
    ''' <returns>true si hi ha registres marcats, false per a cap marcat</returns>
    Private Function actualitzaTotalMarcats()
        Dim Descomptador As Integer = 0
        Dim Comptador As Integer = 0
        Dim Total As Decimal = 0D
        Dim hiHaSeleccions As Boolean = False
        For Descomptador = GridVenciment.Rows.Count - 1 To 0 Step -1
            If GridVenciment.Rows(Descomptador).Cells("ColumnaSuprimir").Value Then
                hiHaSeleccions = True
                If Not GridVenciment.Rows(Descomptador).Cells("Debit").Value Is DBNull.Value Then
                    ' The total is debits minus credits of ticked rows, and null amounts count as
                    ' zero. For example, Debit 100.00 and Credit 30.50 give 69.50.
                    Total += GridVenciment.Rows(Descomptador).Cells("Debit").Value
                End If

                If Not GridVenciment.Rows(Descomptador).Cells("Credit").Value Is DBNull.Value Then
                    Total -= GridVenciment.Rows(Descomptador).Cells("Credit").Value
                End If

            End If
        Next
        ' Rounded to 2 decimals and shown with the current culture's separators.
        TxtSaldoSeleccionat.Text = Math.Round(Total, 2).ToString("N2")
        Return hiHaSeleccions
    End Function
End Class
