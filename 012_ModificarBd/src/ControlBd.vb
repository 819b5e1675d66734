' Runs a database upgrade step without showing its window. It works out the install folder, marks
' an upgrade as in progress in ControlVersio.XML, verifies the database schema, makes sure an NRT
' value and a Balancos path are stored, then replaces the control file with the downloaded copy
' and empties the download folder. The connection field con is created in verificarEx and reused
' by guardarNRT and the Shown handler, so verificarEx must run first. The reader field lector is
' shared by those methods, and RutaExterior must be set before the flag methods touch the XML
' file.
Imports MySql.Data.MySqlClient
Public Class ControlBd
    Dim RutaExterior As String = ""
    Dim versioAnterior, versioNova As String
    Dim myJsonWS As JSONWebServices
    Dim con As ClassesBd.UtilitatsBD
    Dim lector As MySqlDataReader

    Private Sub canvisBD_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Hide()
        Try
            ' Any # in the first argument becomes a space. When there is no argument, the index
            ' throws and the application's own folder is used instead.
            RutaExterior = My.Application.CommandLineArgs(0).ToString.Replace("#", " ")
        Catch ex As Exception
            RutaExterior = My.Application.Info.DirectoryPath()
        End Try
        Try
            'Esperem que es tanqui l'aplicació servidora del port.
            Try
                ' A process cannot exit while it waits on itself, so this only pauses for about
                ' one second.
                System.Diagnostics.Process.GetCurrentProcess().WaitForExit(1000)
            Catch ex As Exception

            End Try
            ' Type 3 writes the in-progress message. It stays in the file unless treureFlagError
            ' runs or the control file is later overwritten.
            posarFlagError(3)
            verificarEx()
            guardarNRT()

            ' This local reader hides the lector field and has its own lifetime.
            Dim lector As MySqlDataReader = Me.con.executaSelect("SELECT Balancos FROM configuracio WHERE idEmpresa = 0")
            Dim Balancos = ""
            ' With no configuration row, nothing is read or written. A NULL value makes GetString
            ' throw, and the catch then stores a default path.
            If lector.HasRows AndAlso lector.Read() Then
                Try
                    Balancos = lector.GetString(0)
                    If Not lector Is Nothing Then lector.Close()
                Catch ex As Exception
                    If Balancos = Nothing Or Balancos = "" Then
                        If Not lector Is Nothing Then lector.Close()
                        'Si esta buit o no existeix, posem la ruta de l'antic CONF a Balacos.
                        Dim Path As String = RutaExterior + "\Balancos"
                        ' The path goes in with forward slashes, so "C:\App" becomes
                        ' "C:/App/Balancos". The statement has no WHERE clause, so it sets every
                        ' row.
                        Me.con.ExecutaInsert("UPDATE configuracio SET Balancos =  (""" + MySqlHelper.EscapeString(Replace(Path, "\", "/")) + """)")
                    End If
                End Try
            End If
            If Not lector Is Nothing Then lector.Close()
            ' The connection is not used after this point.
            Me.con.TancaCon()
            Try
                ' The last argument allows overwrite, so the downloaded control file replaces the
                ' local one, including the flag written earlier. A missing download copy is
                ' ignored.
                IO.File.Copy(IO.Path.Combine(My.Settings.RutaDescarrega, "ControlVersio.XML"), IO.Path.Combine(RutaExterior, "ControlVersio.XML"), True)
            Catch ex As Exception

            End Try
            Try
                System.Diagnostics.Process.GetCurrentProcess().WaitForExit(1000)
            Catch ex As Exception
            End Try

            Try
                ' If deleting the whole folder fails, the fallback below removes the files one by
                ' one and then each subfolder, skipping any that fail.
                My.Computer.FileSystem.DeleteDirectory(My.Settings.RutaDescarrega, FileIO.DeleteDirectoryOption.DeleteAllContents)
            Catch ex As Exception
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(
 My.Settings.RutaDescarrega)
                    Try
                        Kill(foundFile)
                    Catch ex5 As Exception
                    End Try
                Next

                For Each foundDir As String In My.Computer.FileSystem.GetDirectories(
                        My.Settings.RutaDescarrega, FileIO.SearchOption.SearchAllSubDirectories)
                    Try
                        My.Computer.FileSystem.DeleteDirectory(foundDir, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    Catch ex3 As Exception
                    End Try
                Next
            End Try

            MessageBox.Show("Actualització completada correctament", "Actualització", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex2 As Exception
            MsgBox("Error: " & ex2.Message)
        End Try
        Me.Close()
        ' Killing the process makes sure it ends even if something is still holding it open after
        ' Close.
        System.Diagnostics.Process.GetCurrentProcess().Kill()
    End Sub

    Public Sub verificarEx()
        Try
            ' Errors here are ignored, such as a Value that would go past the bar's Maximum, so
            ' the progress bar never stops the upgrade.
            BarraP.Value = BarraP.Value + 1
            BarraP.Refresh()
        Catch ex As Exception

        End Try
        Try
            ' The connection is kept in the field, and guardarNRT and the Shown handler depend on
            ' it.
            con = New ClassesBd.UtilitatsBD("root")
            Dim verificador As New VerificarBD.VerficadorBD()
            verificador.passarCon(con)
            verificador.verificarTBD()
        Catch ex As Exception
            ' The error is reported and the upgrade stops here, so it is not reported as completed
            ' and the in-progress flag stays set in the status file.
            MsgBox("Error verificant la base de dades, degut a: " & ex.Message, MsgBoxStyle.Critical)
            System.Diagnostics.Process.GetCurrentProcess().Kill()
        End Try
    End Sub
    Public Sub guardarNRT()
        Try
            Dim NRTNew As String = ""
            lector = con.executaSelect("Select NRT From hermesg2.configuracio where idEmpresa = 0")
            ' An empty result means there is no row for idEmpresa 0. One is inserted and queried
            ' again, so the code below has a row to read.
            If lector.HasRows = False Then
                If Not lector Is Nothing Then lector.Close()
                'Primer hem d'inicialitzar la taula per assegurarnos que te almanco 1 fila.
                con.ExecutaInsert("insert into hermesg2.configuracio (Multimoneda, idEmpresa) values (0,0)")
                If Not lector Is Nothing Then lector.Close()
                lector = con.executaSelect("Select NRT From hermesg2.configuracio where idEmpresa = 0")
                ' Only a Nothing result from executaSelect counts as a broken setup here; in that
                ' case the process ends.
                If lector Is Nothing Then
                    If Not lector Is Nothing Then lector.Close()
                    MsgBox("Error 10: base de dades local mal configurada", MsgBoxStyle.Critical)
                    System.Diagnostics.Process.GetCurrentProcess().Kill()
                End If
            End If

            If lector.Read Then
                Try
                    ' Only a NULL NRT makes GetString throw and opens the input dialog. An NRT
                    ' stored as an empty string is read without error and leaves things as they
                    ' are.
                    NRTNew = lector.GetString(0)
                    If Not lector Is Nothing Then lector.Close()
                Catch ex As Exception
                    If NRTNew = Nothing Or NRTNew = "" Then
                        Dim pantallaNRT As New EntrarNRT
                        pantallaNRT.ShowDialog()
                        ' Any result other than OK, including closing the window, cancels the
                        ' upgrade and ends the process.
                        If Not pantallaNRT.DialogResult = Windows.Forms.DialogResult.OK Then
                            If Not lector Is Nothing Then lector.Close()
                            MsgBox("S'ha cancel·lat l'actualització del programa")
                            System.Diagnostics.Process.GetCurrentProcess().Kill()
                        Else
                            If Not lector Is Nothing Then lector.Close()
                            ' The typed NRT is escaped before it is placed in the SQL string.
                            con.ExecutaInsert("update configuracio SET NRT = '" & MySqlHelper.EscapeString(pantallaNRT.txtNRT.Text.ToString) & "' where idEmpresa=0")
                            If Not lector Is Nothing Then lector.Close()
                            ' The in-progress flag is cleared only on this path, after a new NRT
                            ' has been saved.
                            treureFlagError()
                        End If
                    End If
                End Try
            End If
            If Not lector Is Nothing Then lector.Close()
        Catch ex As Exception
            ' Any exception in this method, including one from treureFlagError, ends up here. The
            ' upgrade then carries on.
            MsgBox("No s'ha pogut mostrar la pantalla per entrar el NRT, contacti amb el servei tècnic ja que és un camp requerit de la base de dades.")
        End Try
        If Not lector Is Nothing Then lector.Close()
    End Sub
    Private Sub posarFlagError(ByVal tipusErr As Integer)
        'Guardem als arxius de control l'error produit degut a que l'instal·lació local i el servidor remot no concediexin.
        Try

            Dim settings As New System.Xml.XmlReaderSettings()
            Dim reader As System.Xml.XmlReader
            reader = System.Xml.XmlReader.Create(RutaExterior & "\ControlVersio.XML", settings)
            Dim Document As New System.Xml.XmlDocument
            Document.Load(reader)
            Dim Nav As Xml.XPath.XPathNavigator
            Nav = Document.CreateNavigator
            ' If either node is missing, the navigator stays where it is, and SetTypedValue then
            ' writes to whatever node it is on.
            Nav.MoveToChild("Versions", "")
            Nav.MoveToChild("FlagError", "")

            ' A tipusErr other than 1, 2 or 3 changes nothing, but the file is still saved.
            If tipusErr = 1 Then
                Nav.SetTypedValue("Error actualitzant versió de la base de dades desde l'ordinador: " & My.Computer.Name & " amb data i hora de: " & DateTime.Now & " Comprovar servidor de base de dades i repeteixi el procés d'actualització.")
            ElseIf tipusErr = 2 Then
                Nav.SetTypedValue("Error actualitzant versió del programa desde l'ordinador: " & My.Computer.Name & " amb data i hora de: " & DateTime.Now & " Provi de repetir el procés d'actualització.")
            ElseIf tipusErr = 3 Then
                Nav.SetTypedValue("Procés d'actualització de la base de dades en curs, desde l'ordinador: " & My.Computer.Name & " amb data i hora de: " & DateTime.Now & ", esperi que acabi l'actualització per poder entrar a l'aplicació HermesG2.")
            End If
            ' The reader is closed before saving so that it no longer holds the file open.
            reader.Close()
            Document.Save(RutaExterior & "\ControlVersio.XML")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike posarFlagError, this has no error handling, so its failures go to the caller.
    ''' </summary>
    Private Sub treureFlagError()
        'Guardem als arxius de control l'error produit degut a que l'instal·lació local i el servidor remot no concediexin.
        Dim settings As New System.Xml.XmlReaderSettings()
        Dim reader As System.Xml.XmlReader
        reader = System.Xml.XmlReader.Create(RutaExterior & "\ControlVersio.XML", settings)
        Dim Document As New System.Xml.XmlDocument
        Document.Load(reader)
        Dim Nav As Xml.XPath.XPathNavigator
        Nav = Document.CreateNavigator
        Nav.MoveToChild("Versions", "")
        Nav.MoveToChild("FlagError", "")
        Nav.SetTypedValue("")
        reader.Close()
        Document.Save(RutaExterior & "\ControlVersio.XML")
    End Sub
End Class
