' Stand-in for the Infragistics UltraGrid, built on DataGridView. Flat bands are bound to the
' DataSource/DataMember list (so other controls bound to the same list follow the active row);
' a band whose table has child relations (and child bands in the designer) is shown as an indented
' tree with every level open. It raises the grid events the forms handle, in the order they
' expect, keeps per-row/per-cell activation and tab stops, computes the band summaries (Sum and
' formula, through the calc manager) into a footer line, and hosts per-cell editor controls.
Imports System.ComponentModel
Imports System.Globalization

Namespace Infragistics.Win.UltraWinGrid

    Public Class UltraGrid
        Inherits DataGridView
        Implements ISupportInitialize

        Public Event BeforeRowDeactivate(sender As Object, e As CancelEventArgs)
        Public Event BeforeCellDeactivate(sender As Object, e As CancelEventArgs)
        Public Event BeforeRowActivate(sender As Object, e As RowEventArgs)
        Public Event AfterRowActivate(sender As Object, e As EventArgs)
        Public Event BeforeCellActivate(sender As Object, e As CancelableCellEventArgs)
        Public Event AfterCellActivate(sender As Object, e As EventArgs)
        Public Event AfterEnterEditMode(sender As Object, e As EventArgs)
        Public Event AfterCellUpdate(sender As Object, e As CellEventArgs)
        Public Event CellChange(sender As Object, e As CellEventArgs)
        Public Event ClickCellButton(sender As Object, e As CellEventArgs)
        Public Event DoubleClickCell(sender As Object, e As DoubleClickCellEventArgs)
        Public Event BeforeRowsDeleted(sender As Object, e As BeforeRowsDeletedEventArgs)
        Public Event AfterRowsDeleted(sender As Object, e As EventArgs)
        Public Event BeforePerformAction(sender As Object, e As BeforeUltraGridPerformActionEventArgs)
        Public Event SummaryValueChanged(sender As Object, e As SummaryValueChangedEventArgs)
        ''' <summary>Raised for keys typed in the grid and in its cell editors.</summary>
        Public Shadows Event KeyPress As KeyPressEventHandler
        Public Shadows Event KeyUp As KeyEventHandler
        ''' <summary>Raised when focus enters or leaves the grid as a whole (not its own editors).</summary>
        Public Shadows Event GotFocus As EventHandler
        Public Shadows Event LostFocus As EventHandler

        Public ReadOnly Property DisplayLayout As UltraGridLayout

        ''' <summary>True while the grid or one of its cell editors has the focus.</summary>
        Public Shadows ReadOnly Property Focused As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property
        Public Property CalcManager As UltraWinCalcManager.UltraCalcManager
        Public Property ImageList As ImageList

        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _initializing As Boolean
        Private _apiDepth As Integer
        Private _inBeforeCell As Integer
        Private _redirect As UltraGridCell
        Private _hosted As UltraGridCell
        Private _hostedText As String
        Private _cellChanges As Integer
        Private ReadOnly _rowMap As New Dictionary(Of Object, UltraGridRow)
        Private ReadOnly _hooked As New HashSet(Of Control)
        Private ReadOnly _summaryValues As New Dictionary(Of String, Object)
        Private ReadOnly _footer As New Label With {.Dock = DockStyle.Bottom, .Height = 18, .Visible = False, .TextAlign = ContentAlignment.MiddleRight}
        Private ReadOnly _cellButton As New Label With {.Text = "...", .Visible = False, .BorderStyle = BorderStyle.FixedSingle, .TextAlign = ContentAlignment.MiddleCenter, .BackColor = SystemColors.Control}
        Private _summaryPending As Boolean
        Friend Hierarchical As Boolean
        ''' <summary>The add-row (AllowAddNew FixedAddRowOnTop): going below the last row (Tab, Down,
        ''' BelowCell, a click under the rows) adds an empty row to the band's table.</summary>
        Private AddRowAllowed As Boolean
        Friend ReadOnly TopList As New List(Of UltraGridRow)
        Private _treeDirty As Boolean
        Private ReadOnly _treeTables As New List(Of DataTable)

        Public Sub New()
            DisplayLayout = New UltraGridLayout(Me)
            EditMode = DataGridViewEditMode.EditProgrammatically
            AutoGenerateColumns = True
            MultiSelect = False
            AllowUserToAddRows = False
            Controls.Add(_footer)
            Controls.Add(_cellButton)
            AddHandler _cellButton.Click, Sub() If ActiveCell IsNot Nothing Then RaiseEvent ClickCellButton(Me, New CellEventArgs(ActiveCell))
        End Sub

#Region "Binding"
        Public Shadows Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                If Not _initializing Then Bind()
            End Set
        End Property

        Public Shadows Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                If Not _initializing Then Bind()
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Dim o = DisplayLayout.Override
            AddRowAllowed = o.AllowAddNew = AllowAddNew.FixedAddRowOnTop AndAlso o.AllowUpdate <> DefaultableBoolean.False
            AllowUserToDeleteRows = o.AllowDelete <> DefaultableBoolean.False
            RowHeadersVisible = o.RowSelectors <> DefaultableBoolean.False
            Bind()
        End Sub

        Private Function BandTable() As DataTable
            Dim ds = TryCast(_dataSource, DataSet)
            If ds IsNot Nothing Then
                If ds.Tables.Contains(_dataMember) Then Return ds.Tables(_dataMember)
                If _dataMember = "" AndAlso ds.Tables.Count > 0 Then Return ds.Tables(0)
                Return Nothing
            End If
            Return TryCast(_dataSource, DataTable)
        End Function

        Private Sub Bind()
            If _dataSource Is Nothing Then Return
            Dim table = BandTable()
            Hierarchical = table IsNot Nothing AndAlso table.ChildRelations.Count > 0 AndAlso DisplayLayout.Bands.Count > 1
            _apiDepth -= 1000
            Try
                If Hierarchical Then
                    MyBase.DataSource = Nothing
                    WatchTables(table)
                    RebuildTree()
                Else
                    MyBase.DataMember = _dataMember
                    MyBase.DataSource = _dataSource
                    ApplyLayout()
                End If
            Finally
                _apiDepth += 1000
            End Try
            QueueSummaries()
        End Sub

        Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
            MyBase.OnDataBindingComplete(e)
            If Not Hierarchical Then ApplyLayout()
            QueueSummaries()
        End Sub

        ''' <summary>Applies the designer's band-0 columns: order, caption, width, format, hidden;
        ''' adds its unbound columns.</summary>
        Private Sub ApplyLayout()
            If DisplayLayout.Bands.Count = 0 Then Return
            Dim band = DisplayLayout.Bands(0)
            For Each c In band.Columns
                If Not Columns.Contains(c.Key) AndAlso MyBase.DataSource IsNot Nothing AndAlso Not IsBoundKey(c.Key) AndAlso
                   (c.DataType IsNot Nothing OrElse c.Style = ColumnStyle.CheckBox) Then
                    Dim col As DataGridViewColumn = If(c.Style = ColumnStyle.CheckBox OrElse c.DataType Is GetType(Boolean),
                        New DataGridViewCheckBoxColumn(), CType(New DataGridViewTextBoxColumn(), DataGridViewColumn))
                    col.Name = c.Key
                    col.ValueType = If(c.DataType, GetType(Object))
                    Columns.Add(col)
                End If
            Next
            Dim ordered = band.Columns.Where(Function(c) Columns.Contains(c.Key)).OrderBy(Function(c) c.Header.VisiblePosition).ToList()
            For i = 0 To ordered.Count - 1
                Columns(ordered(i).Key).DisplayIndex = Math.Min(i, Columns.Count - 1)
                ApplyColumn(ordered(i))
            Next
        End Sub

        Friend Function ColumnType(key As String, fallback As Type) As Type
            Dim t = BandTable()
            If t IsNot Nothing AndAlso t.Columns.Contains(key) Then Return t.Columns(key).DataType
            Return fallback
        End Function

        Private Function IsBoundKey(key As String) As Boolean
            Dim t = BandTable()
            Return t IsNot Nothing AndAlso t.Columns.Contains(key)
        End Function

        Friend Sub ApplyColumn(c As UltraGridColumn)
            If Not Columns.Contains(c.Key) Then Return
            If Hierarchical Then
                Columns(c.Key).Visible = Not DisplayLayout.Bands.All(Function(b) Not b.Columns.Exists(c.Key) OrElse b.Columns(c.Key).Hidden)
                Return
            End If
            Dim col = Columns(c.Key)
            If col.Visible = c.Hidden AndAlso Not (c.Hidden AndAlso CurrentCell IsNot Nothing AndAlso CurrentCell.OwningColumn Is col) Then col.Visible = Not c.Hidden
            If Not String.IsNullOrEmpty(c.Header.Caption) Then col.HeaderText = c.Header.Caption
            If c.Width > 0 Then col.Width = c.Width
            If Not String.IsNullOrEmpty(c.Format) Then col.DefaultCellStyle.Format = c.Format
        End Sub
#End Region

#Region "Hierarchical bands"
        Private Sub WatchTables(table As DataTable)
            If _treeTables.Contains(table) Then Return
            _treeTables.Add(table)
            AddHandler table.RowChanged, AddressOf TreeDataChanged
            AddHandler table.RowDeleted, AddressOf TreeDataChanged
            AddHandler table.TableCleared, AddressOf TreeDataChanged
            For Each rel As DataRelation In table.ChildRelations
                WatchTables(rel.ChildTable)
            Next
        End Sub

        Private Sub TreeDataChanged(sender As Object, e As EventArgs)
            If _treeDirty Then Return
            _treeDirty = True
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() If _treeDirty Then RebuildTree()))
        End Sub

        Private Sub RebuildTree()
            _treeDirty = False
            Dim table = BandTable()
            _apiDepth -= 1000
            Try
                MyBase.Rows.Clear()
                If Columns.Count = 0 Then
                    For Each key In _treeTables.SelectMany(Function(t) t.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)).Distinct(StringComparer.OrdinalIgnoreCase)
                        Columns.Add(key, key)
                        Columns(key).SortMode = DataGridViewColumnSortMode.NotSortable
                        ApplyColumn(DisplayLayout.Bands(0).Columns(key))
                    Next
                End If
                TopList.Clear()
                _rowMap.Clear()
                For Each r As DataRow In table.Rows
                    If r.RowState <> DataRowState.Deleted Then AddNode(r, 0, Nothing, TopList)
                Next
            Finally
                _apiDepth += 1000
            End Try
        End Sub

        Private Sub AddNode(r As DataRow, level As Integer, parent As UltraGridRow, list As List(Of UltraGridRow))
            Dim node As New UltraGridRow(Me, r) With {.Level = level, .ParentRow = parent}
            list.Add(node)
            Dim values = Columns.Cast(Of DataGridViewColumn)().Select(Function(c) If(r.Table.Columns.Contains(c.Name), r(c.Name), Nothing)).ToArray()
            Dim i = MyBase.Rows.Add(values)
            MyBase.Rows(i).Tag = node
            node.DgvIndexCache = i
            Dim rels = r.Table.ChildRelations
            For k = 0 To rels.Count - 1
                node.Children.Add(New List(Of UltraGridRow))
                For Each child In r.GetChildRows(rels(k))
                    AddNode(child, level + 1, node, node.Children(k))
                Next
            Next
        End Sub

        Private Function FirstVisibleColumn() As DataGridViewColumn
            Return Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).FirstOrDefault()
        End Function

        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            If Not Hierarchical OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Not Columns(e.ColumnIndex).Visible Then Return
            If FirstVisibleColumn() IsNot Columns(e.ColumnIndex) Then Return
            Dim node = TryCast(MyBase.Rows(e.RowIndex).Tag, UltraGridRow)
            If node Is Nothing Then Return
            Dim indent = node.Level * 16 + 18
            e.PaintBackground(e.CellBounds, (e.State And DataGridViewElementStates.Selected) <> 0)
            Dim img = TryCast(node.CellAppearance.Image, Image)
            If img IsNot Nothing Then e.Graphics.DrawImage(img, e.CellBounds.X + indent - 18, e.CellBounds.Y + 1, 16, 16)
            Dim fore = If((e.State And DataGridViewElementStates.Selected) <> 0, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor)
            TextRenderer.DrawText(e.Graphics, Convert.ToString(e.FormattedValue), e.CellStyle.Font,
                New Rectangle(e.CellBounds.X + indent, e.CellBounds.Y, e.CellBounds.Width - indent, e.CellBounds.Height), fore,
                TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            e.Handled = True
        End Sub
#End Region

#Region "Rows and cells"
        Public Shadows ReadOnly Property Rows As RowsCollection
            Get
                If Hierarchical AndAlso _treeDirty Then RebuildTree()
                Return New RowsCollection(Me, If(Hierarchical, TopList, Nothing))
            End Get
        End Property

        ''' <summary>Data rows of a flat grid, without the add-row placeholder.</summary>
        Friend Function TopRowCount() As Integer
            Return MyBase.Rows.Count - If(NewRowIndex >= 0, 1, 0)
        End Function

        Friend Function TopRow(index As Integer) As UltraGridRow
            Return RowFromDgv(index)
        End Function

        Private Function DgvKey(index As Integer) As Object
            Dim r = MyBase.Rows(index)
            Dim drv = TryCast(r.DataBoundItem, DataRowView)
            If drv IsNot Nothing Then Return drv.Row
            Return r
        End Function

        Friend Function RowFromDgv(index As Integer) As UltraGridRow
            If index < 0 OrElse index >= MyBase.Rows.Count Then Return Nothing
            If Hierarchical Then Return TryCast(MyBase.Rows(index).Tag, UltraGridRow)
            Dim key = DgvKey(index)
            Dim row As UltraGridRow = Nothing
            If Not _rowMap.TryGetValue(key, row) Then
                row = New UltraGridRow(Me, key)
                _rowMap(key) = row
            End If
            row.DgvIndexCache = index
            Return row
        End Function

        Friend Function DgvIndexOf(row As UltraGridRow) As Integer
            Dim i = row.DgvIndexCache
            If i >= 0 AndAlso i < MyBase.Rows.Count AndAlso DgvKey(i) Is row.Key Then Return i
            For i = 0 To MyBase.Rows.Count - 1
                If DgvKey(i) Is row.Key Then
                    row.DgvIndexCache = i
                    Return i
                End If
            Next
            Return -1
        End Function

        Private Function RowIndexInDgv(row As UltraGridRow) As Integer
            If Hierarchical Then
                For i = 0 To MyBase.Rows.Count - 1
                    If MyBase.Rows(i).Tag Is row Then Return i
                Next
                Return -1
            End If
            Return DgvIndexOf(row)
        End Function

        Friend Function ColumnKeys(row As UltraGridRow) As List(Of String)
            If Hierarchical AndAlso row.DataRow IsNot Nothing Then
                Dim t = row.DataRow.Table
                Return t.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).Concat(
                    t.ChildRelations.Cast(Of DataRelation)().Select(Function(r) r.RelationName)).ToList()
            End If
            Return Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.Name).ToList()
        End Function

        Friend Function HasColumn(row As UltraGridRow, key As String) As Boolean
            Return ColumnKeys(row).Contains(key, StringComparer.OrdinalIgnoreCase)
        End Function

        Friend Function CellFromDgv(rowIndex As Integer, colIndex As Integer) As UltraGridCell
            Dim row = RowFromDgv(rowIndex)
            If row Is Nothing OrElse colIndex < 0 Then Return Nothing
            Dim key = Columns(colIndex).Name
            If Not HasColumn(row, key) Then Return Nothing
            Return row.Cells(key)
        End Function

        Private Function ColumnIndexOf(cell As UltraGridCell) As Integer
            Return If(Columns.Contains(cell.Column.Key), Columns(cell.Column.Key).Index, -1)
        End Function

        Friend Function GetCellValue(cell As UltraGridCell) As Object
            Dim key = cell.Column.Key
            Dim dr = cell.Row.DataRow
            If dr IsNot Nothing AndAlso dr.Table.Columns.Contains(key) Then
                If Not Hierarchical Then
                    Dim i = DgvIndexOf(cell.Row)
                    Dim drv = If(i >= 0, TryCast(MyBase.Rows(i).DataBoundItem, DataRowView), Nothing)
                    If drv IsNot Nothing Then Return drv(key)
                End If
                If dr.RowState = DataRowState.Deleted Then Return dr(key, DataRowVersion.Original)
                Return dr(key)
            End If
            Dim ri = RowIndexInDgv(cell.Row)
            Dim v As Object = Nothing
            If ri >= 0 AndAlso Columns.Contains(key) Then v = MyBase.Rows(ri).Cells(key).Value
            If v Is Nothing Then v = cell.Column.DefaultCellValue
            If v Is Nothing Then Return DBNull.Value
            If cell.Column.DataType IsNot Nothing Then Return ConvertTo(v, cell.Column.DataType)
            Return v
        End Function

        Friend Shared Function ConvertTo(value As Object, t As Type) As Object
            If value Is Nothing OrElse value Is DBNull.Value Then Return DBNull.Value
            If t Is GetType(Object) OrElse t.IsInstanceOfType(value) Then Return value
            Dim s = TryCast(value, String)
            If s IsNot Nothing AndAlso s.Trim() = "" Then Return DBNull.Value
            If t Is GetType(Boolean) AndAlso s IsNot Nothing Then Return Boolean.Parse(s)
            Return Convert.ChangeType(value, t, CultureInfo.CurrentCulture)
        End Function

        Friend Sub SetCellValue(cell As UltraGridCell, value As Object)
            Dim key = cell.Column.Key
            Dim dr = cell.Row.DataRow
            Dim ri = RowIndexInDgv(cell.Row)
            If dr IsNot Nothing AndAlso dr.Table.Columns.Contains(key) Then
                Dim v = ConvertTo(value, dr.Table.Columns(key).DataType)
                Dim drv = If(Not Hierarchical AndAlso ri >= 0, TryCast(MyBase.Rows(ri).DataBoundItem, DataRowView), Nothing)
                If drv IsNot Nothing Then drv(key) = v Else dr(key) = v
                If Hierarchical AndAlso ri >= 0 AndAlso Columns.Contains(key) Then MyBase.Rows(ri).Cells(key).Value = v
            ElseIf ri >= 0 AndAlso Columns.Contains(key) Then
                MyBase.Rows(ri).Cells(key).Value = If(cell.Column.DataType IsNot Nothing, ConvertTo(value, cell.Column.DataType), value)
            Else
                Return
            End If
            If ri >= 0 AndAlso ri = CurrentCellAddress.Y AndAlso CurrentCell IsNot Nothing AndAlso CurrentCell.OwningColumn.Name = key Then
                If IsCurrentCellInEditMode AndAlso EditingControl IsNot Nothing Then
                    EditingControl.Text = Convert.ToString(CurrentCell.FormattedValue)
                ElseIf _hosted Is cell Then
                    cell.EditorControl.Text = Convert.ToString(value)
                End If
            End If
            If ri >= 0 Then InvalidateRow(ri)
            RecalcSummaries()
        End Sub

        Public Property ActiveRow As UltraGridRow
            Get
                Return RowFromDgv(CurrentCellAddress.Y)
            End Get
            Set(value As UltraGridRow)
                ' Setting Nothing is ignored here, so the active row stays where it was, unlike
                ' Infragistics, where setting ActiveRow to Nothing leaves the grid with no active
                ' row.
                If value IsNot Nothing Then ActivateRow(value)
            End Set
        End Property

        Public ReadOnly Property ActiveCell As UltraGridCell
            Get
                If CurrentCellAddress.X < 0 Then Return Nothing
                Return CellFromDgv(CurrentCellAddress.Y, CurrentCellAddress.X)
            End Get
        End Property

        Friend Function CellAt(pt As Point) As UltraGridCell
            Dim h = HitTest(pt.X, pt.Y)
            If h.Type <> DataGridViewHitTestType.Cell Then Return Nothing
            Return CellFromDgv(h.RowIndex, h.ColumnIndex)
        End Function
