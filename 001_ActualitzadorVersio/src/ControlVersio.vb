Imports System.IO
Imports System.Xml
Imports System.Xml.XPath

Public Class ControlVersio

    <STAThread()> _
    Public Shared Sub Main()

        Application.Run(My.Forms.ControlVersio)
    End Sub

    Dim flagError As Boolean = False

    Dim RutaExterior As String = ""
    Dim versioAnterior As String
    Dim versioNova As String

    Private Sub ControlVersio_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        Try
            RutaExterior = My.Application.CommandLineArgs.Item(0).ToString.Replace("#", " ")
        Catch ex As Exception

        End Try


        'Llegim versio que hi ha a dins del fitxer de controlversio, per veure si es plausible l'actualització
        's es una versio molt anterior el programa es para.
        Dim C_versio_xml As New XmlDataDocument()
        C_versio_xml.XmlResolver = Nothing
        Dim f_stream As System.IO.FileStream = New System.IO.FileStream(My.Settings.RutaDescarrega & "\controlversio.xml", System.IO.FileMode.Open, System.IO.FileAccess.Read)
        C_versio_xml.Load(f_stream)
        Dim lista As XmlNodeList
        lista = C_versio_xml.GetElementsByTagName("Versio")

        Dim v_nova As String = lista(0).ChildNodes.Item(0).InnerText.Trim
        Dim verCurta As String = v_nova.Trim(".")

        ' The major version is the number before the first dot ("10.2" is 10).
        If Val(verCurta.Split("."c)(0)) < 4 Then
            MsgBox("Per actualitzar el programa a la versió 4.0, es necessària la intervenció del servei tècnic." & vbNewLine & _
                   "Podeu enviar un mail a suport@empresa.example per concretar una cita.", vbExclamation, "Avís informatiu")
            System.Environment.Exit(1)
        End If

        'Treiem el flag de read only a les subcarpetes de l'exterior
        For Each fitxer As String In My.Computer.FileSystem.GetFiles(RutaExterior)

            Try
                SetAttr(fitxer, vbNormal)
            Catch ex As Exception

            End Try

        Next
        For Each folder As String In My.Computer.FileSystem.GetDirectories(RutaExterior)
            For Each fitxer As String In My.Computer.FileSystem.GetFiles(folder)
                Try
                    SetAttr(fitxer, vbNormal)
                Catch ex As Exception

                End Try

            Next
        Next

        'Treiem el flag de read only a les subcarpetes de temporals
        Try
            For Each fitxer As String In My.Computer.FileSystem.GetFiles(My.Settings.RutaDescarrega)
                Try
                    SetAttr(fitxer, vbNormal)
                Catch ex As Exception

                End Try

            Next
        Catch ex As Exception

        End Try
        Try
            For Each folder As String In My.Computer.FileSystem.GetDirectories(My.Settings.RutaDescarrega)
                For Each fitxer As String In My.Computer.FileSystem.GetFiles(folder)
                    Try
                        SetAttr(fitxer, vbNormal)
                    Catch ex As Exception

                    End Try

                Next
            Next
        Catch ex As Exception

        End Try


        Try
            'paramos la ejecucion 1`segundo para que se descargue de memoria el programa.(HermesG2)
            Try
                System.Diagnostics.Process.GetCurrentProcess().WaitForExit(1000)
            Catch ex As Exception

            End Try


            ' ---(2) COPIAR FICHEROS Y CARPETAS---------------------------
            BarraP.Minimum = 0
            If RutaExterior <> "" Then
                Try
                    BarraP.Maximum = My.Computer.FileSystem.GetFiles(My.Settings.RutaDescarrega).Count

                Catch ex As Exception

                End Try
                Try

                    Dim dir As New System.IO.DirectoryInfo(RutaExterior + "\Balancos")
                    If Not dir.Exists Then
                        System.IO.Directory.CreateDirectory(RutaExterior + "\Balancos")
                    End If

                Catch ex As Exception
                    MsgBox("Hi ha hagut un problema creant la subcarpeta 'Balancos' en la instal·lació. S'haurà de crear manualment.", MsgBoxStyle.Exclamation)
                End Try

                'Copiamos todos los archivos de la carpeta temporal al directorio de instalacion (Solo archivos)
                For Each nomFitxer As String In My.Computer.FileSystem.GetFiles(My.Settings.RutaDescarrega)
                    Try
                        If IO.Path.GetFileName(nomFitxer).ToLower = "controlversio.xml" Then
                            'Si es el fixer de controlversio l'ignorem i continuem copiant la resta de fitxers
                        ElseIf IO.Path.GetFileName(nomFitxer).ToLower = "actualitzadorversio.exe" Then
                            'Si es el fixer de ActualitzadorVersio l'ignorem i continuem copiant la resta de fitxers
                        Else
                            My.Computer.FileSystem.CopyFile(nomFitxer, RutaExterior & "\" & IO.Path.GetFileName(nomFitxer), True)

                            Try
                                BarraP.Value = BarraP.Value + 1
                                BarraP.Refresh()
                            Catch ex As Exception

                            End Try

                        End If
                    Catch ex As Exception
                        flagError = True
                        MsgBox("No es pot copiar, possibles causes:" & vbNewLine & _
                               " 1-Mira si el programa HermesG2 està en execució." & vbNewLine & _
                               " 2-No te els premissos necessaris per executar, escriure o llegir fitxer en el directori: " & RutaExterior & "." & vbNewLine & _
                               " 3-Altres causes:" & ex.Message & vbNewLine & _
                               "Un cop solventada la causa cal repetir el procés d'actualització", MsgBoxStyle.Critical)
                        Exit For

                    End Try

                Next

                If Not flagError Then
                    Try
                        BarraP.Maximum = BarraP.Maximum + My.Computer.FileSystem.GetDirectories(My.Settings.RutaDescarrega).Count
                        BarraP.Refresh()
                    Catch ex As Exception

                    End Try

                    'Copiamos todas las subcarpetas y ficheros
                    For Each nomFitxer As String In My.Computer.FileSystem.GetDirectories(My.Settings.RutaDescarrega, FileIO.SearchOption.SearchAllSubDirectories)
                        Try
                            My.Computer.FileSystem.CopyDirectory(nomFitxer, RutaExterior & "\" & nomFitxer.Substring(My.Settings.RutaDescarrega.Length + 1), True)
                            Try
                                BarraP.Value = BarraP.Value + 1
                                BarraP.Refresh()
                            Catch ex As Exception

                            End Try
                        Catch ex As Exception
                            flagError = True
                            MsgBox("No es pot copiar, possibles causes:" & vbNewLine & _
                                   " 1-Mira si el programa HermesG2 està en execució." & vbNewLine & _
                                   " 2-No te els premissos necessaris per executar, escriure o llegir en el directori: " & RutaExterior & "." & vbNewLine & _
                                   " 3-Altres causes:" & ex.Message & vbNewLine & _
                                   "Un cop solventada la causa cal repetir el procés d'actualització", MsgBoxStyle.Critical)

                            Exit For
                        End Try

                    Next

                End If

                'Si tots els passos anteriors han anat bé
                If Not flagError Then
                    'Posem fragError al control version que es que es possa a modificar bd i a l'exe
                    posarFlagError(3)
                    '6-Carreguem el que modificaBd.exe que verificara la base de dades i la modificara si cal.
                    '  Aquest programa ja treu el flagError del controlVersio.xml
                    modificarBdExe()
                End If
                'Si tots els passos anteriors han anat bé
                If Not flagError Then
                    ' (3-1er Treiem el flagError)
                    Try
                        treureFlagError()
                    Catch ex As Exception
                        MsgBox("Error actualitzant arxiu de controlversio.xml, causes:" & ex.Message)
                    End Try
                    '      Grabamos controlversio.XML en c:\Temp\HermesG2\ al HermesG2  (el directorio de instalacion que nos ha dado el usuario)
                    Try
                        My.Computer.FileSystem.CopyFile(My.Settings.RutaDescarrega & "\ControlVersio.XML", RutaExterior & "\ControlVersio.XML", True)
                    Catch ex As Exception

                    End Try
                    '3-Reiniciar el programa para que es carregui el nou executable
                    '-Tancar el programa actual i tornar-lo a carregar amb el nou executable.
                    'paramos la ejecucion 1`segundo para que se descargue de memoria el programa.(HermesG2)
                    Try
                        System.Diagnostics.Process.GetCurrentProcess().WaitForExit(1000)

                    Catch ex As Exception

                    End Try

                    Try
                        My.Computer.FileSystem.DeleteDirectory(My.Settings.RutaDescarrega, FileIO.DeleteDirectoryOption.DeleteAllContents)

                    Catch ex As Exception
                        For Each fitxer As String In My.Computer.FileSystem.GetFiles(My.Settings.RutaDescarrega)
                            Try
                                Kill(fitxer)
                            Catch ex2 As Exception

                            End Try

                        Next
                        For Each folder As String In My.Computer.FileSystem.GetDirectories(My.Settings.RutaDescarrega, FileIO.SearchOption.SearchAllSubDirectories)
                            Try
                                My.Computer.FileSystem.DeleteDirectory(folder, FileIO.DeleteDirectoryOption.DeleteAllContents)
                            Catch ex2 As Exception

                            End Try
                        Next
                    End Try
                End If
            End If
        Catch ex As Exception

        End Try

        Me.Close()
    End Sub
    Private Sub posarFlagError(ByVal tipusErr As Integer)
        Dim document As XmlDocument
        Dim navigator As XPathNavigator
        Dim reader As XmlReader
        Try
            Dim settings As New XmlReaderSettings()
            reader = XmlReader.Create((RutaExterior + "\ControlVersio.XML"), settings)

            document = New XmlDocument()
            document.Load(reader)
            navigator = document.CreateNavigator()
            navigator.MoveToChild("Versions", "")
            navigator.MoveToChild("FlagError", "")
            If tipusErr = 1 Then
                navigator.SetTypedValue("Error actualitzant versió de la base de dades desde l'ordinador: " & My.Computer.Name & " amb data i hora de: " & Date.Now() & " Comprovar servidor de base de dades i repeteixi el procés d'actualització.")
            ElseIf tipusErr = 2 Then
                navigator.SetTypedValue("Error actualitzant versió del programa desde l'ordinador: " & My.Computer.Name & " amb data i hora de: " & Date.Now() & " Provi de repetir el procés d'actualització.")
            ElseIf tipusErr = 3 Then
                navigator.SetTypedValue("Procés d'actualització de la base de dades en curs, desde l'ordinador: " & My.Computer.Name & " amb data i hora de: " & Date.Now() & ", esperi que acabi l'actualització per poder entrar a l'aplicació HermesG2.")
            End If
            reader.Close()
            document.Save(RutaExterior + "\ControlVersio.XML")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub treureFlagError()
        Dim settings As New XmlReaderSettings()
        Dim reader As XmlReader = XmlReader.Create((RutaExterior + "\ControlVersio.XML"), settings)

        Dim document As New XmlDocument()
        Dim navigator As XPathNavigator
        document.Load(reader)
        navigator = document.CreateNavigator()
        navigator.MoveToChild("Versions", "")
        navigator.MoveToChild("FlagError", "")
        navigator.SetTypedValue("")
        reader.Close()
        document.Save(RutaExterior + "\ControlVersio.XML")
    End Sub

    Private Sub modificarBdExe()

        'progres al 50%
        Try
            BarraP.Value = BarraP.Value + 1
            BarraP.Refresh()
        Catch ex As Exception

        End Try

        Try
            Dim p1 As New Process
            Try
                p1.StartInfo.FileName = IO.Path.Combine(RutaExterior, "ModificarBd.exe")
                p1.StartInfo.Arguments = RutaExterior.Replace(" ", "#")

                p1.Start()
            Catch ex As Exception
                MsgBox("No s'ha pogut executar el programa de modificació de base de dades.")
            End Try

            System.Diagnostics.Process.GetCurrentProcess.Kill()

            'progres al 100%
            Try
                BarraP.Value = BarraP.Maximum
                BarraP.Refresh()
            Catch ex As Exception

            End Try
            'flag de que s'esta actualitzant la v de la BD
            treureFlagError()
        Catch ex As Exception
            MsgBox("Error verificant la base de dades, degut a:" & ex.Message, MsgBoxStyle.Critical)
        End Try
        Me.Close()

    End Sub


End Class
