' Collects a product activation code split across four text boxes, five characters each, and
' passes the joined code to the shared utility routine. Typing upper-cases each box and moves
' focus to the next box once it holds five characters. A context menu copies the joined code or
' spreads pasted clipboard text across the boxes. The dialog result reports whether activation
' succeeded.
Imports ClassesBd

Public Class frmActivaClau

  Private rutina As RutinesUtilitaris
  ''' <summary>
  ''' True while code rewrites box text, so the TextChanged handler returns at once instead of
  ''' reacting to its own changes.
  ''' </summary>
  Private txtCanviant As Boolean

  Public Sub New(ByVal rut As RutinesUtilitaris)

    ' Llamada necesaria al diseñador.
    InitializeComponent()

    ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    rutina = rut

  End Sub

  Private Sub bAcceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAcceptar.Click

    Dim clau As String = ""
    Dim resCodi As Boolean = False
    Dim codiAct As String

    ' Boxes are joined in order with no separator.
    codiAct = txtClau1.Text + txtClau2.Text + txtClau3.Text + txtClau4.Text

    If rutina.activaProducte(codiAct, clau) Then
      MessageBox.Show("Producte activat correctament!", "Informació", MessageBoxButtons.OK, MessageBoxIcon.Information)
      ' OK only when activaProducte returns True; setting DialogResult closes the modal dialog.
      Me.DialogResult = DialogResult.OK
    Else
      MessageBox.Show("La clau d'activació del producte no és correcta!", "Atenció", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Me.DialogResult = DialogResult.Cancel
    End If

  End Sub

  Private Sub txtClau_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtClau4.TextChanged, txtClau3.TextChanged, txtClau2.TextChanged, txtClau1.TextChanged

    Dim cp As Integer

    ' Assigning .Text below raises TextChanged again, so this guard stops the recursion.
    If txtCanviant = True Then Exit Sub
    txtCanviant = True

    If TypeOf (sender) Is TextBox Then
      With DirectCast(sender, TextBox)
        ' Reassigning Text moves the caret, so its position is saved and restored.
        cp = .SelectionStart
        .Text = UCase(.Text)
        .SelectionStart = cp
        If .Text.Length = 5 Then
          ' txtClau4 has no case, so focus stays there when it fills.
          Select Case sender.name
            Case "txtClau1"
              txtClau2.Focus()
            Case "txtClau2"
              txtClau3.Focus()
            Case "txtClau3"
              txtClau4.Focus()
          End Select
        End If
      End With
    End If

    txtCanviant = False

  End Sub

  Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

    Clipboard.SetText(txtClau1.Text + txtClau2.Text + txtClau3.Text + txtClau4.Text)

  End Sub

  Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

    Dim txt As String
    Dim i As Integer

    ' Suppresses upper-casing and focus jumps while pasting, so pasted text keeps its case.
    txtCanviant = True
    Try
      txt = Clipboard.GetText
    Catch ex As Exception
      txt = ""
    End Try
    If txt <> "" Then

      txtClau1.Text = ""
      txtClau2.Text = ""
      txtClau3.Text = ""
      txtClau4.Text = ""
      ' For example, 22 pasted characters fill each box with five, and characters 20 and 21 are
      ' dropped.
      For i = 0 To txt.Length - 1
        Select Case i
          Case 0 To 4
            txtClau1.Text = txtClau1.Text & txt.Substring(i, 1)
          Case 5 To 9
            txtClau2.Text = txtClau2.Text & txt.Substring(i, 1)
          Case 10 To 14
            txtClau3.Text = txtClau3.Text & txt.Substring(i, 1)
          Case 15 To 19
            txtClau4.Text = txtClau4.Text & txt.Substring(i, 1)
        End Select
      Next

    End If

    txtCanviant = False

  End Sub

  Private Sub frmActivaClau_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ' Enter presses Acceptar.
    Me.AcceptButton = bAcceptar

  End Sub

  Private Sub bCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCancelar.Click

    Me.DialogResult = Windows.Forms.DialogResult.Cancel

  End Sub
End Class
