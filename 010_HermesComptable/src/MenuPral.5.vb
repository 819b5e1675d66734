' Shows up to ten bank logos on the main menu and keeps the year selector in step with year
' maintenance and year closing. activarIconesBanc takes the entries from Rutina.getLinksBancs.
' Each entry is split on "Ñ": the first part goes into a picture box's Tag, and the second is an
' image file that posaLogo loads. Each click handler opens its box's Tag with Process.Start. The
' year event handlers reload the company's years and then pick a year id through getIdMaxExercici
' or getIdExercici, which run scalar queries on con.myCon.
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient
Imports HermesComptable.ValidacioUsrTasques
Imports HermesComptable.CTaulaGrid
Imports HermesComptable.RutinesUtilitaris
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports HermesComptable.G2NETControls
Imports ClassesBd
Imports GlobalVars

Partial Public Class MenuPral
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All ten boxes are hidden first, so a box shown by an earlier call stays hidden when its
    ''' entry is now empty or absent. Each index has its own Try. If the array is shorter than ten,
    ''' or is Nothing, only the missing entries are skipped. An entry with no "Ñ" becomes visible
    ''' and gets its Tag, and then Split(...)(1) throws, so its image is left unchanged.
    ''' </summary>
    Private Sub activarIconesBanc()
        pbLogoBanc0.Visible = False
        pbLogoBanc1.Visible = False
        pbLogoBanc2.Visible = False
        pbLogoBanc3.Visible = False
        pbLogoBanc4.Visible = False
        pbLogoBanc5.Visible = False
        pbLogoBanc6.Visible = False
        pbLogoBanc7.Visible = False
        pbLogoBanc8.Visible = False
        pbLogoBanc9.Visible = False
        ' For the entry "abcÑd:\img\b.png", the Tag is "abc" and the image path is "d:\img\b.png".
        Dim links As String() = Rutina.getLinksBancs
        Try
            ' An empty entry leaves this box hidden, with its old Tag and image still attached.
            If links(0) <> "" Then
                pbLogoBanc0.Visible = True
                pbLogoBanc0.Tag = links(0).ToString.Split("Ñ")(0)
                ' When the file does not exist, the box is still shown and clickable, but it keeps
                ' whatever image it already had.
                If My.Computer.FileSystem.FileExists(links(0).Split("Ñ")(1)) Then
                    posaLogo(pbLogoBanc0, links(0).Split("Ñ")(1))
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            If links(1) <> "" Then
                pbLogoBanc1.Visible = True
                pbLogoBanc1.Tag = links(1).ToString.Split("Ñ")(0)
                If My.Computer.FileSystem.FileExists(links(1).Split("Ñ")(1)) Then
                    posaLogo(pbLogoBanc1, links(1).Split("Ñ")(1))
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            If links(2) <> "" Then
                pbLogoBanc2.Visible = True
                pbLogoBanc2.Tag = links(2).ToString.Split("Ñ")(0)
                If My.Computer.FileSystem.FileExists(links(2).Split("Ñ")(1)) Then
                    posaLogo(pbLogoBanc2, links(2).Split("Ñ")(1))
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            If links(3) <> "" Then
                pbLogoBanc3.Visible = True
                pbLogoBanc3.Tag = links(3).ToString.Split("Ñ")(0)
                If My.Computer.FileSystem.FileExists(links(3).Split("Ñ")(1)) Then
                    posaLogo(pbLogoBanc3, links(3).Split("Ñ")(1))
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            If links(4) <> "" Then
                pbLogoBanc4.Visible = True
                pbLogoBanc4.Tag = links(4).ToString.Split("Ñ")(0)
                If My.Computer.FileSystem.FileExists(links(4).Split("Ñ")(1)) Then
                    posaLogo(pbLogoBanc4, links(4).Split("Ñ")(1))
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            If links(5) <> "" Then
                pbLogoBanc5.Visible = True
                pbLogoBanc5.Tag = links(5).ToString.Split("Ñ")(0)
                If My.Computer.FileSystem.FileExists(links(5).Split("Ñ")(1)) Then
                    posaLogo(pbLogoBanc5, links(5).Split("Ñ")(1))
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            If links(6) <> "" Then
                pbLogoBanc6.Visible = True
                pbLogoBanc6.Tag = links(6).ToString.Split("Ñ")(0)
                If My.Computer.FileSystem.FileExists(links(6).Split("Ñ")(1)) Then
                    posaLogo(pbLogoBanc6, links(6).Split("Ñ")(1))
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            If links(7) <> "" Then
                pbLogoBanc7.Visible = True
                pbLogoBanc7.Tag = links(7).ToString.Split("Ñ")(0)
                If My.Computer.FileSystem.FileExists(links(7).Split("Ñ")(1)) Then
                    posaLogo(pbLogoBanc7, links(7).Split("Ñ")(1))
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            If links(8) <> "" Then
                pbLogoBanc8.Visible = True
                pbLogoBanc8.Tag = links(8).ToString.Split("Ñ")(0)
                If My.Computer.FileSystem.FileExists(links(8).Split("Ñ")(1)) Then
                    posaLogo(pbLogoBanc8, links(8).Split("Ñ")(1))
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            If links(9) <> "" Then
                pbLogoBanc9.Visible = True
                pbLogoBanc9.Tag = links(9).ToString.Split("Ñ")(0)
                If My.Computer.FileSystem.FileExists(links(9).Split("Ñ")(1)) Then
                    posaLogo(pbLogoBanc9, links(9).Split("Ñ")(1))
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads the logo from memory so the file is not kept open, then frees the image it replaces.
    ''' </summary>
    Private Shared Sub posaLogo(pb As PictureBox, ruta As String)
        ' The MemoryStream is not disposed here: Image.FromStream needs its stream to stay open
        ' for as long as the image is used. If reading or decoding throws, the box keeps its old
        ' image and the exception goes to the caller's Try.
        Dim ms As New System.IO.MemoryStream(System.IO.File.ReadAllBytes(ruta))
        Dim imatgeAnterior As Image = pb.Image
        pb.Image = Image.FromStream(ms)
        ' The old image is disposed only after the new one is assigned, so the box never shows a
        ' disposed image.
        If imatgeAnterior IsNot Nothing Then imatgeAnterior.Dispose()
    End Sub

    ''' <summary>
    ''' Tag is an Object compared with "". Under VB string comparison a Tag of Nothing also counts
    ''' as empty, so a box that never got a link does nothing when clicked.
    ''' </summary>
    Private Sub pbLogoBanc0_Click(sender As Object, e As EventArgs) Handles pbLogoBanc0.Click
        If pbLogoBanc0.Tag <> "" Then
            Try
                ' Process.Start is given the Tag text, which the shell opens. If that fails, the
                ' user sees a message with the text that could not be opened.
                Process.Start(pbLogoBanc0.Tag)
            Catch ex As Exception
                MsgBox("No es pot connectar amb la direcció web " & pbLogoBanc0.Tag)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same behaviour as pbLogoBanc0_Click, for box 1. The handlers for boxes 2 to 9 below follow
    ''' this pattern.
    ''' </summary>
    Private Sub pbLogoBanc1_Click(sender As Object, e As EventArgs) Handles pbLogoBanc1.Click
        If pbLogoBanc1.Tag <> "" Then
            Try
                Process.Start(pbLogoBanc1.Tag)
            Catch ex As Exception
                MsgBox("No es pot connectar amb la direcció web " & pbLogoBanc1.Tag)
            End Try
        End If

    End Sub

    Private Sub pbLogoBanc2_Click(sender As Object, e As EventArgs) Handles pbLogoBanc2.Click
        If pbLogoBanc2.Tag <> "" Then
            Try
                Process.Start(pbLogoBanc2.Tag)
            Catch ex As Exception
                MsgBox("No es pot connectar amb la direcció web " & pbLogoBanc2.Tag)
            End Try
        End If

    End Sub

    Private Sub pbLogoBanc3_Click(sender As Object, e As EventArgs) Handles pbLogoBanc3.Click
        If pbLogoBanc3.Tag <> "" Then
            Try
                Process.Start(pbLogoBanc3.Tag)
            Catch ex As Exception
                MsgBox("No es pot connectar amb la direcció web " & pbLogoBanc3.Tag)
            End Try
        End If

    End Sub

    Private Sub pbLogoBanc4_Click(sender As Object, e As EventArgs) Handles pbLogoBanc4.Click
        If pbLogoBanc4.Tag <> "" Then
            Try
                Process.Start(pbLogoBanc4.Tag)
            Catch ex As Exception
                MsgBox("No es pot connectar amb la direcció web " & pbLogoBanc4.Tag)
            End Try
        End If

    End Sub

    Private Sub pbLogoBanc5_Click(sender As Object, e As EventArgs) Handles pbLogoBanc5.Click
        If pbLogoBanc5.Tag <> "" Then
            Try
                Process.Start(pbLogoBanc5.Tag)
            Catch ex As Exception
                MsgBox("No es pot connectar amb la direcció web " & pbLogoBanc5.Tag)
            End Try
        End If

    End Sub

    Private Sub pbLogoBanc6_Click(sender As Object, e As EventArgs) Handles pbLogoBanc6.Click
        If pbLogoBanc6.Tag <> "" Then
            Try
                Process.Start(pbLogoBanc6.Tag)
            Catch ex As Exception
                MsgBox("No es pot connectar amb la direcció web " & pbLogoBanc6.Tag)
            End Try
        End If

    End Sub

    Private Sub pbLogoBanc7_Click(sender As Object, e As EventArgs) Handles pbLogoBanc7.Click
        If pbLogoBanc7.Tag <> "" Then
            Try
                Process.Start(pbLogoBanc7.Tag)
            Catch ex As Exception
                MsgBox("No es pot connectar amb la direcció web " & pbLogoBanc7.Tag)
            End Try
        End If

    End Sub

    Private Sub pbLogoBanc8_Click(sender As Object, e As EventArgs) Handles pbLogoBanc8.Click
        If pbLogoBanc8.Tag <> "" Then
            Try
                Process.Start(pbLogoBanc8.Tag)
            Catch ex As Exception
                MsgBox("No es pot connectar amb la direcció web " & pbLogoBanc8.Tag)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' The last box, index 9, matches the tenth entry filled by activarIconesBanc.
    ''' </summary>
    Private Sub pbLogoBanc9_Click(sender As Object, e As EventArgs) Handles pbLogoBanc9.Click
        If pbLogoBanc9.Tag <> "" Then
            Try
                Process.Start(pbLogoBanc9.Tag)
            Catch ex As Exception
                MsgBox("No es pot connectar amb la direcció web " & pbLogoBanc9.Tag)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Runs when the year in use has been deleted. The list is rebuilt first so that the id chosen
    ''' next can exist among its values.
    ''' </summary>
    Private Sub fMantExercicis_ExerciciActualEsborrat() Handles fMantExercicis.ExerciciActualEsborrat
        actualitzaExercicisEmpresa(GV.GVIdEmpresa)
        ' The year with the latest DataInici is selected. When the company has no years left, 0 is
        ' selected.
        CBSELExercicis.SelectedValue = CLng(getIdMaxExercici())
    End Sub

    Private Sub fMantExercicis_ExerciciCreat() Handles fMantExercicis.ExerciciCreat
        actualitzaExercicisEmpresa(GV.GVIdEmpresa)
        ' The year in GV.GVNomExercici is looked up by name: the current one, or the new one when it
        ' is the company's only year. If no row matches, 0 is assigned.
        CBSELExercicis.SelectedValue = CLng(getIdExercici(GV.GVNomExercici))
    End Sub

    ''' <summary>
    ''' Runs when a year other than the current one is deleted. The current year is then found again
    ''' by its name, as its id in the rebuilt list may need reselecting.
    ''' </summary>
    Private Sub fMantExercicis_ExerciciEsborrat() Handles fMantExercicis.ExerciciEsborrat
        actualitzaExercicisEmpresa(GV.GVIdEmpresa)
        CBSELExercicis.SelectedValue = CLng(getIdExercici(GV.GVNomExercici))
    End Sub

    ''' <summary>
    ''' idExerciciSeguent comes from the closing form's event and is selected directly, with no
    ''' lookup.
    ''' </summary>
    Private Sub fTancament_canviExerciciDespresTancament(idExerciciSeguent As Integer) Handles fTancament.canviExerciciDespresTancament
        actualitzaExercicisEmpresa(GV.GVIdEmpresa)
        ' The list's values are Int64: an Integer would match none of them.
        CBSELExercicis.SelectedValue = CLng(idExerciciSeguent)
    End Sub

    ''' <summary>
    ''' Returns the id of the company's year with the most recent start date. ExecuteScalar gives
    ''' Nothing when no row matches, not DBNull. Nothing passes the DBNull test and CInt(Nothing) is
    ''' 0, so an empty result still returns 0. A failed query also returns 0.
    ''' </summary>
    Private Function getIdMaxExercici() As Integer
        Dim ComandaSQL As String
        ' "desc limit 1" keeps only the newest year. Two years with the same DataInici leave the
        ' choice to the database.
        ComandaSQL = "Select idExercici as Valor From exercicis Where IdEmpresa=" & GV.GVIdEmpresa & " order by DataInici desc limit 1"
        Dim MyCommand As New MySqlCommand(ComandaSQL, con.myCon)
        Try
            Dim myValor = MyCommand.ExecuteScalar()
            If Not myValor Is DBNull.Value Then Return CInt(myValor)
            Return 0
        Catch ex As Exception
            Return 0 ' error no existeix l'exercici
        End Try
    End Function

    ''' <summary>
    ''' Looks up a year of the current company by exact name and returns 0 when none matches or the
    ''' query fails. As in getIdMaxExercici, a missing row reaches CInt as Nothing and yields 0.
    ''' </summary>
    Private Function getIdExercici(NomExercici As String) As Integer
        Dim ComandaSQL As String
        ComandaSQL = "Select idExercici as Valor From exercicis Where IdEmpresa=" & GV.GVIdEmpresa & " And NomExercici=@NomExercici"
        Dim MyCommand As New MySqlCommand(ComandaSQL, con.myCon)
        ' The name is sent as a parameter. A Nothing name becomes "", which matches only a year
        ' whose name is empty.
        MyCommand.Parameters.AddWithValue("@NomExercici", If(NomExercici, ""))
        Try
            ' If several years of the company share the name, ExecuteScalar returns the first row
            ' the server gives.
            Dim myValor = MyCommand.ExecuteScalar()
            If Not myValor Is DBNull.Value Then Return CInt(myValor)
            Return 0
        Catch ex As Exception
            Return 0 ' error no existeix l'exercici
        End Try
    End Function


End Class
