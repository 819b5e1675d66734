' Stand-in for the Infragistics grid: rows, cells and event arguments. A row is a data row of the
' grid's band (flat grids: a row of the bound DataGridView; hierarchical grids: a node of the tree
' built from the DataSet's relations); its cells read and write the data row's values.
Imports System.ComponentModel
Imports System.Globalization

Namespace Infragistics.Win.UltraWinGrid

    Public Class CellEventArgs
        Inherits EventArgs
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
    End Class

    Public Class CancelableCellEventArgs
        Inherits CancelEventArgs
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
    End Class

    Public Class DoubleClickCellEventArgs
        Inherits EventArgs
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
    End Class

    Public Class RowEventArgs
        Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class

    Public Class BeforeRowsDeletedEventArgs
        Inherits CancelEventArgs
        Public Sub New(rows As UltraGridRow(), displayPromptMsg As Boolean)
            Me.Rows = rows
            Me.DisplayPromptMsg = displayPromptMsg
        End Sub
        Public ReadOnly Property Rows As UltraGridRow()
        Public Property DisplayPromptMsg As Boolean
    End Class

    Public Class BeforeUltraGridPerformActionEventArgs
        Inherits CancelEventArgs
        Public Sub New(action As UltraGridAction)
            UltraGridAction = action
        End Sub
        Public ReadOnly Property UltraGridAction As UltraGridAction
    End Class

    Public Class SummaryValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(value As SummaryValue)
            SummaryValue = value
        End Sub
        Public ReadOnly Property SummaryValue As SummaryValue
    End Class

    Public Class ColumnFilter
        Friend Sub New(column As UltraGridColumn)
            Me.Column = column
        End Sub
        Public ReadOnly Property Column As UltraGridColumn
    End Class

    Public Class ColumnFiltersCollection
        Private ReadOnly _band As UltraGridBand
        Friend Sub New(band As UltraGridBand)
            _band = band
        End Sub
        ''' <summary>
        ''' Each access builds a new ColumnFilter that holds only its column, so no filter
        ''' conditions are kept between calls, unlike Infragistics, where the collection keeps one
        ''' filter per column and that filter holds its conditions.
        ''' </summary>
        Default Public ReadOnly Property Item(key As String) As ColumnFilter
            Get
                Return New ColumnFilter(_band.Columns(key))
            End Get
        End Property
    End Class

    ''' <summary>The rows of a band: the grid's top rows, or the child rows under one row.</summary>
    Public Class RowsCollection
        Implements IEnumerable(Of UltraGridRow)
        Private ReadOnly _grid As UltraGrid
        Private ReadOnly _list As List(Of UltraGridRow)

        Friend Sub New(grid As UltraGrid, list As List(Of UltraGridRow))
            _grid = grid
            _list = list
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                If _list Is Nothing Then Return _grid.TopRowCount()
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                If index < 0 OrElse index >= Count Then Throw New IndexOutOfRangeException()
                If _list Is Nothing Then Return _grid.TopRow(index)
                Return _list(index)
            End Get
        End Property

        Public ReadOnly Property ColumnFilters As ColumnFiltersCollection
            Get
                Return New ColumnFiltersCollection(_grid.DisplayLayout.Bands(0))
            End Get
        End Property

        ''' <summary>Hierarchical grids always show every level open.</summary>
        Public Sub ExpandAll(recursive As Boolean)
            ' In this stub the recursive argument is ignored and the call only repaints the grid,
            ' because its hierarchical rows are always shown fully open; in Infragistics,
            ' ExpandAll expands the rows and, with recursive, their descendants too.
            _grid.Refresh()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of UltraGridRow) Implements IEnumerable(Of UltraGridRow).GetEnumerator
            Dim items As New List(Of UltraGridRow)
            For i = 0 To Count - 1
                items.Add(Item(i))
            Next
            Return items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class UltraGridChildBand
        Friend Sub New(rows As RowsCollection)
            Me.Rows = rows
        End Sub
        Public ReadOnly Property Rows As RowsCollection
    End Class

    Public Class ChildBandsCollection
        Private ReadOnly _row As UltraGridRow
        Friend Sub New(row As UltraGridRow)
            _row = row
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraGridChildBand
            Get
                While _row.Children.Count <= index
                    _row.Children.Add(New List(Of UltraGridRow))
                End While
                Return New UltraGridChildBand(New RowsCollection(_row.Grid, _row.Children(index)))
            End Get
        End Property
    End Class

    Public Class UltraGridRow
        Friend ReadOnly Grid As UltraGrid
        ''' <summary>The DataRow (or, for a row without one, the DataGridViewRow) the row stands for.</summary>
        Friend ReadOnly Key As Object
        Friend ParentRow As UltraGridRow
        Friend Level As Integer
        Friend DgvIndexCache As Integer = -1
        Friend ReadOnly Children As New List(Of List(Of UltraGridRow))
        Friend ReadOnly CellMap As New Dictionary(Of String, UltraGridCell)(StringComparer.OrdinalIgnoreCase)
        Private _activation As Activation = Activation.AllowEdit

        Friend Sub New(grid As UltraGrid, key As Object)
            Me.Grid = grid
            Me.Key = key
            Cells = New CellsCollection(Me)
            ChildBands = New ChildBandsCollection(Me)
        End Sub

        Public ReadOnly Property Cells As CellsCollection
        Public ReadOnly Property ChildBands As ChildBandsCollection
        Public ReadOnly Property CellAppearance As New Appearance

        Friend ReadOnly Property DataRow As DataRow
            Get
                Return TryCast(Key, DataRow)
            End Get
        End Property

        Friend ReadOnly Property Band As UltraGridBand
            Get
                Return Grid.DisplayLayout.Bands(Level)
            End Get
        End Property

        ''' <summary>Position among the rows of its band (and parent).</summary>
        Public ReadOnly Property Index As Integer
            Get
                If Grid.Hierarchical Then
                    If ParentRow Is Nothing Then Return Grid.TopList.IndexOf(Me)
                    For Each l In ParentRow.Children
                        If l.Contains(Me) Then Return l.IndexOf(Me)
                    Next
                    Return -1
                End If
                Return Grid.DgvIndexOf(Me)
            End Get
        End Property

        Public Property Activation As Activation
            Get
                Return _activation
            End Get
            Set(value As Activation)
                _activation = value
            End Set
        End Property

        Public WriteOnly Property Activated As Boolean
            Set(value As Boolean)
                If value Then Grid.ActivateRow(Me)
            End Set
        End Property

        ''' <summary>Commits the pending edit of the row to its DataRow.</summary>
        Public Function Update() As Boolean
            Return Grid.UpdateRow(Me)
        End Function

        Public Function Delete() As Boolean
            Return Grid.DeleteRows(New UltraGridRow() {Me}, True)
        End Function
    End Class

    Public Class CellsCollection
        Private ReadOnly _row As UltraGridRow

        Friend Sub New(row As UltraGridRow)
            _row = row
        End Sub

        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Dim c As UltraGridCell = Nothing
                If Not _row.CellMap.TryGetValue(key, c) Then
                    If Not _row.Grid.HasColumn(_row, key) Then Throw New ArgumentException("Key not found: " & key, NameOf(key))
                    c = New UltraGridCell(_row, _row.Band.Columns(key))
                    _row.CellMap(key) = c
                End If
                Return c
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return Item(_row.Grid.ColumnKeys(_row)(index))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _row.Grid.ColumnKeys(_row).Count
            End Get
        End Property
    End Class

    Public Class UltraGridCell
        Private _activation As Activation = Activation.AllowEdit
        Private _editor As Control

        Friend Sub New(row As UltraGridRow, column As UltraGridColumn)
            Me.Row = row
            Me.Column = column
        End Sub

        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property Column As UltraGridColumn
        Public Property TabStop As DefaultableBoolean

        ''' <summary>The committed value; DBNull.Value when empty. Strings are converted to the
        ''' column's type with the current culture.</summary>
        Public Property Value As Object
            Get
                Return Row.Grid.GetCellValue(Me)
            End Get
            Set(value As Object)
                Row.Grid.SetCellValue(Me, value)
            End Set
        End Property

        Public ReadOnly Property Text As String
            Get
                ' This is the committed value turned into text with the current culture, without
                ' the column's Format and without any pending edit text, unlike Infragistics,
                ' whose cell Text gives the text as displayed in the cell.
                Return Convert.ToString(Value, CultureInfo.CurrentCulture)
            End Get
        End Property

        Public Property Activation As Activation
            Get
                Return _activation
            End Get
            Set(value As Activation)
                _activation = value
            End Set
        End Property

        Friend ReadOnly Property EffectiveActivation As Activation
            Get
                Return CType(Math.Max(Math.Max(CInt(_activation), CInt(Row.Activation)), CInt(Column.CellActivation)), Activation)
            End Get
        End Property

        Friend ReadOnly Property IsTabStop As Boolean
            Get
                If TabStop = DefaultableBoolean.Default Then Return Column.TabStop
                Return TabStop = DefaultableBoolean.True
            End Get
        End Property

        Public WriteOnly Property Activated As Boolean
            Set(value As Boolean)
                If value Then Row.Grid.ActivateCell(Me)
            End Set
        End Property

        Public ReadOnly Property IsInEditMode As Boolean
            Get
                Return Row.Grid.IsEditing(Me)
            End Get
        End Property

        ''' <summary>A control (UltraMaskedEdit) that edits this cell instead of the grid's text box.</summary>
        Public Property EditorControl As Control
            Get
                Return _editor
            End Get
            Set(value As Control)
                _editor = value
            End Set
        End Property

        Public ReadOnly Property EditorControlResolved As Control
            Get
                ' This returns only the editor control set on this cell, unlike Infragistics,
                ' where the resolved editor falls back to the column's editor control when the
                ' cell has none of its own.
                Return _editor
            End Get
        End Property

        Public Property SelStart As Integer
            Get
                Return Row.Grid.GetSelection(Me).X
            End Get
            Set(value As Integer)
                Row.Grid.SetSelection(Me, value, -1)
            End Set
        End Property

        Public Property SelLength As Integer
            Get
                Return Row.Grid.GetSelection(Me).Y
            End Get
            Set(value As Integer)
                Row.Grid.SetSelection(Me, -1, value)
            End Set
        End Property
    End Class

End Namespace
