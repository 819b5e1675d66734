' Stand-in for the Infragistics grid: the layout objects the designers fill in (bands, columns,
' headers, summaries, overrides) and the enums they use. Most settings are only kept; the grid
' stand-in (UltraGrid.vb) reads the ones that matter: column key, hidden, caption, position, width,
' format, style, tab stop, activation, default value and data type; band summaries; AllowAddNew,
' AllowUpdate and AllowDelete.
Namespace Infragistics.Win.UltraWinGrid

    Public Enum Activation
        AllowEdit
        ActivateOnly
        NoEdit
        Disabled
    End Enum

    Public Enum ColumnStyle
        [Default]
        Edit
        EditButton
        CheckBox
    End Enum

    Public Enum SortIndicator
        None
        Ascending
        Descending
        Disabled
    End Enum

    Public Enum ButtonDisplayStyle
        OnMouseEnter
        Always
        OnCellActivate
    End Enum

    Public Enum SelectType
        [Default]
        None
        [Single]
        Extended
    End Enum

    ''' <summary>Grid actions: NextCell (after a help dialog, go on to the next cell), EnterEditMode
    ''' (edit the cell again) and ExitEditMode (tested in BeforePerformAction).</summary>
    Public Enum UltraGridAction
        NextCell = 3
        BelowCell = 5
        EnterEditMode = 24
        ExitEditMode = 43
    End Enum

    <Flags>
    Public Enum SummaryDisplayAreas
        None = 0
        Top = 1
        TopFixed = 2
        Bottom = 4
        BottomFixed = 8
        InGroupByRows = 16
    End Enum

    Public Enum SummaryPosition
        [Default]
        Left
        Center
        Right
        UseSummaryPositionColumn
    End Enum

    ''' <summary>
    ''' Only two of the real enum's summary types are here. Infragistics also has types such as
    ''' Average, Count, Minimum and Maximum.
    ''' </summary>
    Public Enum SummaryType
        Sum
        Formula
    End Enum

    Public Enum AllowAddNew
        [Default]
        Yes
        No
        FixedAddRowOnTop
    End Enum

    Public Enum CellClickAction
        [Default]
        Edit
        EditAndSelectText
        RowSelect
        CellSelect
    End Enum

    Public Enum ScrollStyle
        [Default]
        Immediate
        Deferred
    End Enum

    Public Enum ScrollBounds
        [Default]
        ScrollToLastItem
        ScrollToFill
    End Enum

    Public Enum AutoFitStyle
        None
        ResizeAllColumns
        ExtendLastColumn
    End Enum

    Public Enum RowSelectorHeaderStyle
        [Default]
        None
        SeparateElement
        ExtendFirstColumn
        SeparateCell
    End Enum

    Public Enum HeaderClickAction
        [Default]
        [Select]
        SortSingle
        SortMulti
    End Enum

    Public Enum AllowColMoving
        [Default]
        NotAllowed
        WithinBand
    End Enum

    Public Enum AllowColSwapping
        [Default]
        NotAllowed
        WithinBand
    End Enum

    Public Enum AllowColSizing
        [Default]
        None
        Free
    End Enum

    Public Enum GroupBySummaryDisplayStyle
        [Default]
        Text
        SummaryCells
    End Enum

    Public Enum RowSizing
        [Default]
        Fixed
        Free
    End Enum

    Public Enum ColumnAutoSizeMode
        [Default]
        None
        AllRowsInBand
    End Enum

    Public Enum Nullable
        Automatic
        Null
        EmptyString
    End Enum

    Public Enum FixedRowStyle
        [Default]
        Top
        Bottom
    End Enum

    Public Enum SupportDataErrorInfo
        [Default]
        None
        RowsAndCells
    End Enum

    Public Enum ColumnSizingArea
        [Default]
        EntireColumn
    End Enum

    Public Class ColumnHeader
        Public Property VisiblePosition As Integer
        Public Property Caption As String
        Public Property Enabled As Boolean = True
        Public Property ToolTipText As String
    End Class

    Public Class RowLayoutColumnInfo
        Public Property OriginX As Integer
        Public Property OriginY As Integer
        Public Property SpanX As Integer
        Public Property SpanY As Integer
        Public Property PreferredCellSize As Size
        Public Property PreferredLabelSize As Size
    End Class

    Public Class UltraGridColumn
        Friend Band As UltraGridBand
        Private _hidden As Boolean
        Private _activation As Activation = Activation.AllowEdit

        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Public Sub New(key As String, index As Integer, valueList As Object, position As Integer, sort As SortIndicator, hidden As Boolean)
            Me.Key = key
            SortIndicator = sort
            _hidden = hidden
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property Header As New ColumnHeader
        Public ReadOnly Property RowLayoutColumnInfo As New RowLayoutColumnInfo
        Public Property Width As Integer
        Public Property TabStop As Boolean = True
        Public Property TabIndex As Integer
        Public Property Style As ColumnStyle
        Public Property ButtonDisplayStyle As ButtonDisplayStyle
        Public Property Format As String
        Public Property CellAppearance As Appearance
        Public Property CellButtonAppearance As Appearance
        Public Property SortIndicator As SortIndicator
        Public Property ProportionalResize As Boolean
        Public Property MaxLength As Integer
        Public Property MaskDataMode As UltraWinMaskedEdit.MaskMode
        Public Property MaskDisplayMode As UltraWinMaskedEdit.MaskMode
        Public Property CharacterCasing As CharacterCasing
        Public Property AutoSizeMode As ColumnAutoSizeMode
        Public Property Nullable As Nullable
        Public Property DefaultCellValue As Object
        Public Property AllowGroupBy As DefaultableBoolean
        Public Property PromptChar As Char
        Public Property CellClickAction As CellClickAction
        Public Property DataType As Type
        Public Property MaxValue As Object

        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(value As Boolean)
                _hidden = value
                If Band IsNot Nothing AndAlso Band.Grid IsNot Nothing Then Band.Grid.ApplyColumn(Me)
            End Set
        End Property

        ''' <summary>Column-wide activation, combined with the row's and the cell's.</summary>
        Public Property CellActivation As Activation
            Get
                Return _activation
            End Get
            Set(value As Activation)
                _activation = value
            End Set
        End Property
    End Class

    Public Class ColumnsCollection
        Inherits List(Of UltraGridColumn)
        Private ReadOnly _band As UltraGridBand

        Friend Sub New(band As UltraGridBand)
            _band = band
        End Sub

        Public Overloads Sub AddRange(columns As Object())
            For Each c As UltraGridColumn In columns
                c.Band = _band
                Add(c)
            Next
        End Sub

        ''' <summary>
        ''' An unknown key adds a new column tied to this band instead of failing, unlike
        ''' Infragistics, which throws. A mistyped key therefore gives an empty column and no error.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(key As String) As UltraGridColumn
            Get
                Dim c = Find(Function(x) String.Equals(x.Key, key, StringComparison.OrdinalIgnoreCase))
                If c Is Nothing Then
                    c = New UltraGridColumn(key) With {.Band = _band}
                    Add(c)
                End If
                Return c
            End Get
        End Property

        Friend Function Exists(key As String) As Boolean
            Return FindIndex(Function(x) String.Equals(x.Key, key, StringComparison.OrdinalIgnoreCase)) >= 0
        End Function
    End Class

    Public Class SummarySettings
        Public Sub New()
        End Sub

        Public Sub New(key As String, summaryType As SummaryType, formula As String, sourceColumnKey As String, sourceIndex As Integer, sourceRelative As Boolean,
                       bandKey As String, bandIndex As Integer, position As SummaryPosition, positionColumnKey As String, positionIndex As Integer, positionRelative As Boolean)
            Me.Key = key
            Me.SummaryType = summaryType
            Me.Formula = formula
            Me.SourceColumnKey = sourceColumnKey
            SummaryPosition = position
        End Sub

        Public Property Key As String
        Public Property SummaryType As SummaryType
        Public Property Formula As String
        Public Property SourceColumnKey As String
        Public Property SummaryPosition As SummaryPosition
        Public Property SummaryPositionColumn As UltraGridColumn
        Public Property Appearance As Appearance
        Public Property GroupBySummaryValueAppearance As Appearance
        Public Property DisplayFormat As String = "{0}"
        Public Property ShowCalculatingText As DefaultableBoolean
        Public Property SummaryDisplayArea As SummaryDisplayAreas
        Public Property ToolTipText As String
    End Class

    Public Class SummarySettingsCollection
        Inherits List(Of SummarySettings)

        Public Overloads Sub AddRange(items As SummarySettings())
            MyBase.AddRange(items)
        End Sub
    End Class

    Public Class SummaryValue
        Friend Sub New(settings As SummarySettings, value As Object)
            SummarySettings = settings
            Me.Value = value
        End Sub

        Public ReadOnly Property SummarySettings As SummarySettings
        Public ReadOnly Property Value As Object

        Public ReadOnly Property Key As String
            Get
                Return SummarySettings.Key
            End Get
        End Property
    End Class

    Public Class CardSettings
        Public Property AllowSizing As Boolean
    End Class

    Public Class UltraGridBand
        Friend Grid As UltraGrid

        ''' <summary>
        ''' parentIndex is ignored, so every band is flat here. In Infragistics it links a child
        ''' band to its parent band.
        ''' </summary>
        Public Sub New(key As String, parentIndex As Integer)
            Me.Key = key
            Columns = New ColumnsCollection(Me)
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property Columns As ColumnsCollection
        Public ReadOnly Property Summaries As New SummarySettingsCollection
        Public ReadOnly Property Override As New UltraGridOverride
        Public ReadOnly Property CardSettings As New CardSettings
        Public Property ColHeadersVisible As Boolean = True
        Public Property GroupHeadersVisible As Boolean = True
        Public Property UseRowLayout As Boolean
        Public Property SummaryFooterCaption As String
    End Class

    Public Class UltraGridOverride
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowUpdate As DefaultableBoolean
        Public Property AllowDelete As DefaultableBoolean
        Public Property ActiveCellAppearance As Appearance
        Public Property ActiveRowAppearance As Appearance
        Public Property CardAreaAppearance As Appearance
        Public Property CellAppearance As Appearance
        Public Property GroupByRowAppearance As Appearance
        Public Property HeaderAppearance As Appearance
        Public Property RowAppearance As Appearance
        Public Property TemplateAddRowAppearance As Appearance
        Public Property EditCellAppearance As Appearance
        Public Property SelectedRowAppearance As Appearance
        Public Property SummaryFooterAppearance As Appearance
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property HeaderStyle As HeaderStyle
        Public Property RowSelectors As DefaultableBoolean
        Public Property HeaderClickAction As HeaderClickAction
        Public Property RowSelectorHeaderStyle As RowSelectorHeaderStyle
        Public Property SelectTypeRow As SelectType
        Public Property SelectTypeCell As SelectType
        Public Property SelectTypeCol As SelectType
        Public Property SelectTypeGroupByRow As SelectType
        Public Property AllowColMoving As AllowColMoving
        Public Property AllowColSwapping As AllowColSwapping
        Public Property AllowColSizing As AllowColSizing
        Public Property SummaryDisplayArea As SummaryDisplayAreas
        Public Property RowSizing As RowSizing
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property FixedRowStyle As FixedRowStyle
        Public Property GroupBySummaryDisplayStyle As GroupBySummaryDisplayStyle
        Public Property ColumnSizingArea As ColumnSizingArea
        Public Property SupportDataErrorInfo As SupportDataErrorInfo
        Public Property SummaryFooterCaptionVisible As DefaultableBoolean
    End Class

    Public Class GroupByBox
        Public Property Appearance As Appearance
        Public Property BandLabelAppearance As Appearance
        Public Property PromptAppearance As Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property Hidden As Boolean
    End Class

    Public Class EmptyRowSettings
        Public Property ShowEmptyRows As Boolean
    End Class

    Public Class ColScrollRegion
        Public Sub New(position As Integer)
        End Sub
    End Class

    Public Class ColScrollRegionsCollection
        Inherits List(Of ColScrollRegion)
    End Class

    Public Class BandsCollection
        Inherits List(Of UltraGridBand)
        Friend Grid As UltraGrid

        ''' <summary>
        ''' An index past the end adds bands named Band0, Band1 and so on up to it, instead of
        ''' throwing as Infragistics does. For example, Bands(2) on an empty collection creates
        ''' Band0, Band1 and Band2 and returns Band2.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(index As Integer) As UltraGridBand
            Get
                While Count <= index
                    Add(New UltraGridBand("Band" & Count, Count - 1) With {.Grid = Grid})
                End While
                Return MyBase.Item(index)
            End Get
        End Property
    End Class

    Public Class BandsSerializer
        Private ReadOnly _bands As BandsCollection

        Friend Sub New(bands As BandsCollection)
            _bands = bands
        End Sub

        Public Sub Add(band As UltraGridBand)
            band.Grid = _bands.Grid
            _bands.Add(band)
        End Sub
    End Class

    Public Class UltraGridLayout
        Friend Sub New(grid As UltraGrid)
            Bands = New BandsCollection With {.Grid = grid}
            BandsSerializer = New BandsSerializer(Bands)
            UIElement = New UIElement(grid)
        End Sub

        Public ReadOnly Property Bands As BandsCollection
        Public ReadOnly Property BandsSerializer As BandsSerializer
        Public ReadOnly Property UIElement As UIElement
        Public ReadOnly Property Override As New UltraGridOverride
        Public ReadOnly Property GroupByBox As New GroupByBox
        Public ReadOnly Property ColScrollRegions As New ColScrollRegionsCollection
        Public ReadOnly Property EmptyRowSettings As New EmptyRowSettings
        Public Property Appearance As Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property AutoFitStyle As AutoFitStyle
    End Class

End Namespace