#End Region

#Region "Activation and events"
        Private ReadOnly Property EventsLive As Boolean
            Get
                Return _apiDepth > 0 OrElse (_apiDepth = 0 AndAlso ContainsFocus)
            End Get
        End Property

        Friend Sub ActivateRow(row As UltraGridRow)
            Dim ri = RowIndexInDgv(row)
            If ri < 0 Then Return
            Dim ci = CurrentCellAddress.X
            If ci < 0 OrElse Not Columns(ci).Visible Then
                Dim first = FirstVisibleColumn()
                If first Is Nothing Then Return
                ci = first.Index
            End If
            MoveTo(ci, ri)
        End Sub

        Friend Sub ActivateCell(cell As UltraGridCell)
            If _inBeforeCell > 0 Then
                _redirect = cell
                Return
            End If
            Dim ci = ColumnIndexOf(cell)
            Dim ri = RowIndexInDgv(cell.Row)
            If ci >= 0 AndAlso ri >= 0 AndAlso Columns(ci).Visible Then MoveTo(ci, ri)
        End Sub

        Private Sub MoveTo(ci As Integer, ri As Integer)
            _apiDepth += 1
            Try
                If CurrentCellAddress.X = ci AndAlso CurrentCellAddress.Y = ri Then Return
                CurrentCell = MyBase.Rows(ri).Cells(ci)
            Finally
                _apiDepth -= 1
            End Try
        End Sub

        ''' <summary>Every change of the current cell passes here: BeforeRowDeactivate,
        ''' BeforeRowActivate, BeforeCellActivate (may cancel or redirect), then AfterRowActivate,
        ''' AfterCellActivate and, for an editable cell, edit mode and AfterEnterEditMode.</summary>
        Protected Overrides Function SetCurrentCellAddressCore(columnIndex As Integer, rowIndex As Integer, setAnchorCellAddress As Boolean, validateCurrentCell As Boolean, throughMouseClick As Boolean) As Boolean
            Dim oldRow = CurrentCellAddress.Y
            Dim oldCol = CurrentCellAddress.X
            If Not EventsLive OrElse columnIndex < 0 OrElse rowIndex < 0 OrElse (oldRow = rowIndex AndAlso oldCol = columnIndex) Then
                If columnIndex < 0 OrElse rowIndex < 0 Then CommitHosted()
                Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
            End If
            If Not CommitEdit() Then Return False
            Dim rowChanges = rowIndex <> oldRow
            Dim target = RowFromDgv(rowIndex)
            If oldCol >= 0 AndAlso oldRow >= 0 AndAlso oldRow < MyBase.Rows.Count Then
                Dim cd As New CancelEventArgs
                RaiseEvent BeforeCellDeactivate(Me, cd)
                If cd.Cancel Then Return False
            End If
            If rowChanges AndAlso oldRow >= 0 AndAlso oldRow < MyBase.Rows.Count Then
                Dim ce As New CancelEventArgs
                RaiseEvent BeforeRowDeactivate(Me, ce)
                If ce.Cancel Then Return False
            End If
            If rowChanges Then RaiseEvent BeforeRowActivate(Me, New RowEventArgs(target))
            rowIndex = RowIndexInDgv(target)
            If rowIndex < 0 Then Return False
            Dim cell = CellFromDgv(rowIndex, columnIndex)
            _redirect = Nothing
            If cell IsNot Nothing Then
                If cell.EffectiveActivation = Activation.Disabled Then Return False
                Dim cc As New CancelableCellEventArgs(cell)
                _inBeforeCell += 1
                Try
                    RaiseEvent BeforeCellActivate(Me, cc)
                Finally
                    _inBeforeCell -= 1
                End Try
                If cc.Cancel Then Return False
                If _redirect IsNot Nothing AndAlso _redirect IsNot cell Then
                    Dim rc = ColumnIndexOf(_redirect), rr = RowIndexInDgv(_redirect.Row)
                    If rc >= 0 AndAlso rr >= 0 AndAlso Columns(rc).Visible Then
                        columnIndex = rc
                        rowIndex = rr
                    End If
                End If
            End If
            _apiDepth -= 1000
            Dim ok As Boolean
            Try
                ok = MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
            Finally
                _apiDepth += 1000
            End Try
            If Not ok Then Return False
            _apiDepth += 1
            Try
                If rowIndex <> oldRow Then RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
                If CurrentCellAddress.X = columnIndex AndAlso CurrentCellAddress.Y = rowIndex Then
                    RaiseEvent AfterCellActivate(Me, EventArgs.Empty)
                End If
                If ContainsFocus AndAlso CurrentCellAddress.X = columnIndex AndAlso CurrentCellAddress.Y = rowIndex AndAlso Not IsEditing(ActiveCell) Then EnterEditMode()
            Finally
                _apiDepth -= 1
            End Try
            PlaceCellButton()
            Return True
        End Function

        ''' <summary>Commits the cell being edited (grid editor or hosted editor control).</summary>
        Private Shadows Function CommitEdit() As Boolean
            CommitHosted()
            If IsCurrentCellInEditMode Then
                _apiDepth -= 1000
                Try
                    Return MyBase.EndEdit()
                Finally
                    _apiDepth += 1000
                End Try
            End If
            Return True
        End Function

        Private Sub CommitHosted()
            Dim cell = _hosted
            If cell Is Nothing Then Return
            _hosted = Nothing
            Dim ed = cell.EditorControl
            If ed IsNot Nothing Then
                Dim text = ed.Text
                ed.Visible = False
                If Not String.Equals(_hostedText, text) Then
                    cell.Value = text
                    RaiseEvent AfterCellUpdate(Me, New CellEventArgs(cell))
                End If
            End If
        End Sub

        Private Function CanEdit(cell As UltraGridCell) As Boolean
            Return cell IsNot Nothing AndAlso cell.EffectiveActivation = Activation.AllowEdit AndAlso
                DisplayLayout.Override.AllowUpdate <> DefaultableBoolean.False
        End Function

        Private Function EnterEditMode() As Boolean
            Dim cell = ActiveCell
            If Not CanEdit(cell) Then Return False
            If cell.EditorControl IsNot Nothing Then
                Dim ed = cell.EditorControl
                If ed.Parent IsNot Me Then Controls.Add(ed)
                Hook(ed)
                Dim m = TryCast(ed, UltraWinMaskedEdit.UltraMaskedEdit)
                If m IsNot Nothing Then Hook(m.Box)
                ed.Bounds = GetCellDisplayRectangle(CurrentCellAddress.X, CurrentCellAddress.Y, False)
                Dim v = cell.Value
                ed.Text = If(v Is DBNull.Value, "", Convert.ToString(v, CultureInfo.CurrentCulture))
                _hosted = cell
                _hostedText = ed.Text
                ed.Visible = True
                ed.BringToFront()
                ed.Focus()
            ElseIf Not TypeOf CurrentCell Is DataGridViewCheckBoxCell Then
                If Not MyBase.BeginEdit(True) Then Return False
            End If
            RaiseEvent AfterEnterEditMode(Me, EventArgs.Empty)
            Return True
        End Function

        Friend Function IsEditing(cell As UltraGridCell) As Boolean
            If cell Is Nothing Then Return False
            If _hosted IsNot Nothing Then Return _hosted Is cell
            Return IsCurrentCellInEditMode AndAlso CurrentCellAddress.Y = RowIndexInDgv(cell.Row) AndAlso CurrentCellAddress.X = ColumnIndexOf(cell)
        End Function

        Friend Function GetSelection(cell As UltraGridCell) As Point
            If _hosted Is cell Then
                Dim m = TryCast(cell.EditorControl, UltraWinMaskedEdit.UltraMaskedEdit)
                If m IsNot Nothing Then Return New Point(m.SelectionStart, m.SelectionLength)
            End If
            Dim tb = If(IsEditing(cell), TryCast(EditingControl, TextBoxBase), Nothing)
            If tb IsNot Nothing Then Return New Point(tb.SelectionStart, tb.SelectionLength)
            Return Point.Empty
        End Function

        Friend Sub SetSelection(cell As UltraGridCell, start As Integer, length As Integer)
            If Not IsEditing(cell) Then Return
            Dim m = If(_hosted Is cell, TryCast(cell.EditorControl, UltraWinMaskedEdit.UltraMaskedEdit), Nothing)
            If m IsNot Nothing Then
                If start >= 0 Then m.SelectionStart = start
                If length >= 0 Then m.SelectionLength = length
                Return
            End If
            Dim tb = TryCast(EditingControl, TextBoxBase)
            If tb Is Nothing Then Return
            If start >= 0 Then tb.SelectionStart = Math.Min(start, tb.TextLength)
            If length >= 0 Then tb.SelectionLength = length
        End Sub

        ''' <summary>Runs an action; BeforePerformAction may cancel it.</summary>
        Public Function PerformAction(action As UltraGridAction, Optional shift As Boolean = False, Optional ctrl As Boolean = False) As Boolean
            ' The shift and ctrl arguments are never read here, unlike Infragistics, where they
            ' change how an action extends or toggles the selection.
            Dim e As New BeforeUltraGridPerformActionEventArgs(action)
            RaiseEvent BeforePerformAction(Me, e)
            If e.Cancel Then Return False
            _apiDepth += 1
            Try
                Select Case action
                    Case UltraGridAction.EnterEditMode
                        If IsEditing(ActiveCell) Then Return True
                        Return EnterEditMode()
                    Case UltraGridAction.ExitEditMode
                        Return CommitEdit()
                    Case UltraGridAction.NextCell
                        Return MoveNext(True, False)
                    Case UltraGridAction.BelowCell
                        Dim ci = CurrentCellAddress.X, ri = CurrentCellAddress.Y
                        If ci < 0 OrElse (ri + 1 >= MyBase.Rows.Count AndAlso Not AddTemplateRow(False)) Then Return False
                        MoveTo(ci, ri + 1)
                        Return CurrentCellAddress.Y = ri + 1
                End Select
            Finally
                _apiDepth -= 1
            End Try
            ' BeforePerformAction is still raised for these other actions, but each of them
            ' returns False and changes nothing, unlike Infragistics, which carries out every
            ' UltraGridAction.
            Return False
        End Function

        ''' <summary>Moves to the next (or previous) visible cell, row after row; with tabStops,
        ''' cells and columns whose TabStop is off are skipped.</summary>
        Private Function MoveNext(forward As Boolean, tabStops As Boolean) As Boolean
            Dim cols = Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            If cols.Count = 0 Then Return False
            Dim ri = Math.Max(CurrentCellAddress.Y, 0)
            Dim pos = cols.FindIndex(Function(c) c.Index = CurrentCellAddress.X)
            Do
                pos += If(forward, 1, -1)
                If pos >= cols.Count Then
                    pos = 0
                    ri += 1
                ElseIf pos < 0 Then
                    pos = cols.Count - 1
                    ri -= 1
                End If
                If ri < 0 OrElse (ri >= MyBase.Rows.Count AndAlso Not AddTemplateRow(False)) Then Return False
                Dim cell = CellFromDgv(ri, cols(pos).Index)
                If cell Is Nothing OrElse cell.EffectiveActivation = Activation.Disabled Then Continue Do
                If tabStops AndAlso Not cell.IsTabStop Then Continue Do
                MoveTo(cols(pos).Index, ri)
                Return CurrentCellAddress.X = cols(pos).Index
            Loop
        End Function

        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If (keyData And Keys.KeyCode) = Keys.Tab AndAlso (keyData And Keys.Control) = 0 Then
                _apiDepth += 1
                Try
                    If MoveNext((keyData And Keys.Shift) = 0, True) Then Return True
                Finally
                    _apiDepth -= 1
                End Try
                CommitEdit()
                Return Parent IsNot Nothing AndAlso Parent.SelectNextControl(Me, (keyData And Keys.Shift) = 0, True, True, True)
            End If
            If (keyData And Keys.KeyCode) = Keys.Escape AndAlso _hosted IsNot Nothing Then
                Dim cell = _hosted
                _hosted = Nothing
                cell.EditorControl.Visible = False
                Focus()
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If e.KeyCode = Keys.Down AndAlso CurrentCellAddress.Y = MyBase.Rows.Count - 1 AndAlso AddRowAllowed Then Return PerformAction(UltraGridAction.BelowCell)
            If e.KeyCode = Keys.Tab AndAlso Not e.Control Then Return ProcessDialogKey(e.KeyData)
            ' Mono's grid removes the selected rows on Delete without UserDeletingRow: they go through
            ' DeleteRows here, so BeforeRowsDeleted and its prompt come first.
            If e.KeyCode = Keys.Delete AndAlso AllowUserToDeleteRows Then
                Dim esborrar = SelectedRows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) RowFromDgv(r.Index)).Where(Function(r) r IsNot Nothing).ToArray()
                If esborrar.Length > 0 Then
                    DeleteRows(esborrar, True)
                    Return True
                End If
            End If
            Return MyBase.ProcessDataGridViewKey(e)
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If Not ContainsFocus Then Focus()
            If e.Button = MouseButtons.Left AndAlso HitTest(e.X, e.Y).Type = DataGridViewHitTestType.None AndAlso AddTemplateRow(True) Then Return
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnCellClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellClick(e)
            If e.RowIndex <> CurrentCellAddress.Y OrElse e.ColumnIndex <> CurrentCellAddress.X Then Return
            _apiDepth += 1
            Try
                If Not IsEditing(ActiveCell) AndAlso Not TypeOf CurrentCell Is DataGridViewCheckBoxCell Then EnterEditMode()
            Finally
                _apiDepth -= 1
            End Try
        End Sub

        ''' <summary>A click on an editable check box cell flips it.</summary>
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim h = HitTest(e.X, e.Y)
            If e.Button <> MouseButtons.Left OrElse h.RowIndex <> CurrentCellAddress.Y OrElse h.ColumnIndex <> CurrentCellAddress.X Then Return
            Dim cell = ActiveCell
            If Not TypeOf CurrentCell Is DataGridViewCheckBoxCell OrElse Not CanEdit(cell) Then Return
            Dim v = cell.Value
            cell.Value = Not (v IsNot DBNull.Value AndAlso CBool(v))
            RaiseCellChange()
        End Sub

        Protected Overrides Sub OnCellDoubleClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            Dim cell = CellFromDgv(e.RowIndex, e.ColumnIndex)
            If cell IsNot Nothing Then RaiseEvent DoubleClickCell(Me, New DoubleClickCellEventArgs(cell))
        End Sub

        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim cell = CellFromDgv(e.RowIndex, e.ColumnIndex)
            If cell IsNot Nothing Then RaiseEvent AfterCellUpdate(Me, New CellEventArgs(cell))
            RecalcSummaries()
        End Sub

        Protected Overrides Sub OnCurrentCellDirtyStateChanged(e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            If IsCurrentCellDirty Then RaiseCellChange()
        End Sub

        Private Sub RaiseCellChange()
            _cellChanges += 1
            If ActiveCell IsNot Nothing Then RaiseEvent CellChange(Me, New CellEventArgs(ActiveCell))
        End Sub

        Protected Overrides Sub OnEditingControlShowing(e As DataGridViewEditingControlShowingEventArgs)
            MyBase.OnEditingControlShowing(e)
            Hook(e.Control)
        End Sub

        Private Sub Hook(c As Control)
            If Not _hooked.Add(c) Then Return
            AddHandler c.KeyPress, Sub(s, ke) RaiseEvent KeyPress(Me, ke)
            AddHandler c.KeyUp, Sub(s, ke) RaiseEvent KeyUp(Me, ke)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            RaiseEvent KeyPress(Me, e)
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
            RaiseEvent KeyUp(Me, e)
            MyBase.OnKeyUp(e)
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            RaiseEvent GotFocus(Me, e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            CommitEdit()
            MyBase.OnLeave(e)
            RaiseEvent LostFocus(Me, e)
        End Sub

        Protected Overrides Sub OnScroll(e As ScrollEventArgs)
            MyBase.OnScroll(e)
            If _hosted IsNot Nothing Then _hosted.EditorControl.Bounds = GetCellDisplayRectangle(CurrentCellAddress.X, CurrentCellAddress.Y, False)
            PlaceCellButton()
        End Sub

        Protected Overrides Sub OnColumnAdded(e As DataGridViewColumnEventArgs)
            If TypeOf e.Column Is DataGridViewTextBoxColumn AndAlso Not TypeOf e.Column.CellTemplate Is TextCell Then e.Column.CellTemplate = New TextCell
            MyBase.OnColumnAdded(e)
        End Sub

        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            MyBase.OnDataError(False, e)
        End Sub

        ''' <summary>Shows the ellipsis button of an EditButton column on the active cell.</summary>
        Private Sub PlaceCellButton()
            Dim cell = ActiveCell
            If cell Is Nothing OrElse cell.Column.Style <> ColumnStyle.EditButton Then
                _cellButton.Visible = False
                Return
            End If
            Dim r = GetCellDisplayRectangle(CurrentCellAddress.X, CurrentCellAddress.Y, False)
            _cellButton.Bounds = New Rectangle(r.Right - 18, r.Y, 18, r.Height)
            _cellButton.Visible = r.Width > 0
            _cellButton.BringToFront()
        End Sub
#End Region

#Region "Row commit and delete"
        ''' <summary>Adds an empty row to the band's table; with activate, makes it active.</summary>
        Private Function AddTemplateRow(activate As Boolean) As Boolean
            Dim t = BandTable()
            If Not AddRowAllowed OrElse Hierarchical OrElse t Is Nothing OrElse Not CommitEdit() Then Return False
            ' The new DataRow goes straight into the table, so it appears after the last row,
            ' unlike the Infragistics FixedAddRowOnTop template row, which is fixed at the top of
            ' the band and becomes a data row only once it is edited.
            Dim r = t.NewRow()
            Try
                t.Rows.Add(r)
            Catch ex As Exception When TypeOf ex Is ConstraintException OrElse TypeOf ex Is NoNullAllowedException
                Return False
            End Try
            If activate Then
                Dim first = FirstVisibleColumn()
                For i = 0 To MyBase.Rows.Count - 1
                    If first IsNot Nothing AndAlso DgvKey(i) Is r Then MoveTo(first.Index, i)
                Next
            End If
            Return True
        End Function

        Friend Function UpdateRow(row As UltraGridRow) As Boolean
            Dim ri = RowIndexInDgv(row)
            If ri = CurrentCellAddress.Y AndAlso Not CommitEdit() Then Return False
            If Hierarchical OrElse ri < 0 Then Return True
            Dim drv = TryCast(MyBase.Rows(ri).DataBoundItem, DataRowView)
            If drv Is Nothing Then Return True
            If ri = CurrentCellAddress.Y AndAlso BindingContext IsNot Nothing Then
                BindingContext(_dataSource, _dataMember).EndCurrentEdit()
            Else
                drv.EndEdit()
            End If
            RecalcSummaries()
            Return True
        End Function

        ''' <summary>BeforeRowsDeleted (with the grid's own prompt unless the handler turns it off),
        ''' then the rows' DataRows are deleted, then AfterRowsDeleted.</summary>
        Friend Function DeleteRows(rows As UltraGridRow(), raiseEvents As Boolean) As Boolean
            If raiseEvents Then
                Dim e As New BeforeRowsDeletedEventArgs(rows, True)
                RaiseEvent BeforeRowsDeleted(Me, e)
                If e.Cancel Then Return False
                If e.DisplayPromptMsg AndAlso MessageBox.Show(String.Format("{0} row(s) will be deleted. Continue?", rows.Length), Text,
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return False
            End If
            For Each r In rows
                Dim ri = RowIndexInDgv(r)
                If ri = CurrentCellAddress.Y Then CommitHosted()
                If Not Hierarchical AndAlso ri >= 0 AndAlso Not MyBase.Rows(ri).IsNewRow Then
                    Dim drv = TryCast(MyBase.Rows(ri).DataBoundItem, DataRowView)
                    If drv IsNot Nothing Then drv.Delete() Else MyBase.Rows.RemoveAt(ri)
                ElseIf r.DataRow IsNot Nothing Then
                    r.DataRow.Delete()
                End If
            Next
            If raiseEvents Then RaiseEvent AfterRowsDeleted(Me, EventArgs.Empty)
            RecalcSummaries()
            Return True
        End Function

        Protected Overrides Sub OnUserDeletingRow(e As DataGridViewRowCancelEventArgs)
            MyBase.OnUserDeletingRow(e)
            If e.Cancel Then Return
            e.Cancel = True
            Dim row = RowFromDgv(e.Row.Index)
            If row IsNot Nothing AndAlso Not e.Row.IsNewRow Then DeleteRows(New UltraGridRow() {row}, True)
        End Sub
#End Region

#Region "Summaries"
        Private Sub QueueSummaries()
            If _summaryPending Then Return
            If Not IsHandleCreated Then
                RecalcSummaries()
                Return
            End If
            _summaryPending = True
            BeginInvoke(New MethodInvoker(AddressOf RecalcSummaries))
        End Sub

        Protected Overrides Sub OnRowsAdded(e As DataGridViewRowsAddedEventArgs)
            MyBase.OnRowsAdded(e)
            If Not Hierarchical Then QueueSummaries()
        End Sub

        ''' <summary>When the table is cleared while a cell is being edited, the grid leaves a cell of no
        ''' column: passing it on throws, and the grid keeps a current cell of a row gone from the data
        ''' source (ActiveRow) and a stale position in the list.</summary>
        Protected Overrides Sub OnCellLeave(e As DataGridViewCellEventArgs)
            If e.ColumnIndex >= 0 Then MyBase.OnCellLeave(e)
        End Sub

        Protected Overrides Sub OnRowsRemoved(e As DataGridViewRowsRemovedEventArgs)
            MyBase.OnRowsRemoved(e)
            If Not Hierarchical Then QueueSummaries()
        End Sub

        ''' <summary>Computes band 0's summaries (Sum over the rows, formulas through the calc
        ''' manager), shows them in the footer and raises SummaryValueChanged for each change.</summary>
        Friend Sub RecalcSummaries()
            _summaryPending = False
            If DisplayLayout.Bands.Count = 0 OrElse Hierarchical OrElse Columns.Count = 0 Then Return
            Dim band = DisplayLayout.Bands(0)
            If band.Summaries.Count = 0 Then Return
            Dim values As New Dictionary(Of String, Decimal)(StringComparer.OrdinalIgnoreCase)
            Dim all = Me.Rows
            For Each s In band.Summaries
                ' Only Sum summaries are totalled here, and Formula ones are handled in the next
                ' loop; summaries of any other type (Average, Count, Minimum, Maximum and the
                ' rest) get no value and no footer text, unlike Infragistics, which computes them
                ' all.
                If s.SummaryType = SummaryType.Sum AndAlso Columns.Contains(If(s.SourceColumnKey, "")) Then
                    Dim total As Decimal = 0
                    For i = 0 To all.Count - 1
                        Dim v = all(i).Cells(s.SourceColumnKey).Value
                        If v IsNot DBNull.Value AndAlso v IsNot Nothing Then total += Convert.ToDecimal(v, CultureInfo.CurrentCulture)
                    Next
                    values(s.Key) = total
                End If
            Next
            For Each s In band.Summaries
                If s.SummaryType = SummaryType.Formula AndAlso CalcManager IsNot Nothing AndAlso Not String.IsNullOrEmpty(s.Formula) Then
                    values(s.Key) = CalcManager.Evaluate(s.Formula, Function(name) If(values.ContainsKey(name), values(name), 0D))
                End If
            Next
            Dim parts As New List(Of String)
            Dim changed As New List(Of SummarySettings)
            For Each s In band.Summaries
                If Not values.ContainsKey(s.Key) Then Continue For
                parts.Add(String.Format(CultureInfo.CurrentCulture, If(s.DisplayFormat, "{0}"), values(s.Key)))
                Dim old As Object = Nothing
                If Not _summaryValues.TryGetValue(s.Key, old) OrElse Not Object.Equals(old, values(s.Key)) Then changed.Add(s)
                _summaryValues(s.Key) = values(s.Key)
            Next
            _footer.Text = String.Join("     ", parts)
            _footer.Visible = True
            For Each s In changed
                RaiseEvent SummaryValueChanged(Me, New SummaryValueChangedEventArgs(New SummaryValue(s, values(s.Key))))
            Next
        End Sub
#End Region

    End Class

    ''' <summary>A text cell whose typed text is read with the current culture (thousands
    ''' separators allowed); an empty text gives DBNull.</summary>
    Friend Class TextCell
        Inherits DataGridViewTextBoxCell

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            Dim s = TryCast(formattedValue, String)
            Dim t = ValueType
            Dim grid = TryCast(DataGridView, UltraGrid)
            If grid IsNot Nothing AndAlso OwningColumn IsNot Nothing Then t = grid.ColumnType(OwningColumn.Name, t)
            If s Is Nothing OrElse t Is Nothing OrElse t Is GetType(String) OrElse t Is GetType(Object) Then
                Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
            End If
            Return UltraGrid.ConvertTo(s, If(System.Nullable.GetUnderlyingType(t), t))
        End Function
    End Class

End Namespace
