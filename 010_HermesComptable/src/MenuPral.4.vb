' Keeps the main menu's fiscal year and working date in step and handles the version check, help,
' notes and external links. Picking a year in CBSELExercicis goes through SelectedValueChanged
' into canviaExercici. That closes the other open forms, writes the year's start and end dates
' into configuracio for GV.GVIdEmpresa and sets GV.GVNomExercici, then calls verificaDataMenu to
' pull DtFecha and GV.GVDates inside that year. omplirDsExercicis fills DatasetGral.Exercicis,
' which every year lookup reads, so it must run before PosarExercici or any selection. StartAC
' compares the installed ControlVersio.xml with the downloaded one and can start the updater and
' end this process.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Drawing.Bitmap
Imports System.Xml
Imports GlobalVars

Partial Public Class MenuPral
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the picker into GV.GVDates and refreshes the year name without clamping. A selected
    ''' value of 0 leaves the name unchanged, and any failed lookup is swallowed.
    ''' </summary>
    Private Sub DtFecha_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtFecha.TextChanged
        Try
            GV.GVDates = DtFecha.Value
            If CBSELExercicis.SelectedValue <> 0 Then
                ' The row is found by id through FindByIdExercici and then selected again by that
                ' same id, so the first match's NomExercici is used.
                GV.GVNomExercici = DatasetGral.Exercicis.Select("IdExercici=" & DatasetGral.Exercicis.FindByIdExercici(CBSELExercicis.SelectedValue).IdExercici)(0)("NomExercici")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Unlike TextChanged, this clamps the date. If verificaDataMenu moves DtFecha, this handler
    ''' runs again, but that second pass finds the date already inside the year and changes nothing
    ''' more.
    ''' </summary>
    Private Sub DtFecha_ValueChanged(sender As Object, e As System.EventArgs) Handles DtFecha.ValueChanged
        GV.GVDates = DtFecha.Value
        verificaDataMenu()
    End Sub
    ''' <summary>
    ''' Shows each bound Exercicis row by its NomExercici. List items of any other kind keep their
    ''' default text.
    ''' </summary>
    Private Sub CBSELExercicis_Format(sender As Object, e As System.Windows.Forms.ListControlConvertEventArgs) Handles CBSELExercicis.Format
        Dim drv As DataRowView
        Dim ejc As DataSetGeneral.DatasetGral.ExercicisRow
        'Comprova si és un a fila de la taula 
        If TypeOf e.ListItem Is DataRowView Then
            'Recupera la fila
            drv = CType(e.ListItem, DataRowView)
            'Comprova si és un exercici
            If TypeOf drv.Row Is DataSetGeneral.DatasetGral.ExercicisRow Then
                'Recupera l'exercici associat a la fila
                ejc = CType(drv.Row, DataSetGeneral.DatasetGral.ExercicisRow)
                ' Formata el valor 
                e.Value = ejc.NomExercici
            End If
        End If
    End Sub
    ''' <summary>
    ''' Replaces every typed character with the null character, so the year can only be changed by
    ''' picking from the list.
    ''' </summary>
    Private Sub CBSELExercicis_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CBSELExercicis.KeyPress
        e.KeyChar = Nothing
    End Sub
    ''' <summary>
    ''' If the list has items but nothing is selected, the first item is forced. A nonzero value
    ''' then switches the year, and zero clears the year name.
    ''' </summary>
    Private Sub CBSELExercicis_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles CBSELExercicis.SelectedValueChanged
        Try
            If CBSELExercicis.Items.Count > 0 Then

                If CBSELExercicis.SelectedValue Is Nothing Then
                    Try
                        ' Setting the index raises this event again for the first item before the
                        ' outer call reaches the check below.
                        CBSELExercicis.SelectedIndex = 0
                    Catch ex As Exception
                        GV.GVNomExercici = ""
                    End Try
                End If
            End If

            If CBSELExercicis.SelectedValue <> 0 Then
                canviaExercici(CBSELExercicis.SelectedValue)
            Else
                GV.GVNomExercici = ""
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Closes every other open form before switching years.
    ''' </summary>
    Private Sub canviaExercici(ByVal idExercici As Integer)
        ' Errors while closing forms are swallowed separately, so the year switch still goes
        ' ahead.
        Try
            Try
                Dim i As Integer
                i = 0
                ' Counts down from the last form because closing one removes it from OpenForms.
                ' For example, with three forms open and the menu at index 0, indices 2 and 1 are
                ' closed and 0 is kept. Index exceptions are caught in case the collection shrinks
                ' by more than one.
                i = System.Windows.Forms.Application.OpenForms.Count - 1
                While i >= 0
                    Try

                        ' Forms are matched by Name, so any other form sharing this form's Name
                        ' also stays open.
                        If Not My.Application.OpenForms(i).Name = Me.Name Then
                            My.Application.OpenForms(i).Close()
                        End If
                    Catch ex As ArgumentOutOfRangeException

                    Catch ex As IndexOutOfRangeException

                    End Try
                    i = i - 1
                End While
            Catch ex As Exception

            End Try

            ' An id with no row makes the (0) index throw. The catch below then clears the year
            ' name.
            nomEx = DatasetGral.Exercicis.Select("IdExercici=" & idExercici)(0)("NomExercici")
            ' Stores the chosen year's bounds as yyyy/MM/dd text in IniExercici and FiExercici for
            ' the current company.
            con.ExecutaInsert("Update configuracio Set IniExercici='" & DatasetGral.Exercicis.FindByIdExercici(idExercici).DataInici.ToString("yyyy/MM/dd") & "',FiExercici='" & DatasetGral.Exercicis.FindByIdExercici(idExercici).DataFinal.ToString("yyyy/MM/dd") & "' Where IdEmpresa=" & GV.GVIdEmpresa)
            GV.GVNomExercici = DatasetGral.Exercicis.Select("IdExercici=" & DatasetGral.Exercicis.FindByIdExercici(idExercici).IdExercici)(0)("NomExercici")

            ' Must follow the line above, because verificaDataMenu finds the year through
            ' GV.GVNomExercici.
            verificaDataMenu()

        Catch ex As Exception
            GV.GVNomExercici = ""
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the year table from the given query on con.myCon. It returns True when at least one
    ''' row was added and False when none were. A MySqlException is shown to the user and gives
    ''' False, and other exceptions are passed to the caller.
    ''' </summary>
    Function omplirDsExercicis(ByVal ConsultaSql As String) As Boolean
        Dim cont As Integer = 0
        ' Clearing first stops years that the query no longer returns from staying in the table.
        DatasetGral.Exercicis.Clear()
        Try
            If CBSELExercicis.Items.Count > 0 Then
                For cont = 0 To CBSELExercicis.Items.Count
                    CBSELExercicis.Items.RemoveAt(cont)
                Next
            End If
        Catch ex As Exception
        End Try

        Try
            CBSELExercicis.Refresh()
            dt = New MySql.Data.MySqlClient.MySqlDataAdapter(ConsultaSql, con.myCon)
            ' Fill returns the number of rows loaded. A query giving three years returns 3, so the
            ' result is True.
            If dt.Fill(DatasetGral, "Exercicis") > 0 Then
                Try
                    CBSELExercicis.SelectAll()
                Catch ex As Exception

                End Try
                Return True
            Else


                Return False
            End If
        Catch exc As MySql.Data.MySqlClient.MySqlException
            MsgBox("Error Sql: " & exc.Message)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Chooses the year whose DataInici and DataFinal equal Rutina's current bounds. Failing that,
    ''' it takes the year whose name equals the combo's selected text, and otherwise it clears the
    ''' name. An empty table leaves everything as it was.
    ''' </summary>
    Sub PosarExercici()

        Try
            CBSELExercicis.SelectAll()
        Catch ex As Exception
        End Try

        If DatasetGral.Exercicis.Rows.Count > 0 Then
            ' Both dates are compared as yyyy/MM/dd text inside the DataTable filter expression.
            If DatasetGral.Exercicis.Select("DataInici='" & Rutina.GetDataInici.ToString("yyyy/MM/dd") & "' And DataFinal='" & Rutina.getDataFinal.ToString("yyyy/MM/dd") & "'").Length > 0 Then

                exercici = DatasetGral.Exercicis.Select("DataInici='" & Rutina.GetDataInici.ToString("yyyy/MM/dd") & "' And DataFinal='" & Rutina.getDataFinal.ToString("yyyy/MM/dd") & "'")(0)("IdExercici")
                GV.GVNomExercici = DatasetGral.Exercicis.Select("IdExercici=" & exercici)(0)("NomExercici")
                ' When the year is matched by its dates, the working date restarts at today.
                GV.GVDates = Date.Today.Date
                ' Re-selecting the value already selected raises no change event, so the handler
                ' is called directly to still run canviaExercici. Assigning a different value
                ' raises the event instead.
                If CBSELExercicis.SelectedValue = exercici Then
                    CBSELExercicis_SelectedValueChanged(CBSELExercicis, New System.EventArgs())
                Else
                    CBSELExercicis.SelectedValue = CLng(exercici)


                End If
                Try
                    CBSELExercicis.SelectAll()
                Catch ex As Exception

                End Try

            ElseIf DatasetGral.Exercicis.Select("NomExercici='" & CBSELExercicis.SelectedText & "'").Length > 0 Then

                ' Fallback path: the year is matched by the combo's selected text, and the first
                ' match is taken.
                exercici = DatasetGral.Exercicis.Select("NomExercici='" & CBSELExercicis.SelectedText & "'")(0)("IdExercici")
                GV.GVNomExercici = DatasetGral.Exercicis.Select("IdExercici=" & exercici)(0)("NomExercici")
                CBSELExercicis.SelectedValue = (exercici)
                Try
                    CBSELExercicis.SelectAll()
                Catch ex As Exception

                End Try
            Else
                GV.GVNomExercici = ""
            End If

        End If

    End Sub
    ''' <summary>
    ''' Clamps GV.GVDates and DtFecha into the year named by GV.GVNomExercici, using the first row
    ''' with that name. Take a year running 2023/01/01–2023/12/31. A date of 2024/03/05 with today
    ''' after the year's end moves to 2023/12/31. A date before the start with today inside the year
    ''' moves to today. A date strictly inside the year is kept.
    ''' </summary>
    Private Sub verificaDataMenu()
        Dim DataIniciEx As Date
        Dim DataFinalEx As Date
        Try
            If DatasetGral.Exercicis.Select("NomExercici='" & GV.GVNomExercici & "'").Length > 0 Then
                DataIniciEx = DatasetGral.Exercicis.Select("NomExercici='" & GV.GVNomExercici & "'")(0)("DataInici")
                DataFinalEx = DatasetGral.Exercicis.Select("NomExercici='" & GV.GVNomExercici & "'")(0)("DataFinal")

                ' A date exactly equal to the start or the end matches none of the comparisons and
                ' is left unchanged. The same holds when today equals either bound.
                If GV.GVDates > DataFinalEx Then
                    'si la data final del anual es menor a avui, posem la data final
                    If Date.Today.Date > DataFinalEx Then
                        DtFecha.Value = DataFinalEx
                        'si no era aixi voldra dir que la data de ultima modif es major a la data final del exercici
                        GV.GVDates = DataFinalEx
                    ElseIf Date.Today.Date < DataFinalEx Then
                        If Date.Today.Date < DataIniciEx Then
                            DtFecha.Value = DataIniciEx
                            GV.GVDates = DataIniciEx
                        ElseIf Date.Today.Date > DataIniciEx Then
                            DtFecha.Value = Date.Today.Date
                            GV.GVDates = Date.Today.Date
                        End If
                    End If
                ElseIf GV.GVDates < DataFinalEx Then
                    ' Before the start, the replacement is chosen from today in the same way as
                    ' the after-the-end case above.
                    If GV.GVDates < DataIniciEx Then
                        If Date.Today.Date > DataFinalEx Then
                            DtFecha.Value = DataFinalEx
                            'si no era aixi voldra dir que la data de ultima modif es major a la data final del exercici
                            GV.GVDates = DataFinalEx
                        ElseIf Date.Today.Date < DataFinalEx Then
                            If Date.Today.Date < DataIniciEx Then
                                DtFecha.Value = DataIniciEx
                                GV.GVDates = DataIniciEx
                            ElseIf Date.Today.Date > DataIniciEx Then
                                DtFecha.Value = Date.Today.Date
                                GV.GVDates = Date.Today.Date
                            End If
                        End If
                    ElseIf GV.GVDates > DataIniciEx Then
                        ' The date is already inside the year, so the same value is written back
                        ' and GV.GVDates stays equal to the picker.
                        DtFecha.Value = GV.GVDates
                        GV.GVDates = DtFecha.Value
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Opens the general help text AjudaGeneral.rtf in a modal dialog.
    ''' </summary>
    Private Sub BTAjudaGeneral_Click(sender As System.Object, e As System.EventArgs) Handles BTAjudaGeneral.Click
        Dim fAjudaGeneral As New AjudaRef.ReferenciaAplicacio("AjudaGeneral.rtf")
        fAjudaGeneral.ShowDialog()

    End Sub

    ''' <summary>
    ''' The three icons are shown only when Rutina.getEstatTELDAREN returns True.
    ''' </summary>
    Private Sub activarIconesTeldaren()
        ' Visibility follows the flag each time this runs, so a later call hides icons that were
        ' shown earlier.
        If Rutina.getEstatTELDAREN() Then
            TELDARENIntegrar.Visible = True
            TELDARENInterconnexio.Visible = True
            TELDARENWebLink.Visible = True
        Else
            TELDARENIntegrar.Visible = False
            TELDARENInterconnexio.Visible = False
            TELDARENWebLink.Visible = False
        End If
    End Sub

    Private Sub TELDARENWebLink_Click(sender As System.Object, e As System.EventArgs) Handles TELDARENWebLink.Click

        ' Process.Start with a web address opens it in the system's default browser.
        System.Diagnostics.Process.Start("http://www.TELDAREN.ad/")
    End Sub
    Private Sub TELDARENInterconnexio_Click(sender As System.Object, e As System.EventArgs) Handles TELDARENInterconnexio.Click
        System.Diagnostics.Process.Start("https://interconnexio2.teldaren.ad/online_mc4/GeneralServlet")
    End Sub
    Private Sub TELDARENIntegrar_Click(sender As System.Object, e As System.EventArgs) Handles TELDARENIntegrar.Click
        ' Starts a fixed executable path with argument AD04. Any failure to start it shows a
        ' message instead of raising an error.
        Dim proces As New Process()
        Try
            proces.StartInfo.FileName = "c:\Archivos de programa\teldaren\ILite.exe"
            proces.StartInfo.Arguments = "AD04"
            proces.Start()
        Catch ex As Exception
            MsgBox("No es troba el fitxer Llite.exe")
        End Try
    End Sub
    ''' <summary>
    ''' A TipusDOC of 1 reads the installed file into versioActual, DataActual, ErrorAct, msgErr and
    ''' the version label. Any other value reads the downloaded file into NovaVersio and NovaData.
    ''' Child nodes are read by position: 0 is the version, 1 the date and 2 optional error text.
    ''' The result is False when the file cannot be loaded or parsed.
    ''' </summary>
    Private Function LLegirVersio(ByVal RutaCV As String, ByVal TipusDOC As Integer) As Boolean ' 1 pc 2 temp
        Dim valor As Boolean = False
        Try
            Dim versio As String = ""
            Dim node As XmlNode
            Dim nodes As XmlNodeList
            Dim documento As XmlDocument
            documento = New XmlDocument()
            ' With no resolver, external resources referenced by the file are not fetched.
            documento.XmlResolver = Nothing
            Try
                documento.Load(RutaCV & "\ControlVersio.xml")
            Catch ex As Exception
                Return False
            End Try
            ' Only the root element can match /Versions, so the loop runs at most once. If the
            ' root has another name, the result is False.
            nodes = documento.SelectNodes("/Versions")

            For Each node In nodes
                If TipusDOC = 1 Then
                    Dim VActual As Object = node.ChildNodes.Item(0).InnerText
                    versioActual = VActual
                    Dim dataN As Object = node.ChildNodes.Item(1).InnerText
                    ' CDate parses the date text using the current culture.
                    DataActual = CDate(dataN).ToString("yyyy/MM/dd")
                    Try
                        ' A missing third child throws here, and the catch leaves ErrorAct as it
                        ' was.
                        Dim err As Object = node.ChildNodes.Item(2).InnerText
                        If err <> "" Then
                            ErrorAct = True
                            msgErr = err
                        Else
                            ErrorAct = False
                        End If
                    Catch ex As Exception

                    End Try

                    LVersio.Text = "Versió: " & VActual & "  " & CDate(dataN).ToString("dd-MM-yyyy")
                    valor = True

                Else
                    NovaVersio = node.ChildNodes.Item(0).InnerText
                    NovaData = CDate(node.ChildNodes.Item(1).InnerText).ToString("yyyy/MM/dd")
                    valor = True
                End If
            Next node
        Catch ex As XmlException

            Return False

        End Try
        Return valor
    End Function

    ''' <summary>
    ''' Returns True when the downloaded copy is newer. With equal version strings, the dates are
    ''' compared as yyyy/MM/dd text, which sorts in date order. With different strings only the
    ''' dates count: version 2.1 of 2023/05/01 against 2.2 of 2023/06/01 gives True. The version
    ''' strings themselves are never ordered.
    ''' </summary>
    Private Function CompararVersions() As Boolean
        Dim valor = False
        If versioActual = NovaVersio Then
            If DataActual.ToString("yyyy/MM/dd") < NovaData.ToString("yyyy/MM/dd") Then
                Return True
            Else
                Return False
            End If

        ElseIf DataActual < NovaData Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Goes ahead only when RutaHermes is not empty and both the installed and the downloaded files
    ''' were read. RutaCV is the download folder named in the prompt.
    ''' </summary>
    Public Sub StartAC(ByVal RutaHermes As String)

        Dim q As Boolean = False
        Dim RutaCV As String = ""
        If RutaHermes <> "" Then
            rutaHG = RutaHermes
            If LLegirVersio(RutaHermes, 1) Then
                If LLegirVersio(My.Settings.RutaDescarrega, 2) Then
                    RutaCV = My.Settings.RutaDescarrega
                    q = True
                Else

                    q = False
                End If
            End If
        End If
        If q Then
            If CompararVersions() Then
                If MsgBox("Hi ha una actualització pendent a: " & RutaCV & Chr(13) & Chr(10) & "Asseguris que no hi hagi cap usuari (local o xarxa) executant l'hermesG2." & Chr(13) & Chr(10) & "Actualitzar versió?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Dim nrtConfig As Object = ""
                    Dim dr As Object = Nothing
                    ' Makes sure a configuracio row for idEmpresa 0 exists by inserting a default
                    ' row. If that row still cannot be read, the process is ended.
                    dr = con.executaSelect("Select NRT From configuracio where idEmpresa = 0")
                    If Not dr.HasRows Then
                        dr.Close()
                        con.ExecutaInsert("insert into configuracio (Multimoneda, idEmpresa) values (0,0)")
                        dr = con.executaSelect("Select NRT From configuracio where idEmpresa = 0")
                        If Not dr.HasRows Then
                            MsgBox("Error 10: base de dades local mal configurada", MsgBoxStyle.Critical)
                            System.Diagnostics.Process.GetCurrentProcess.Kill()
                        End If
                    End If
                    ' The last row read wins. A value that getString cannot read is skipped,
                    ' leaving nrtConfig empty.
                    While dr.Read
                        Try
                            nrtConfig = dr.getString(0)
                        Catch ex As Exception

                        End Try
                    End While
                    If Not dr Is Nothing Then dr.Close()
                    ' With no NRT stored, the user must enter one. Cancelling ends the process.
                    ' Otherwise the text is escaped with MySqlHelper.EscapeString, saved, and
                    ' controlUsuarisEmpreses(False) is called.
                    If nrtConfig = "" Then
                        Dim fEntrarNRT As New EntrarNRT
                        fEntrarNRT.ShowDialog()
                        If fEntrarNRT.DialogResult <> Windows.Forms.DialogResult.OK Then
                            MsgBox("S'ha cancel·lat l'actualització del programa")
                            System.Diagnostics.Process.GetCurrentProcess.Kill()
                        Else
                            con.ExecutaInsert("update configuracio SET NRT = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(fEntrarNRT.txtNRT.Text.ToString()) & "' where idEmpresa=0")
                            controlUsuarisEmpreses(False)
                        End If
                    End If
                    Dim procesAct As New Process()
                    Try
                        procesAct.StartInfo.FileName = IO.Path.Combine(My.Application.Info.DirectoryPath, "ActualitzadorVersio.exe")
                        ' Spaces in the folder path are replaced with # so the updater receives it
                        ' as one argument.
                        procesAct.StartInfo.Arguments = My.Application.Info.DirectoryPath.Replace(" ", "#")
                        procesAct.Start()
                    Catch ex As Exception
                        MsgBox("No s'ha pogut executar el programa d'actualització.")
                    End Try
                    ' Once the user says Yes, this process ends whether or not the updater
                    ' started.
                    System.Diagnostics.Process.GetCurrentProcess.Kill()
                End If
            End If
        End If
    End Sub

    Private Sub LWeb_Click(sender As System.Object, e As System.EventArgs) Handles LWeb.Click
        System.Diagnostics.Process.Start("http://www.programa.example/")
    End Sub

    Private Sub LWeb_MouseHover(sender As Object, e As System.EventArgs) Handles LWeb.MouseHover
        ' The hand cursor is set on hover and again on each move while the pointer is over the
        ' label. Leaving the label restores the default cursor.
        System.Windows.Forms.Cursor.Current = Cursors.Hand

    End Sub

    Private Sub LWeb_MouseLeave(sender As Object, e As System.EventArgs) Handles LWeb.MouseLeave
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    Private Sub LWeb_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LWeb.MouseMove
        System.Windows.Forms.Cursor.Current = Cursors.Hand

    End Sub

    Private Sub LNotes_Click(sender As System.Object, e As System.EventArgs) Handles LNotes.Click
        ' Each click opens a new, non-modal notes window.
        Dim fPostik As New Postick.FPostick()
        fPostik.Show()
    End Sub
End Class
