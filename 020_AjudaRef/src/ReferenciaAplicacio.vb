Imports System.IO

''' <summary>
''' Help window: shows the named .rtf from the DocsAjuda folder of the application. A missing file
''' shows a plain message instead.
''' </summary>
Public Class ReferenciaAplicacio
    Public Sub New(ByVal nomRtf As String)
        InitializeComponent()
        Dim ruta As String = Path.Combine(My.Application.Info.DirectoryPath, "DocsAjuda", nomRtf)
        Me.Text = "Ajuda - " & Path.GetFileNameWithoutExtension(nomRtf)
        If File.Exists(ruta) Then
            RTBAjuda.LoadFile(ruta, RichTextBoxStreamType.RichText)
        Else
            RTBAjuda.Text = "No s'ha trobat el fitxer d'ajuda " & nomRtf & " a la carpeta " & Path.GetDirectoryName(ruta) & "."
        End If
    End Sub
End Class
