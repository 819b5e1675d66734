Imports System.IO

''' <summary>
''' Notes window of the main menu: a free text kept for each user in Notes\Postick&lt;user&gt;.txt in the
''' application folder. It opens with the saved text and saves it when it closes.
''' </summary>
Public Class FPostick
    Inherits Form

    Private WithEvents TxtNotes As New TextBox

    Public Sub New()
        Text = "Notes"
        ClientSize = New Size(320, 300)
        StartPosition = FormStartPosition.CenterScreen
        TxtNotes.Multiline = True
        TxtNotes.ScrollBars = ScrollBars.Vertical
        TxtNotes.Dock = DockStyle.Fill
        TxtNotes.BackColor = Color.LightYellow
        Controls.Add(TxtNotes)
        If File.Exists(RutaNotes) Then TxtNotes.Text = File.ReadAllText(RutaNotes)
        TxtNotes.Select(TxtNotes.TextLength, 0)
    End Sub

    Private ReadOnly Property RutaNotes As String
        Get
            Return Path.Combine(My.Application.Info.DirectoryPath, "Notes", "Postick" & GlobalVars.GV.GVIdUsuari & ".txt")
        End Get
    End Property

    Private Sub FPostick_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Directory.CreateDirectory(Path.GetDirectoryName(RutaNotes))
        File.WriteAllText(RutaNotes, TxtNotes.Text)
    End Sub
End Class
