Imports System.Reflection

''' <summary>Mouse and key input for the tests of every part.</summary>
Public Module Ratoli
    ''' <summary>A mouse click in the middle of a grid cell, as Mono's grid gets it: down, click, up.</summary>
    Public Sub Clic(ByVal graella As DataGridView, ByVal columna As String, ByVal fila As Integer)
        Dim r As Drawing.Rectangle = graella.GetCellDisplayRectangle(graella.Columns(columna).Index, fila, False)
        Dim clic As New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
        For Each pas As String In {"OnMouseDown", "OnMouseClick", "OnMouseUp"}
            graella.GetType().GetMethod(pas, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(MouseEventArgs)}, Nothing).Invoke(graella, {clic})
        Next
    End Sub

    ''' <summary>A key on a control as Mono's message loop hands it on: key down, then key up.</summary>
    Public Sub Tecla(ByVal control As Control, ByVal tecla As Keys)
        For Each missatge As Integer In {&H100, &H101}
            Dim m As Message = Message.Create(control.Handle, missatge, New IntPtr(tecla), IntPtr.Zero)
            If Not control.PreProcessMessage(m) Then GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {m})
        Next
    End Sub
End Module
