' Stand-in for AdvancedDataGridView (TreeGridView, TreeGridColumn, TreeGridNode): a DataGridView whose
' rows are nodes of a tree. A node's row is in the grid while its parent is shown and expanded; the
' tree column indents each node by its level, draws the +/- box that expands or collapses it on a
' click, and the node's image from the grid's ImageList. Nodes.Buscar/BuscarTag find a node by Tag,
' compared by value.
Imports System.ComponentModel

Namespace AdvancedDataGridView

    Public Class TreeGridView
        Inherits DataGridView

        Public Sub New()
            _Nodes = New TreeGridNodeCollection(Me, Nothing)
            AllowUserToAddRows = False
        End Sub

        ''' <summary>The top-level nodes (Level 1, Parent Nothing).</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public ReadOnly Property Nodes As TreeGridNodeCollection

        <Browsable(False)>
        Public ReadOnly Property CurrentNode As TreeGridNode
            Get
                Return TryCast(CurrentRow, TreeGridNode)
            End Get
        End Property

        Public Property ImageList As ImageList

        ''' <summary>Puts the node's row at index and, when it is expanded, its children's below; returns the next index.</summary>
        Friend Function MostraFiles(ByVal node As TreeGridNode, ByVal index As Integer) As Integer
            If node.DataGridView Is Me Then Return node.Index + 1
            If node.Cells.Count = 0 Then node.CreateCells(Me, node.ValorsPendents)
            Rows.Insert(index, node)
            index += 1
            If node.IsExpanded Then
                For Each fill In node.Nodes.Vius()
                    index = MostraFiles(fill, index)
                Next
            End If
            Return index
        End Function

        ''' <summary>Takes the rows of the node and of its shown descendants out of the grid.</summary>
        Friend Sub AmagaFiles(ByVal node As TreeGridNode)
            For Each fill In node.Nodes.Vius()
                AmagaFiles(fill)
            Next
            If node.DataGridView Is Me Then Rows.Remove(node)
        End Sub

    End Class

    Public Class TreeGridColumn
        Inherits DataGridViewTextBoxColumn

        Public Sub New()
            CellTemplate = New TreeGridCell
        End Sub

        Public Property DefaultNodeImage As Image

        Public Overrides Function Clone() As Object
            Dim c = CType(MyBase.Clone(), TreeGridColumn)
            c.DefaultNodeImage = DefaultNodeImage
            Return c
        End Function
    End Class

    ''' <summary>The tree column's cell: indented by the node's level, with the +/- box and the node's image.</summary>
    Public Class TreeGridCell
        Inherits DataGridViewTextBoxCell

        Private Const Sagnat As Integer = 16

        Private ReadOnly Property Node As TreeGridNode
            Get
                Return TryCast(OwningRow, TreeGridNode)
            End Get
        End Property

        Private Function Esquerra(ByVal n As TreeGridNode) As Integer
            Return (Math.Max(n.Level, 1) - 1) * Sagnat
        End Function

        Private Function Imatge(ByVal n As TreeGridNode) As Image
            Dim grid = TryCast(DataGridView, TreeGridView)
            If grid IsNot Nothing AndAlso grid.ImageList IsNot Nothing AndAlso n.ImageIndex >= 0 AndAlso n.ImageIndex < grid.ImageList.Images.Count Then
                Return grid.ImageList.Images(n.ImageIndex)
            End If
            Dim col = TryCast(OwningColumn, TreeGridColumn)
            Return If(col Is Nothing, Nothing, col.DefaultNodeImage)
        End Function

        Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer,
                                      ByVal cellState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String,
                                      ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
            Dim n = Node
            If n Is Nothing Then
                MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
                Return
            End If
            Dim img = Imatge(n)
            Dim x As Integer = cellBounds.X + Esquerra(n)
            Dim estil As New DataGridViewCellStyle(cellStyle)
            estil.Padding = New Padding(Esquerra(n) + Sagnat + If(img Is Nothing, 0, Sagnat), cellStyle.Padding.Top, cellStyle.Padding.Right, cellStyle.Padding.Bottom)
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, estil, advancedBorderStyle, paintParts)
            Dim mig As Integer = cellBounds.Y + cellBounds.Height \ 2
            If n.Nodes.Vius().Any() Then
                Dim caixa As New Rectangle(x + 4, mig - 4, 8, 8)
                graphics.FillRectangle(Brushes.White, caixa)
                graphics.DrawRectangle(Pens.Gray, caixa)
                graphics.DrawLine(Pens.Black, caixa.X + 2, mig, caixa.Right - 2, mig)
                If Not n.IsExpanded Then graphics.DrawLine(Pens.Black, caixa.X + 4, caixa.Y + 2, caixa.X + 4, caixa.Bottom - 2)
            End If
            If img IsNot Nothing Then graphics.DrawImage(img, New Rectangle(x + Sagnat, mig - 8, 16, 16))
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As DataGridViewCellMouseEventArgs)
            Dim n = Node
            If n IsNot Nothing AndAlso e.X >= Esquerra(n) AndAlso e.X < Esquerra(n) + Sagnat Then
                If n.IsExpanded Then n.Collapse() Else n.Expand()
            End If
            MyBase.OnMouseDown(e)
        End Sub
    End Class

    Public Class TreeGridNode
        Inherits DataGridViewRow

        Friend Pare As TreeGridNode
        Friend Col As TreeGridNodeCollection
        Friend ValorsPendents As Object() = New Object() {}

        Public Sub New()
            _Nodes = New TreeGridNodeCollection(Nothing, Me)
        End Sub

        ''' <summary>The child nodes.</summary>
        Public ReadOnly Property Nodes As TreeGridNodeCollection

        ''' <summary>The node above, Nothing for a top-level node.</summary>
        Public ReadOnly Property Parent As TreeGridNode
            Get
                Return Pare
            End Get
        End Property

        ''' <summary>1 for a top-level node, one more per level below; 0 while it is in no tree.</summary>
        Public ReadOnly Property Level As Integer
            Get
                If Pare IsNot Nothing Then Return Pare.Level + 1
                Return If(Col IsNot Nothing AndAlso Col.Grid IsNot Nothing, 1, 0)
            End Get
        End Property

        Public Property ImageIndex As Integer = -1
        Public ReadOnly Property IsExpanded As Boolean

        ''' <summary>The grid the node's tree belongs to, Nothing while it is in no grid's tree.</summary>
        Friend ReadOnly Property Arbre As TreeGridView
            Get
                If Pare IsNot Nothing Then Return Pare.Arbre
                Return If(Col Is Nothing, Nothing, Col.Grid)
            End Get
        End Property

        ''' <summary>Shows the children under the node (when the node itself is shown).</summary>
        Public Function Expand() As Boolean
            If _IsExpanded Then Return True
            _IsExpanded = True
            Dim grid = Arbre
            If grid IsNot Nothing AndAlso DataGridView Is grid Then
                Dim fila As Integer = Index + 1
                For Each fill In Nodes.Vius()
                    fila = grid.MostraFiles(fill, fila)
                Next
                InvalidateCell()
            End If
            Return True
        End Function

        Public Function Collapse() As Boolean
            If Not _IsExpanded Then Return True
            _IsExpanded = False
            Dim grid = Arbre
            If grid IsNot Nothing AndAlso DataGridView Is grid Then
                For Each fill In Nodes.Vius()
                    grid.AmagaFiles(fill)
                Next
                InvalidateCell()
            End If
            Return True
        End Function

        Private Sub InvalidateCell()
            If DataGridView IsNot Nothing AndAlso Index >= 0 Then DataGridView.InvalidateRow(Index)
        End Sub

        ''' <summary>Index of the last row of this node and its shown descendants.</summary>
        Friend Function DarreraFila() As Integer
            Dim darrera As Integer = Index
            If _IsExpanded Then
                For Each fill In Nodes.Vius()
                    If fill.DataGridView Is DataGridView Then darrera = Math.Max(darrera, fill.DarreraFila())
                Next
            End If
            Return darrera
        End Function

        ''' <summary>A node under a collapsed parent has no row in the grid: selecting it is kept off (Mono throws there).</summary>
        Public Overrides Property Selected As Boolean
            Get
                Return Mostrat AndAlso MyBase.Selected
            End Get
            Set(ByVal value As Boolean)
                If Mostrat Then MyBase.Selected = value
            End Set
        End Property

        Friend ReadOnly Property Mostrat As Boolean
            Get
                Return DataGridView IsNot Nothing AndAlso DataGridView Is Arbre
            End Get
        End Property
    End Class

    Public Class TreeGridNodeCollection
        Implements IEnumerable(Of TreeGridNode)

        Private ReadOnly llista As New List(Of TreeGridNode)
        Friend ReadOnly Grid As TreeGridView
        Private ReadOnly propietari As TreeGridNode

        Friend Sub New(ByVal grid As TreeGridView, ByVal owner As TreeGridNode)
            Me.Grid = grid
            propietari = owner
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As TreeGridNode
            Get
                Return llista(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return llista.Count
            End Get
        End Property

        ''' <summary>Nodes still under this collection's owner (Add moves a node without taking it out of its old list).</summary>
        Friend Function Vius() As List(Of TreeGridNode)
            Return llista.Where(Function(n) n.Col Is Me AndAlso n.Pare Is propietari).ToList()
        End Function

        ''' <summary>Adds a node with these cell values, in column order.</summary>
        Public Function Add(ByVal ParamArray values As Object()) As TreeGridNode
            Dim node As New TreeGridNode With {.ValorsPendents = values}
            Return Add(node)
        End Function

        Public Function Add(ByVal node As TreeGridNode) As TreeGridNode
            Insert(llista.Count, node)
            Return node
        End Function

        Public Sub Insert(ByVal index As Integer, ByVal node As TreeGridNode)
            Dim grid = If(propietari Is Nothing, Me.Grid, propietari.Arbre)
            If node.Mostrat Then CType(node.DataGridView, TreeGridView).AmagaFiles(node)
            llista.Insert(index, node)
            node.Pare = propietari
            node.Col = Me
            If node.Cells.Count = 0 AndAlso grid IsNot Nothing Then node.CreateCells(grid, node.ValorsPendents)
            If grid Is Nothing Then Return
            If propietari IsNot Nothing AndAlso Not (propietari.Mostrat AndAlso propietari.IsExpanded) Then
                If propietari.Mostrat Then grid.InvalidateRow(propietari.Index)
                Return
            End If
            ' The row goes after the last shown row of the previous sibling, else just after the owner.
            Dim fila As Integer = If(propietari Is Nothing, 0, propietari.Index + 1)
            Dim anteriors = Vius()
            Dim pos As Integer = anteriors.IndexOf(node)
            If pos > 0 Then fila = anteriors(pos - 1).DarreraFila() + 1
            grid.MostraFiles(node, fila)
        End Sub

        Public Sub Remove(ByVal node As TreeGridNode)
            Dim viu As Boolean = node.Col Is Me AndAlso node.Pare Is propietari
            ' A node further down is taken out of the collection that holds it.
            If Not llista.Remove(node) AndAlso node.Col IsNot Nothing Then
                node.Col.Remove(node)
                Return
            End If
            If Not viu Then Return
            If node.Mostrat Then CType(node.DataGridView, TreeGridView).AmagaFiles(node)
            node.Pare = Nothing
            node.Col = Nothing
        End Sub

        Public Function Contains(ByVal node As TreeGridNode) As Boolean
            Return llista.Contains(node)
        End Function

        ''' <summary>The first node, here or below (below start when given), whose Tag equals node's Tag; Nothing when none.</summary>
        Public Function Buscar(ByVal node As TreeGridNode, ByVal start As TreeGridNode) As TreeGridNode
            Return Cerca(node.Tag, start)
        End Function

        ''' <summary>The first node, here or below (below start when given), whose Tag equals tag; Nothing when none.</summary>
        Public Function BuscarTag(ByVal tag As Long, ByVal start As TreeGridNode) As TreeGridNode
            Return Cerca(tag, start)
        End Function

        Private Function Cerca(ByVal tag As Object, ByVal start As TreeGridNode) As TreeGridNode
            If start IsNot Nothing Then Return start.Nodes.Cerca(tag, Nothing)
            If tag Is Nothing Then Return Nothing
            Dim text As String = Convert.ToString(tag)
            For Each n In Vius()
                If n.Tag IsNot Nothing AndAlso Convert.ToString(n.Tag) = text Then Return n
                Dim trobat = n.Nodes.Cerca(tag, Nothing)
                If trobat IsNot Nothing Then Return trobat
            Next
            Return Nothing
        End Function

        Public Function GetEnumerator() As IEnumerator(Of TreeGridNode) Implements IEnumerable(Of TreeGridNode).GetEnumerator
            Return llista.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

End Namespace
