' Account lookup dialog. The constructor runs a query supplied by the caller into
' DsPlaCompte.PlaCompteTemp, removes every account that has children, and lists the remaining
' accounts as flat nodes in TrVComptes. It adds a balance column when the list is short. The user
' picks an account by double-click or the space key, or the pick happens automatically when only
' one row is shown; okSel records that a pick was made before Close. FormClosed then copies the
' chosen account and its Designacio into EntradaDades.ajuda and OperacionsPredef.ajuda, or blanks
' them. PosarPares, buscarPare and CrearNodosDelpadre can rebuild the CompteSuperior hierarchy
' instead.
Imports CLasses
Imports ClassesBd
Imports GlobalVars
Imports AdvancedDataGridView
Imports MySql.Data.MySqlClient

Public Class AjudaCompte
    Dim con As UtilitatsBD
    Dim Rutines As ClassesBd.RutinesUtilitaris
    Dim DtPlCompte As MySqlDataAdapter
    Dim DsPlFinal As New DsMajor
    Dim DTVHijos As DataView
    Dim cmp As Integer
    ''' <summary>
    ''' Root parent used by CrearNodosDelpadre when no row has CompteSuperior 0; it is kept across
    ''' calls, so the fallback is only computed while it is still 0.
    ''' </summary>
    Dim RTemp As Integer = 0
    Dim nodX As New TreeGridNode
    ''' <summary>
    ''' Set only by the picking handlers; while False, FormClosed blanks the ajuda entries even if a
    ''' node is current.
    ''' </summary>
    Dim okSel As Boolean = False
    ''' <summary>
    ''' A space typed in the grid counts as a pick (see TrVComptes_KeyPress).
    ''' </summary>
    Dim charAjuda As Char = " "
    ''' <summary>
    ''' InitializeComponent and Rutines must exist before OmplirDsPlCompteTemp, which adds nodes to
    ''' TrVComptes and calls Rutines.GetIsMultiMoneda; cmp is only stored afterwards, so it is not
    ''' set during the fill.
    ''' </summary>
    Public Sub New(ByVal connectar As UtilitatsBD, ByVal txt As String, ByVal comp As Integer)
        InitializeComponent()
        con = connectar
        Rutines = New RutinesUtilitaris(connectar)
        OmplirDsPlCompteTemp(txt)
        cmp = comp
    End Sub
    ''' <summary>
    ''' Converts the Multi flag to a label: 1 gives "Si", while 0 or any other number gives "No".
    ''' Callers pass Multi as a string, so "1" is converted implicitly to 1 and gives "Si".
    ''' </summary>
    Public Function SelDiv(ByVal m As Integer) As String
        Select Case m
            Case 0
                Return "No"
            Case 1
                Return "Si"
            Case Else
                Return "No"
        End Select
    End Function
    ''' <summary>
    ''' Clears both ajuda arrays when no cell is selected, or when reading the selection throws. A
    ''' nonzero SelectedCells.Count is treated as True.
    ''' </summary>
    Private Sub natejarLink()
        Try
            If TrVComptes.SelectedCells.Count Then
            Else
                EntradaDades.ajuda(0) = ""
                EntradaDades.ajuda(1) = ""
                OperacionsPredef.ajuda(0) = ""
                OperacionsPredef.ajuda(1) = ""
            End If
        Catch ex As Exception
            EntradaDades.ajuda(0) = ""
            EntradaDades.ajuda(1) = ""
            OperacionsPredef.ajuda(0) = ""
            OperacionsPredef.ajuda(1) = ""
        End Try
    End Sub
    ''' <summary>
    ''' Fills, prunes and lists the accounts. An empty txt does nothing. A failed fill is retried
    ''' once with the query for all accounts of the current exercise and company.
    ''' </summary>
    Public Sub OmplirDsPlCompteTemp(ByVal txt As String)
        Try
            If txt <> "" Then
                ' Clearing first stops rows from an earlier call from mixing with the new result.
                DsPlaCompte.PlaCompteTemp.Clear()
                DtPlCompte = New MySqlDataAdapter(txt, con.myCon)
                DtPlCompte.Fill(DsPlaCompte, "PlaCompteTemp")
                UltimNivell()
                CrearNodesSenseJerarquia()
            Else
            End If
        Catch ex As System.Data.ConstraintException
            ' Group by Compte returns one row per account, so the Compte key of the typed table
            ' cannot be duplicated on this retry.
            Dim txtTots As String = "Select * From placompte Where NomExercici='" & GV.GVNomExercici & "' And idEmpresa=" & GV.GVIdEmpresa & " Group by Compte Order By cast(compte as char) ASC, compte"
            ' The comparison stops recursion when the all-accounts query itself fails.
            If txt <> txtTots Then OmplirDsPlCompteTemp(txtTots)
            ' The recursive call has already added the balance column if needed, so leaving here
            ' keeps the column from being added twice.
            Exit Sub
        Catch ex As MySqlException
            Dim txtTots As String = "Select * From placompte Where NomExercici='" & GV.GVNomExercici & "' And idEmpresa=" & GV.GVIdEmpresa & " Group by Compte Order By cast(compte as char) ASC, compte"
            If txt <> txtTots Then OmplirDsPlCompteTemp(txtTots)
            Exit Sub
        End Try

        Try
            ' Balances are loaded only for 2 to 25 rows, because each row issues its own query
            ' through retornaSaldo. Any error leaves the column partly filled and is swallowed.
            If TrVComptes.RowCount > 1 And TrVComptes.RowCount < 26 Then
                ' In multi-currency companies the header says consolidated, because retornaSaldo
                ' converts each entry by its currency rate.
                If Rutines.GetIsMultiMoneda Then
                    TrVComptes.Columns.Add("Saldo", "Saldo Consolidat")
                Else
                    TrVComptes.Columns.Add("Saldo", "Saldo")
                End If
                TrVComptes.Columns("Saldo").DefaultCellStyle = New DataGridViewCellStyle
                TrVComptes.Columns("Saldo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
                TrVComptes.Columns("Saldo").DefaultCellStyle.Format = "N2"
                TrVComptes.Columns("Saldo").DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                For i = 0 To TrVComptes.RowCount - 1
                    TrVComptes.Item("Saldo", i).Value = retornaSaldo(TrVComptes.Item("CCompte", i).Value)
                Next
                TrVComptes.Columns("Saldo").Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the balance of an account and all its sub-accounts, excluding draft entries. A
    ''' MySqlException is rethrown. Any other error, such as a NULL sum when nothing matches, is
    ''' swallowed and the Double default of 0 is returned.
    ''' </summary>
    Private Function retornaSaldo(ByVal compte As String) As Double
        Dim dsaux As New DsAux
        Dim sql As String
        Dim da As MySqlDataAdapter
        Dim valor As Double = Nothing

        ' Each entry contributes (Debit - Credit) / currency Valor. For example, Debit 100, Credit
        ' 0 and Valor 2 add 50. The LIKE prefix makes account 43 also sum 430 and 4300001. Entries
        ' whose Moneda has no row in moneda are left out by the join.
        sql = "SELECT ROUND(SUM((IFNULL(m.Debit,0)-IFNULL(m.Credit,0))/IFNULL(mon.Valor,1)),2) AS Valor " & _
            "FROM major m, (SELECT Valor,Id FROM moneda WHERE IdEmpresa=@IdEmpresa AND NomExercici=@NomExercici) mon " & _
            "WHERE m.EstatOperacio<>'Esborrany' AND m.IdEmpresa=@IdEmpresa AND m.NomExercici=@NomExercici AND m.Moneda=mon.Id " & _
            "AND m.Compte LIKE CONCAT(@Compte, '%')"
        Try

            da = New MySqlDataAdapter(sql, con.myCon)
            da.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            da.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            da.SelectCommand.Parameters.AddWithValue("@Compte", compte)
            da.Fill(dsaux, "Aux1")
            valor = dsaux.Aux1.Rows(0)("Valor")
        Catch ex As MySqlException
            Throw
        Catch ex As Exception

        End Try
        Return valor
    End Function


    ''' <summary>
    ''' Ensures that each row's parent is present in PlaCompteTemp. The For bound is read once, so
    ''' merged parents are not visited by this loop; buscarPare climbs past them instead.
    ''' </summary>
    Public Sub PosarPares()
        Dim i As Integer
        For i = 0 To DsPlaCompte.PlaCompteTemp.Rows.Count - 1
            buscarPare(DsPlaCompte.PlaCompteTemp.Rows(i)("CompteSuperior"))
        Next
    End Sub
    ''' <summary>
    ''' Climbs the chain: if ComptePare is missing from the table, it fetches that account, merges
    ''' it in, and recurses on its own CompteSuperior. It stops at a parent already loaded or at a
    ''' code with no placompte row.
    ''' </summary>
    Public Sub buscarPare(ByVal ComptePare As Integer)
        Dim dsa As New DsMajor
        Dim da As MySqlDataAdapter
        If DsPlaCompte.PlaCompteTemp.FindByCompte(ComptePare) Is Nothing Then
            da = New MySqlDataAdapter("Select * From placompte Where NomExercici=@NomExercici And IdEmpresa=@IdEmpresa And Compte=@Compte", con.myCon)
            da.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            da.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            da.SelectCommand.Parameters.AddWithValue("@Compte", ComptePare)
            If da.Fill(dsa, "PlaCompteTemp") > 0 Then
                DsPlaCompte.PlaCompteTemp.Merge(dsa.PlaCompteTemp)
                buscarPare(dsa.PlaCompteTemp.Rows(0)("CompteSuperior"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the tree recursively. Given a node, it adds child rows whose CompteSuperior equals
    ''' that node's Tag, sorted by Compte. Given Nothing, it starts from the top-level rows.
    ''' </summary>
    Private Sub CrearNodosDelpadre(ByVal nodePare As TreeGridNode)
        Dim i As Integer = 0
        Dim filtro As String
        Dim DRFiles As DataRow()
        If Not nodePare Is Nothing Then
            filtro = "CompteSuperior=" & nodePare.Tag
            DRFiles = DsPlaCompte.PlaCompteTemp.Select(filtro, "Compte")
            If DRFiles.Length > 0 Then
                Dim Nodos(DRFiles.Length) As TreeGridNode
                For i = 0 To DRFiles.Length - 1
                    Nodos(i) = nodePare.Nodes.Add(DRFiles(i)("Compte").ToString, DRFiles(i)("Designacio").ToString, DRFiles(i)("Actiu").ToString, SelDiv(DRFiles(i)("Multi").ToString))
                    Nodos(i).ImageIndex = 6
                    Nodos(i).Tag = DRFiles(i)("Compte")
                    nodePare.Expand()

                    If nodePare.Nodes.Buscar(Nodos(i), Nothing) Is Nothing Then

                    Else
                        ' Recurses only when some row lists this account as its CompteSuperior;
                        ' Compute returns DBNull when none does.
                        If Not DsPlaCompte.PlaCompteTemp.Compute("Max(Compte)", "CompteSuperior=" & DRFiles(i)("Compte")) Is DBNull.Value Then
                            CrearNodosDelpadre(Nodos(i))

                        Else

                        End If
                    End If
                Next
                If Nodos.Length > 0 Then
                    Array.Resize(Nodos, Nodos.Length - 1)

                Else

                End If
            Else

            End If
        Else
            Dim DtRF As DataRow()
            DtRF = DsPlaCompte.PlaCompteTemp.Select("CompteSuperior=" & 0, "Compte")
            ' When no row has CompteSuperior 0, the first digit of the first row's Compte becomes
            ' the root. For example, a first row of 4300001 makes RTemp 4, so rows with
            ' CompteSuperior 4 become roots.
            If DtRF.Length = 0 And RTemp = 0 Then
                Try
                    RTemp = DsPlaCompte.PlaCompteTemp.Rows(0)("Compte").ToString.Substring(0, 1)
                Catch ex As Exception
                    Exit Sub
                End Try

                DtRF = DsPlaCompte.PlaCompteTemp.Select("CompteSuperior=" & RTemp, "Compte")
            End If
            If DtRF.Length > 0 Then
                Dim Nodos(DtRF.Length) As TreeGridNode
                For i = 0 To DtRF.Length - 1
                    Nodos(i) = TrVComptes.Nodes.Add(DtRF(i)("Compte"), DtRF(i)("Designacio"), DtRF(i)("Actiu").ToString, SelDiv(DtRF(i)("Multi").ToString))
                    Nodos(i).ImageIndex = 6
                    Nodos(i).Tag = DtRF(i)("Compte")
                    TrVComptes.Nodes(i).Expand()
                    If TrVComptes.Nodes.Buscar(Nodos(i), Nothing) Is Nothing Then
                    Else
                        CrearNodosDelpadre(Nodos(i))

                    End If
                Next
                If Nodos.Length > 0 Then
                    Array.Resize(Nodos, Nodos.Length - 1)

                Else

                End If
            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes every row that still has a child, leaving leaf accounts. Deleted rows stay in Rows
    ''' with state Deleted and are skipped by Select unless Deleted rows are asked for.
    ''' </summary>
    Private Sub UltimNivell()
        Dim i As Integer = 0
        Dim filtro As String = ""
        If DsPlaCompte.PlaCompteTemp.Rows.Count > 0 Then

            ' Walks backwards and deletes rows in place. The summary above explains why deleted
            ' rows stay in Rows.
            For i = DsPlaCompte.PlaCompteTemp.Rows.Count - 1 To 0 Step -1
                Try
                    ' Deleted rows are included in the search, so a parent whose only child was
                    ' already deleted is still found to be a parent and removed.
                    If DsPlaCompte.PlaCompteTemp.Select("CompteSuperior ='" & DsPlaCompte.PlaCompteTemp.Rows(i)("Compte") & "'", "", DataViewRowState.CurrentRows Or DataViewRowState.Deleted).Length > 0 Then
                        DsPlaCompte.PlaCompteTemp.Rows(i).Delete()
                        DsPlaCompte.PlaCompteTemp.Rows(i).EndEdit()

                    End If
                Catch ex As Exception

                End Try

            Next
        End If
    End Sub

    Private Sub CrearNodesSenseJerarquia()
        ' Adds one flat node per row. Reading a deleted row throws, so those rows are skipped by
        ' the empty catches. The same slot is reused for each node, and each node gets its Tag
        ' right after it is added.
        Dim Nodos(DsPlaCompte.PlaCompteTemp.Rows.Count) As TreeGridNode
        Dim i As Integer = 0
        For Each dr As DataRow In DsPlaCompte.PlaCompteTemp.Rows
            Try
                Nodos(i) = TrVComptes.Nodes.Add(dr("Compte"), dr("Designacio"), dr("Actiu").ToString, SelDiv(dr("Multi").ToString))
            Catch ex As Exception

            End Try
            Try
                Nodos(i).Tag = dr("Compte")

            Catch ex As Exception

            End Try
        Next
    End Sub

    ''' <summary>
    ''' Publishes the result in order: copy the current node's account, blank everything if okSel is
    ''' False, then let natejarLink blank it if nothing is selected. The okSel check must follow the
    ''' copy so that it overrides it.
    ''' </summary>
    Private Sub AjudaCompte_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If String.IsNullOrEmpty(TrVComptes.CurrentNode.Tag) Then
                EntradaDades.ajuda(0) = ""
                EntradaDades.ajuda(1) = ""
                OperacionsPredef.ajuda(0) = ""
                OperacionsPredef.ajuda(1) = ""
            Else
                Try
                    EntradaDades.ajuda(0) = TrVComptes.CurrentNode.Tag
                    ' FindByCompte searches the pruned table, so only leaf accounts remain there.
                    EntradaDades.ajuda(1) = DsPlaCompte.PlaCompteTemp.FindByCompte(TrVComptes.CurrentNode.Tag)("Designacio")
                    OperacionsPredef.ajuda(0) = TrVComptes.CurrentNode.Tag
                    OperacionsPredef.ajuda(1) = DsPlaCompte.PlaCompteTemp.FindByCompte(TrVComptes.CurrentNode.Tag)("Designacio")
                Catch ex As Exception
                    OperacionsPredef.ajuda(0) = ""
                    OperacionsPredef.ajuda(1) = ""
                End Try
            End If
        Catch ex As NullReferenceException
            EntradaDades.ajuda(0) = ""
            EntradaDades.ajuda(1) = ""
            OperacionsPredef.ajuda(0) = ""
            OperacionsPredef.ajuda(1) = ""
        End Try
        Try
            If Not okSel Then
                EntradaDades.ajuda(0) = ""
                EntradaDades.ajuda(1) = ""
                OperacionsPredef.ajuda(0) = ""
                OperacionsPredef.ajuda(1) = ""
            End If
        Catch ex As NullReferenceException
            EntradaDades.ajuda(0) = ""
            EntradaDades.ajuda(1) = ""
            OperacionsPredef.ajuda(0) = ""
            OperacionsPredef.ajuda(1) = ""
        End Try

        natejarLink()

        Try
            GC.Collect()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DGVAjuda_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVAjuda.CellDoubleClick
        ' Marks the close as a pick so that FormClosed keeps the current node's account.
        okSel = True
        Me.Close()
    End Sub

    Private Sub TrVComptes_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TrVComptes.CellDoubleClick
        okSel = True
        Me.Close()
    End Sub

    Private Sub AjudaCompte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub AjudaCompte_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Hiding and showing the grid again forces it to redraw with the nodes added in the
        ' constructor.
        TrVComptes.Visible = False
        TrVComptes.Visible = True
        ' With a single row there is nothing to choose, so that row is taken and the dialog closes
        ' at once.
        If TrVComptes.RowCount = 1 Then
            okSel = True
            Me.Close()
        End If
    End Sub

    Private Sub TrVComptes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TrVComptes.KeyDown
        ' Escape closes without setting okSel, so FormClosed blanks the result.
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
    Private Sub TrVComptes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TrVComptes.KeyPress
        ' The space key accepts the current node, like a double-click.
        If e.KeyChar = charAjuda Then
            okSel = True
            Me.Close()
        End If
    End Sub

End Class
