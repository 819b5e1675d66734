' Stand-in for the Infragistics masked editor, editor buttons and calc manager: a MaskedTextBox with
' buttons on its right, and a formula evaluator for the grid's formula summaries.
Imports System.ComponentModel
Imports System.Globalization

Namespace Infragistics.Win.UltraWinEditors

    Public Class EditorButtonEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Delegate Sub EditorButtonEventHandler(sender As Object, e As EditorButtonEventArgs)

    Public Class EditorButton
        Public Event Click As EditorButtonEventHandler

        Friend Sub RaiseClick(sender As Object)
            RaiseEvent Click(sender, New EditorButtonEventArgs(Me))
        End Sub
    End Class

    Public Class EditorButtonsCollection
        Inherits List(Of EditorButton)
        Private ReadOnly _owner As UltraWinMaskedEdit.UltraMaskedEdit

        Friend Sub New(owner As UltraWinMaskedEdit.UltraMaskedEdit)
            _owner = owner
        End Sub

        Public Shadows Sub Add(button As EditorButton)
            MyBase.Add(button)
            _owner.AddButton(button)
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinMaskedEdit

    Public Enum MaskMode
        Raw
        IncludeLiterals
        IncludePromptChars
        IncludeBoth
    End Enum

    Public Class UltraMaskedEditEventManager
        ''' <summary>
        ''' Only stored. Events still fire when this is False, unlike Infragistics, where False
        ''' turns off the control's events.
        ''' </summary>
        Public Property AllEventsEnabled As Boolean = True
    End Class

    ''' <summary>A masked text box (MaskedTextBox syntax) with editor buttons on its right.</summary>
    Public Class UltraMaskedEdit
        Inherits Control

        Friend ReadOnly Box As New MaskedTextBox
        Public ReadOnly Property ButtonsRight As UltraWinEditors.EditorButtonsCollection
        Public ReadOnly Property EventManager As New UltraMaskedEditEventManager
        ''' <summary>
        ''' Only stored and never applied to the box, unlike Infragistics, which draws the prompt
        ''' characters with this appearance.
        ''' </summary>
        Public ReadOnly Property PromptCharacterAppearance As New Appearance
        Public Event EditorButtonClick As UltraWinEditors.EditorButtonEventHandler
        Private _clipMode As MaskMode = MaskMode.Raw

        Public Sub New()
            ButtonsRight = New UltraWinEditors.EditorButtonsCollection(Me)
            Box.Dock = DockStyle.Fill
            Box.BorderStyle = BorderStyle.None
            Controls.Add(Box)
        End Sub

        Friend Sub AddButton(button As UltraWinEditors.EditorButton)
            Dim b As New Button With {.Text = "...", .Dock = DockStyle.Right, .Width = 20, .TabStop = False}
            AddHandler b.Click, Sub() OnEditorButtonClick(button)
            Controls.Add(b)
            Box.BringToFront()
        End Sub

        Private Sub OnEditorButtonClick(button As UltraWinEditors.EditorButton)
            If EditorButtonClickEvent IsNot Nothing Then
                RaiseEvent EditorButtonClick(Me, New UltraWinEditors.EditorButtonEventArgs(button))
            Else
                button.RaiseClick(Me)
            End If
        End Sub

        Public Property InputMask As String
            Get
                Return Box.Mask
            End Get
            Set(value As String)
                Box.Mask = If(value, "")
            End Set
        End Property

        ''' <summary>
        ''' Only stored. The box shows its text the same way whatever the display mode, unlike
        ''' Infragistics, which applies this mode while the control is not being edited.
        ''' </summary>
        Public Property DisplayMode As MaskMode

        Public Property ClipMode As MaskMode
            Get
                Return _clipMode
            End Get
            Set(value As MaskMode)
                _clipMode = value
                Box.TextMaskFormat = If(value = MaskMode.IncludeLiterals, MaskFormat.IncludeLiterals,
                                     If(value = MaskMode.IncludePromptChars, MaskFormat.IncludePrompt,
                                     If(value = MaskMode.IncludeBoth, MaskFormat.IncludePromptAndLiterals, MaskFormat.ExcludePromptAndLiterals)))
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = value
            End Set
        End Property

        Public Property SelectionStart As Integer
            Get
                Return Box.SelectionStart
            End Get
            Set(value As Integer)
                Box.SelectionStart = value
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                Return Box.SelectionLength
            End Get
            Set(value As Integer)
                Box.SelectionLength = value
            End Set
        End Property

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Box.Focus()
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinCalcManager

    Public Enum CalcFrequency
        Asynchronous
        Synchronous
        Manual
    End Enum

    Public Enum CalculationState
        Idle
        Calculating
    End Enum

    ''' <summary>Evaluates the grids' formula summaries: [Name()] references, numbers, + - * / and brackets.</summary>
    Public Class UltraCalcManager
        Inherits Component
        Implements ISupportInitialize

        Public Property ContainingControl As ContainerControl
        ''' <summary>
        ''' Only stored. Formulas are worked out only when Evaluate is called, and are not
        ''' recalculated on their own as the Infragistics calc manager does.
        ''' </summary>
        Public Property CalcFrequency As CalcFrequency = CalcFrequency.Synchronous
        Private ReadOnly _used As New List(Of Control)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Only records the control, which plays no part in Evaluate. In Infragistics, the calc
        ''' manager computes formulas for registered controls itself.
        ''' </summary>
        Public Sub SetUseInCalcManager(control As Control, value As Boolean)
            _used.Remove(control)
            If value Then _used.Add(control)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Evaluates a formula; reference(name) gives the value of [name()].</summary>
        Friend Function Evaluate(formula As String, reference As Func(Of String, Decimal)) As Decimal
            Dim pos As Integer = 0
            Dim r = ParseSum(formula, pos, reference)
            If pos < formula.Length Then Throw New FormatException("Formula: " & formula)
            Return r
        End Function

        Private Function ParseSum(f As String, ByRef pos As Integer, reference As Func(Of String, Decimal)) As Decimal
            Dim r = ParseTerm(f, pos, reference)
            Do
                SkipBlanks(f, pos)
                If pos >= f.Length OrElse (f(pos) <> "+"c AndAlso f(pos) <> "-"c) Then Return r
                Dim op = f(pos)
                pos += 1
                Dim t = ParseTerm(f, pos, reference)
                r = If(op = "+"c, r + t, r - t)
            Loop
        End Function

        Private Function ParseTerm(f As String, ByRef pos As Integer, reference As Func(Of String, Decimal)) As Decimal
            Dim r = ParseFactor(f, pos, reference)
            Do
                SkipBlanks(f, pos)
                If pos >= f.Length OrElse (f(pos) <> "*"c AndAlso f(pos) <> "/"c) Then Return r
                Dim op = f(pos)
                pos += 1
                Dim t = ParseFactor(f, pos, reference)
                r = If(op = "*"c, r * t, r / t)
            Loop
        End Function

        Private Function ParseFactor(f As String, ByRef pos As Integer, reference As Func(Of String, Decimal)) As Decimal
            SkipBlanks(f, pos)
            If pos >= f.Length Then Throw New FormatException("Formula: " & f)
            Select Case f(pos)
                Case "-"c
                    pos += 1
                    Return -ParseFactor(f, pos, reference)
                Case "("c
                    pos += 1
                    Dim r = ParseSum(f, pos, reference)
                    SkipBlanks(f, pos)
                    pos += 1
                    Return r
                Case "["c
                    Dim fin = f.IndexOf("]"c, pos)
                    Dim name = f.Substring(pos + 1, fin - pos - 1).Trim()
                    If name.EndsWith("()") Then name = name.Substring(0, name.Length - 2)
                    pos = fin + 1
                    Return reference(name)
                Case Else
                    Dim start = pos
                    While pos < f.Length AndAlso (Char.IsDigit(f(pos)) OrElse f(pos) = "."c)
                        pos += 1
                    End While
                    Return Decimal.Parse(f.Substring(start, pos - start), CultureInfo.InvariantCulture)
            End Select
        End Function

        Private Shared Sub SkipBlanks(f As String, ByRef pos As Integer)
            While pos < f.Length AndAlso f(pos) = " "c
                pos += 1
            End While
        End Sub
    End Class

End Namespace
