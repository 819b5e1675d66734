Imports MySql.Data.MySqlClient

''' <summary>
''' Lookup list shared by the small help dialogs: the rows of a SELECT in a grid. A double click,
''' Enter, the space key or Acceptar choose the current row, which the dialog hands to Valors, and
''' close it with OK; Esc or Cancel·lar close it choosing nothing. A list of exactly one row is taken
''' as chosen as soon as it is shown.
''' </summary>
Public MustInherit Class AjudaLlista
    Inherits Form

    Protected con As ClassesBd.UtilitatsBD
    Protected dtLlista As New DataTable
    Protected WithEvents DGVLlista As New DataGridView
    Private WithEvents BTAcceptar As New Button
    Private BTCancel As New Button
    Private LInfo As New Label

    Protected Sub New(ByVal connectar As ClassesBd.UtilitatsBD, ByVal titol As String)
        con = connectar
        Text = titol
        ClientSize = New Size(520, 460)
        StartPosition = FormStartPosition.CenterParent
        KeyPreview = True
        LInfo.Text = "Doble clic, Intro o espai per triar. Esc per sortir."
        LInfo.Dock = DockStyle.Top
        DGVLlista.Dock = DockStyle.Fill
        DGVLlista.ReadOnly = True
        DGVLlista.AllowUserToAddRows = False
        DGVLlista.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DGVLlista.MultiSelect = False
        DGVLlista.RowHeadersVisible = False
        DGVLlista.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DGVLlista.DataSource = dtLlista
        Dim botons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
        BTCancel.Text = "Cancel·lar"
        BTCancel.DialogResult = DialogResult.Cancel
        BTAcceptar.Text = "Acceptar"
        botons.Controls.Add(BTCancel)
        botons.Controls.Add(BTAcceptar)
        Controls.Add(DGVLlista)
        Controls.Add(LInfo)
        Controls.Add(botons)
        AcceptButton = BTAcceptar
        CancelButton = BTCancel
    End Sub

    ''' <summary>Hands the value of the chosen row to Valors.</summary>
    Protected MustOverride Sub triar(ByVal fila As DataRowView)

    ''' <summary>Columns shown; the others stay hidden.</summary>
    Protected MustOverride ReadOnly Property ColumnesVisibles As String()

    ''' <summary>Reloads the list from a SELECT.</summary>
    Protected Sub omplirLlista(ByVal sql As String, ByVal ParamArray parametres() As MySqlParameter)
        dtLlista.Clear()
        dtLlista.Columns.Clear()
        DGVLlista.DataSource = Nothing
        Dim da As New MySqlDataAdapter(sql, con.myCon)
        da.SelectCommand.Parameters.AddRange(parametres)
        da.Fill(dtLlista)
        DGVLlista.DataSource = dtLlista
        For Each col As DataGridViewColumn In DGVLlista.Columns
            col.Visible = ColumnesVisibles.Contains(col.DataPropertyName, StringComparer.OrdinalIgnoreCase)
        Next
    End Sub

    ''' <summary>Makes current the first row whose column starts with the text.</summary>
    Protected Sub posicionar(ByVal columna As String, ByVal inici As String)
        If String.IsNullOrEmpty(inici) OrElse Not dtLlista.Columns.Contains(columna) Then Exit Sub
        For Each fila As DataGridViewRow In DGVLlista.Rows
            If Convert.ToString(fila.Cells(columna).Value).StartsWith(inici) Then
                DGVLlista.CurrentCell = fila.Cells(columna)
                Exit For
            End If
        Next
    End Sub

    Private Sub acceptar()
        If DGVLlista.CurrentRow Is Nothing Then Exit Sub
        triar(CType(DGVLlista.CurrentRow.DataBoundItem, DataRowView))
        DialogResult = DialogResult.OK
    End Sub

    Private Sub BTAcceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTAcceptar.Click
        acceptar()
    End Sub

    Private Sub DGVLlista_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGVLlista.CellDoubleClick
        If e.RowIndex >= 0 Then acceptar()
    End Sub

    Private Sub DGVLlista_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DGVLlista.KeyDown
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Space Then
            e.Handled = True
            acceptar()
        End If
    End Sub

    Private Sub AjudaLlista_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If dtLlista.Rows.Count = 1 Then acceptar()
    End Sub
End Class
