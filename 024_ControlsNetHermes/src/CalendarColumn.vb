''' <summary>
''' DataGridView column edited with a DateTimePicker. The cell keeps the date as dd/MM/yyyy text, as
''' the bound columns store it; an empty cell opens on today's date.
''' </summary>
Public Class CalendarColumn
    Inherits DataGridViewColumn

    ''' <summary>
    ''' Every cell that the grid adds to this column is made from this CalendarCell template.
    ''' </summary>
    Public Sub New()
        MyBase.New(New CalendarCell())
    End Sub
End Class

''' <summary>A plain cell that paints its own text: Mono's DataGridViewTextBoxCell would edit with its own
''' TextBox instead of the EditType.</summary>
Public Class CalendarCell
    Inherits DataGridViewCell

    ''' <summary>
    ''' The base call runs first so that the grid's EditingControl exists before it is cast. That
    ''' cast holds because EditType names CalendarEditingControl.
    ''' </summary>
    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        Dim ctl As CalendarEditingControl = CType(DataGridView.EditingControl, CalendarEditingControl)
        Dim data As Date
        ' Date.TryParse reads the text with the current culture's rules, so "05/03/2024" becomes 5
        ' March only under a culture that puts the day first.
        If Date.TryParse(Convert.ToString(Value), data) Then
            ctl.Value = data
        Else
            ' An empty value, a null value (which converts to "") or text that cannot be parsed
            ' opens the picker on today's date.
            ctl.Value = Date.Today
        End If
    End Sub

    ''' <summary>Paints the date as text, as a text cell does.</summary>
    Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer, ByVal cellState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
        ' Both the fill colour and the text colour follow the selected state of the cell.
        Dim seleccionada As Boolean = (cellState And DataGridViewElementStates.Selected) <> 0
        Using fons As New SolidBrush(If(seleccionada, cellStyle.SelectionBackColor, cellStyle.BackColor))
            graphics.FillRectangle(fons, cellBounds)
        End Using
        ' The border is painted after the fill so the background does not cover it.
        PaintBorder(graphics, clipBounds, cellBounds, cellStyle, advancedBorderStyle)
        TextRenderer.DrawText(graphics, Convert.ToString(formattedValue), cellStyle.Font, cellBounds, _
                              If(seleccionada, cellStyle.SelectionForeColor, cellStyle.ForeColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
    End Sub

    ''' <summary>
    ''' A String formatted type lets the grid hand text between the cell and the editing control.
    ''' </summary>
    Public Overrides ReadOnly Property FormattedValueType As Type
        Get
            Return GetType(String)
        End Get
    End Property

    Public Overrides ReadOnly Property EditType As Type
        Get
            Return GetType(CalendarEditingControl)
        End Get
    End Property
End Class

Public Class CalendarEditingControl
    Inherits DateTimePicker
    Implements IDataGridViewEditingControl

    Private valorCanviat As Boolean

    Public Sub New()
        ' The Short format shows the date in the current culture's short pattern, while the cell
        ' keeps dd/MM/yyyy.
        Format = DateTimePickerFormat.Short
    End Sub

    Public Property EditingControlFormattedValue As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            ' The value read back into the cell is always dd/MM/yyyy text, whatever the culture.
            Return Value.ToString("dd/MM/yyyy")
        End Get
        Set(ByVal valor As Object)
            Dim data As Date
            ' Text that cannot be parsed leaves the picker's date unchanged.
            If Date.TryParse(Convert.ToString(valor), data) Then Value = data
        End Set
    End Property

    Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return EditingControlFormattedValue
    End Function

    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        Font = dataGridViewCellStyle.Font
    End Sub

    Public Property EditingControlRowIndex As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex

    Public Function EditingControlWantsInputKey(ByVal key As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
        ' Masking with KeyCode drops the modifier keys, so Shift+Left is treated like Left.
        Select Case key And Keys.KeyCode
            Case Keys.Left, Keys.Up, Keys.Down, Keys.Right, Keys.Home, Keys.End, Keys.PageDown, Keys.PageUp
                ' The picker keeps the arrow and paging keys to move between and change date
                ' parts, instead of letting the grid move to another cell.
                Return True
            Case Else
                ' Any other key goes to the picker unless the grid wants it.
                Return Not dataGridViewWantsInputKey
        End Select
    End Function

    ''' <summary>
    ''' There is no text to select, so selectAll is ignored.
    ''' </summary>
    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
    End Sub

    Public ReadOnly Property RepositionEditingControlOnValueChange As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView

    Public Property EditingControlValueChanged As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return valorCanviat
        End Get
        Set(ByVal valor As Boolean)
            valorCanviat = valor
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return MyBase.Cursor
        End Get
    End Property

    Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
        ' Tells the grid the cell changed so it commits the date.
        valorCanviat = True
        ' Marking the cell dirty makes the grid commit GetEditingControlFormattedValue when
        ' editing ends. While no grid is attached, only the flag is set.
        If EditingControlDataGridView IsNot Nothing Then EditingControlDataGridView.NotifyCurrentCellDirty(True)
        MyBase.OnValueChanged(eventargs)
    End Sub
End Class
