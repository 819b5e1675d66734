' Shows concept rows from a MySQL query as an expandable tree grid and, when the dialog closes,
' hands the chosen concept's key and text back to EntradaDades and OperacionsPredef through their
' ajuda arrays. The constructor fills the typed dataset. The Shown event builds the tree
' recursively from that dataset. A double-click or the space key sets okSel and closes the form,
' while Escape closes it without setting okSel. FormClosed then copies the current node's key and
' text into both ajuda arrays, and later steps can only blank them again.
Imports System.Data.Sql
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports VB = Microsoft.VisualBasic
Imports AdvancedDataGridView
Imports ClassesBd

Public Class AjudaConceptes
    ''' <summary>
    ''' The adapter is kept as a field and is replaced by a new one on each fill, including the
    ''' fallback fill.
    ''' </summary>
    Dim DtConcepte As MySqlDataAdapter
    Dim con As UtilitatsBD
    Private DTVHijos As DataView
    ''' <summary>
    ''' Only a double-click or the space key sets this. If it is still False when the form closes,
    ''' all four ajuda slots are cleared, so Escape or the window's close button returns nothing.
    ''' </summary>
    Private okSel As Boolean = False
    Public Sub New(ByVal connectar As UtilitatsBD, ByVal txt As String)

        ' This call is required by the designer.

        InitializeComponent()

        ' The connection has to be stored before OmplirDsConceptes runs, because that method reads
        ' con.myCon.
        con = connectar
        OmplirDsConceptes(txt)
        ' Focuses the grid so the key handlers below receive Escape and space.
        Me.TrV.Select()


        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub OmplirDsConceptes(ByVal txt As String)
        Try
            ' If txt is empty, no query runs and the dataset keeps whatever rows it already holds.
            If txt <> "" Then
                Me.DsConceptes.Conceptes.Clear()
                DtConcepte = New MySqlDataAdapter(txt, con.myCon)
                ' Constraint checking is switched off so Fill does not reject rows that break the
                ' typed dataset's constraints.
                Me.DsConceptes.EnforceConstraints = False
                DtConcepte.Fill(Me.DsConceptes, "Conceptes")

            End If
        Catch ex As MySqlException
            ' If the caller's SQL fails with a MySqlException, this fixed query reloads every
            ' concept for the current exercise and company, ordered by clau. Exceptions thrown by
            ' this fallback are not caught here.
            Me.DsConceptes.Conceptes.Clear()
            DtConcepte = New MySqlDataAdapter("Select * from concepte Where NomExercici=@NomExercici And IdEmpresa=@IdEmpresa Order By clau", con.myCon)
            DtConcepte.SelectCommand.Parameters.AddWithValue("@NomExercici", GlobalVars.GV.GVNomExercici)
            DtConcepte.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GlobalVars.GV.GVIdEmpresa)
            Me.DsConceptes.EnforceConstraints = False
            DtConcepte.Fill(Me.DsConceptes, "Conceptes")
        End Try
    End Sub
    ''' <summary>
    ''' Blanks both slots of both ajuda arrays when no grid cell is selected. It does the same if
    ''' reading the selection throws.
    ''' </summary>
    Private Sub natejarLink()
        Try
            If TrV.SelectedCells.Count = 0 Then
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
    ''' Builds the tree depth-first. With Nothing it adds top-level rows, those whose ConceptePare
    ''' is 'Concept', to TrV.Nodes. With a node it adds the rows whose ConceptePare equals that
    ''' node's Tag, which holds the parent's Clau. Siblings are ordered by Clau.
    ''' </summary>
    Private Sub CrearNodosDelPadre(ByVal NodePare As TreeGridNode)
        Dim i As Integer = 0
        Dim ImpS As String
        If Not NodePare Is Nothing Then
            Dim HijosPadre() As DataRow = DsConceptes.Conceptes.Select("ConceptePare='" & NodePare.Tag & "'", "Clau")
            If HijosPadre.Length > 0 Then
                ' A VB array bound of Length gives Length+1 slots; e.g. 3 children make 4 slots,
                ' and the resize after the loop trims the array back to 3.
                Dim NuevosNodosPadre(HijosPadre.Length) As TreeGridNode
                For i = 0 To HijosPadre.Length - 1
                    ImpS = ""
                    If HijosPadre(i).Item("IGIValor") IsNot DBNull.Value Then
                        ' For example, an IGIValor of 21 becomes 21.00, written with the current
                        ' culture's decimal separator.
                        ImpS = Format(HijosPadre(i).Item("IGIValor"), "0.00")
                    End If
                    ' When Tipus is null, the type column is left blank and Venciment is shown as
                    ' raw text. Otherwise both codes are turned into labels by the two lookup
                    ' functions.
                    If HijosPadre(i).Item("Tipus") Is DBNull.Value Then
                        NuevosNodosPadre(i) = NodePare.Nodes.Add(HijosPadre(i).Item("Clau").ToString, HijosPadre(i).Item("Concepte").ToString, HijosPadre(i).Item("Compte").ToString, HijosPadre(i).Item("Diari").ToString, ImpS, "", HijosPadre(i).Item("Venciment").ToString)
                    Else
                        NuevosNodosPadre(i) = NodePare.Nodes.Add(HijosPadre(i).Item("Clau").ToString, HijosPadre(i).Item("Concepte").ToString, HijosPadre(i).Item("Compte").ToString, HijosPadre(i).Item("Diari").ToString, ImpS, ObtenirTipusTExt(CInt(HijosPadre(i).Item("Tipus").ToString)), ObtenirVencimentText(CInt(HijosPadre(i).Item("Venciment").ToString)))

                    End If


                    NodePare.Expand()
                    NuevosNodosPadre(i).ImageIndex = 0
                    'Poso el valor Tag, on hi posare la clau
                    NuevosNodosPadre(i).Tag = HijosPadre(i).Item("Clau")
                    If Not NodePare.Nodes.Contains(NuevosNodosPadre(i)) Then
                        Continue For
                    ElseIf DsConceptes.Conceptes.Compute("Max(Clau)", "ConceptePare='" & HijosPadre(i).Item("Clau") & "'") IsNot DBNull.Value Then
                        CrearNodosDelPadre(NuevosNodosPadre(i))
                    Else

                    End If

                Next

                If NuevosNodosPadre.Length > 0 Then Array.Resize(NuevosNodosPadre, NuevosNodosPadre.Length - 1)
            Else


            End If
        Else

            Dim HijosPadre() As DataRow = DsConceptes.Conceptes.Select("ConceptePare='Concept'", "Clau")
            If HijosPadre.Length > 0 Then
                Dim NuevosNodosPadre(HijosPadre.Length) As TreeGridNode
                For i = 0 To HijosPadre.Length - 1
                    ImpS = ""
                    If HijosPadre(i).Item("IGIValor") IsNot DBNull.Value Then
                        ImpS = Format(HijosPadre(i).Item("IGIValor"), "0.00")
                    End If
                    If HijosPadre(i).Item("Tipus") Is DBNull.Value Then
                        NuevosNodosPadre(i) = Me.TrV.Nodes.Add(HijosPadre(i).Item("Clau").ToString, HijosPadre(i).Item("Concepte").ToString, HijosPadre(i).Item("Compte").ToString, HijosPadre(i).Item("Diari").ToString, ImpS, "", If(HijosPadre(i).Item("Venciment").ToString = "", "", ObtenirVencimentText(CInt(HijosPadre(i).Item("Venciment").ToString))))
                    Else
                        NuevosNodosPadre(i) = Me.TrV.Nodes.Add(HijosPadre(i).Item("Clau").ToString, HijosPadre(i).Item("Concepte").ToString, HijosPadre(i).Item("Compte").ToString, HijosPadre(i).Item("Diari").ToString, ImpS, ObtenirTipusTExt(CInt(HijosPadre(i).Item("Tipus").ToString)), ObtenirVencimentText(CInt(HijosPadre(i).Item("Venciment").ToString)))


                    End If
                    ' Indexes the grid's top-level nodes by the loop counter, so it expands the
                    ' node just added when the grid started empty.
                    Me.TrV.Nodes(i).Expand()
                    NuevosNodosPadre(i).ImageIndex = 0
                    'Poso el valor Tag, on hi posare la clau
                    NuevosNodosPadre(i).Tag = HijosPadre(i).Item("Clau")
                    If Not Me.TrV.Nodes.Contains(NuevosNodosPadre(i)) Then
                        Continue For
                    Else
                        ' At the top level the method always recurses. The child call does its own
                        ' Select and adds nothing when there are no matching rows.
                        CrearNodosDelPadre(NuevosNodosPadre(i))
                    End If

                Next

                If NuevosNodosPadre.Length > 0 Then Array.Resize(NuevosNodosPadre, NuevosNodosPadre.Length - 1)
            Else


            End If
        End If

    End Sub
    ''' <summary>
    ''' Maps codes 1 to 3 to labels. Any other code gets the same label as 1.
    ''' </summary>
    Private Function ObtenirTipusTExt(ByVal tidx As Integer) As String
        Dim Retorn As String = ""
        Select Case tidx
            Case 1
                Retorn = "Ambdos"
            Case 2
                Retorn = "Dèbit"
            Case 3
                Retorn = "Crèdit"
            Case Else
                Retorn = "Ambdos"
        End Select
        Return Retorn
    End Function

    ''' <summary>
    ''' Maps codes 1 to 3 like ObtenirTipusTExt. Unknown codes get the label for 1.
    ''' </summary>
    Private Function ObtenirVencimentText(ByVal Vidx As Integer) As String
        Dim Retorn As String = ""
        Select Case Vidx
            Case 1
                Retorn = "Supressió"
            Case 2
                Retorn = "Creació"
            Case 3
                Retorn = "No"
            Case Else
                Retorn = "Supressió"
        End Select
        Return Retorn
    End Function
    Private Sub AjudaConceptes_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ' If there is no current node, this line throws NullReferenceException, and the Catch
            ' below blanks all four slots.
            If String.IsNullOrEmpty(Me.TrV.CurrentNode.Tag) Then
                EntradaDades.ajuda(0) = ""
                EntradaDades.ajuda(1) = ""
                OperacionsPredef.ajuda(0) = ""
                OperacionsPredef.ajuda(1) = ""
            Else

                EntradaDades.ajuda(0) = Me.TrV.CurrentNode.Tag
                OperacionsPredef.ajuda(0) = Me.TrV.CurrentNode.Tag
                ' FindByClau looks the row up by its key Clau. The node's Tag is that key, so the
                ' lookup finds the row the node was built from.
                If Me.DsConceptes.Conceptes.FindByClau(Me.TrV.CurrentNode.Tag).Item("Concepte") IsNot DBNull.Value Then
                    EntradaDades.ajuda(1) = DsConceptes.Conceptes.FindByClau(Me.TrV.CurrentNode.Tag).Item("Concepte")
                    OperacionsPredef.ajuda(1) = DsConceptes.Conceptes.FindByClau(Me.TrV.CurrentNode.Tag).Item("Concepte")
                Else
                    EntradaDades.ajuda(1) = ""
                    OperacionsPredef.ajuda(1) = ""
                End If
            End If

        Catch ex As NullReferenceException
            EntradaDades.ajuda(0) = ""
            EntradaDades.ajuda(1) = ""
            OperacionsPredef.ajuda(0) = ""
            OperacionsPredef.ajuda(1) = ""
        End Try
        Try
            ' This runs after the copy above, so without a confirming double-click or space the
            ' copied values are overwritten with blanks.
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
        ' This is a last check: the slots are also blanked when no cell is selected.
        Me.natejarLink()
        Try
            ' Forces a garbage collection and ignores any exception it raises.
            System.GC.Collect()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TrV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TrV.CellDoubleClick
        ' Marks the close as a confirmed choice before FormClosed reads okSel.
        okSel = True
        Me.Close()
    End Sub

    Private Sub AjudaConceptes_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The grid is hidden while the whole tree is added, so it is not redrawn for each node,
        ' and shown again once the tree is complete.
        TrV.Visible = False
        CrearNodosDelPadre(Nothing)
        TrV.Visible = True
        ' Deselects the initial cell so nothing looks chosen. If the user closes the form without
        ' picking a cell, natejarLink clears the result.
        If TrV.CurrentCell IsNot Nothing Then TrV.CurrentCell.Selected = False
    End Sub

    Private Sub TrV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TrV.KeyDown
        ' Escape closes without setting okSel, so FormClosed returns blanks.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub TrV_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TrV.KeyPress
        ' The space key confirms the current node, the same way a double-click does.
        If e.KeyChar = " " Then
            okSel = True
            Me.Close()
        End If
    End Sub

End Class
