' Stand-in for the Infragistics.Win library: the appearance objects and shared enums the forms use.
' Appearance values are kept; only Image is drawn (by the grid stand-in), the rest is accepted.
Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        None
        Solid
        Dotted
    End Enum

    Public Enum GradientStyle
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Enum TextTrimming
        [Default]
        None
        EllipsisCharacter
    End Enum

    Public Enum GradientAlignment
        [Default]
        Element
    End Enum

    Public Enum HeaderStyle
        [Default]
        WindowsXPCommand
        XPThemed
    End Enum

    Public Enum Alpha
        [Default]
        Transparent
        Opaque
    End Enum

    Public Enum UIElementButtonStyle
        [Default]
        Button
    End Enum

    Public Enum HAlign
        [Default]
        Left
        Center
        Right
    End Enum

    Public Class FontData
        Public Property BoldAsString As String
        Public Property SizeInPoints As Single
    End Class

    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property ForeColor As Color
        Public Property BorderColor As Color
        Public Property BorderAlpha As Alpha
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property TextTrimming As TextTrimming
        Public Property TextHAlignAsString As String
        Public Property ImageHAlign As HAlign
        Public Property Image As Object
        Public ReadOnly Property FontData As New FontData
    End Class

    ''' <summary>The element under a point of a grid: GetContext gives the cell there, if any.</summary>
    Public Class UIElement
        Private ReadOnly _ctx As Object

        Friend Sub New(ctx As Object)
            _ctx = ctx
        End Sub

        Public Function ElementFromPoint(pt As Point) As UIElement
            Return New UIElement(CType(_ctx, UltraWinGrid.UltraGrid).CellAt(pt))
        End Function

        Public Function GetContext(t As Type) As Object
            If _ctx IsNot Nothing AndAlso t.IsInstanceOfType(_ctx) Then Return _ctx
            Return Nothing
        End Function
    End Class

End Namespace
