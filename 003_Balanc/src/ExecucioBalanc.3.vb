' Exports the viewer's balance rows to an XML file, prints the viewer's report, serves the
' account-lookup help buttons and the new, save and delete toolbar events, and reads fiscal-year
' data from the exercicis table. The XML export takes the company name and the destination folder
' from the viewer's DsGral. It picks a form code and a file name from the table key, then walks
' the BalancActiuPassiu rows and writes two value elements per row. The lookup handlers open an
' AjudesPetites dialog and then read the chosen account from AjudesPetites.Valors.getCompte,
' resolving it through DsGral.Placompte. The exercise helpers swallow every error and return an
' empty string.
Imports System.IO
Imports System.Xml
Imports System.Text

Partial Public Class ExecucioBalanc
    Inherits System.Windows.Forms.Form

    ' ***** Variables/Classes ***** '


#Region "Utilitaris"

    ''' <summary>
    ''' Every failure path shows a message box and leaves the sub, and the success message is shown
    ''' only after the writer is closed. The taula key only sets the form code and the file name.
    ''' The row data always come from BalancActiuPassiu, whatever key is passed.
    ''' </summary>
    Private Sub generarFileXML(ByRef Visor As VisorBalanc, ByRef taula As String)

        '''--- Variables que controlen les dades que es recuperen per generar el XML ---'''
        Dim totals1_total As String = "0.00"
        ' Element name for the current-year value, taken from the row's Xml1 column. The
        ' previous-year pair below uses Xml2 in the same way.
        Dim totals1_xml As String
        Dim totals1anterior_total As String = "0.00"
        Dim totals1anterior_xml As String
        ' Becomes True only when one of the three row cases below has filled the values. It is
        ' reset for every row.
        Dim parametres_ok As Boolean = False
        '''------------------------------------------------------------------------------'''

        Dim ruta As String = ""
        Dim modelDescription As String = ""
        Dim document_name As String = ""

        Dim empresa As String = ""
        Dim dirInfo As DirectoryInfo

        Try
            ' If no Empreses row matches GVIdEmpresa, indexing (0) throws and control drops into
            ' the catch, which shows the destination-folder message.
            empresa = Visor.DsGral.Empreses.Select("Codi_Empresa='" & GlobalVars.GV.GVIdEmpresa & "'", "")(0)("Nom_Empresa")
            ' Removes spaces and punctuation so the company name can be used in a file name, e.g.
            ' "Foo & Co." becomes "FooCo". RemoveDiacritics is applied afterwards.
            empresa = empresa.Replace(" ", "").Replace(".", "").Replace(",", "").Replace("'", "").Replace("&", "").Replace("(", "").Replace(")", "")
            empresa = RemoveDiacritics(empresa)

            ' The Balancos column of the company's Configuracio row is the destination folder. A
            ' missing row also falls into the catch.
            ruta = Visor.DsGral.Configuracio.Select("IdEmpresa='" & GlobalVars.GV.GVIdEmpresa & "'", "")(0)("Balancos")

        Catch ex As Exception
            MsgBox("Ruta de destí configurada incorrecta. La pot configurar dins l'apartat '/Utilitaris/Configuració' en la pestanya 'Impressions personalitzades'", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        dirInfo = New DirectoryInfo(ruta)

        ' The folder is never created here. If it does not exist, nothing is written.
        If Not dirInfo.Exists Then
            MsgBox("Ruta de destí configurada incorrecta. La pot configurar dins l'apartat '/Utilitaris/Configuració' en la pestanya 'Impressions personalitzades'", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Maps the key to the form code written in each element's form attribute, and to the file
        ' name. For example, company "FooCo", exercise "E1" and key "balanc805a2" give "FooCo E1
        ' Balanc805A2.xml". There is no space between the label and the code.
        Select Case taula
            Case "balanc805b1"
                modelDescription = "85B1"
                document_name = empresa & " " & GlobalVars.GV.GVNomExercici & " Perduesiguanys" & "805B1"
            Case "balanc805b2"
                modelDescription = "85B2"
                document_name = empresa & " " & GlobalVars.GV.GVNomExercici & " Balanc" & "805B2"
            Case "balanc805a1"
                modelDescription = "85A1"
                document_name = empresa & " " & GlobalVars.GV.GVNomExercici & " Perduesiguanys" & "805A1"
            Case "balanc805a2"
                modelDescription = "85A2"
                document_name = empresa & " " & GlobalVars.GV.GVNomExercici & " Balanc" & "805A2"
            Case "balanc805a4"
                modelDescription = "85A4"
                document_name = empresa & " " & GlobalVars.GV.GVNomExercici & " Fluixos" & "805A4"
            ' Any other key stops here, before any file is opened.
            Case Else
                MsgBox("El programa no està preparat per generar XML de la taula " & taula, MsgBoxStyle.Critical)
                Exit Sub
        End Select

        Try
            ' An empty BalancActiuPassiu table gives the information message and creates no file.
            If Visor.DsGral.Tables("BalancActiuPassiu").Rows.Count > 0 Then

                ' Declared As Object, so the members are late-bound. Output is indented and
                ' encoded as UTF-8 without a byte-order mark.
                Dim settings As Object = New XmlWriterSettings()
                settings.Indent = True
                settings.NewLineHandling = NewLineHandling.None
                settings.Encoding = New UTF8Encoding(False)

                ' XmlWriter.Create replaces any existing file with the same path. The folder and
                ' the file name are joined with "/".
                Dim xmlWriter As Object = Xml.XmlWriter.Create(ruta & "/" & document_name & ".xml", settings)

                'Obrim document XML
                xmlWriter.WriteProcessingInstruction("xml", "version='1.0' encoding='UTF-8'")
                ' All value elements are written directly under this single root.
                xmlWriter.WriteStartElement("ROOT")


                'Imprimir columnes
                For Each dataRowFila As DataRow In Visor.DsGral.Tables("BalancActiuPassiu").Rows

                    ' These are reset per row, so a row that matches no case cannot reuse the
                    ' previous row's names or amounts.
                    totals1_total = "0.00"
                    totals1_xml = ""
                    totals1anterior_xml = ""
                    totals1anterior_total = "0.00"
                    parametres_ok = False

                    ' The cases are tried in order: ComptesPositius not empty, then
                    ' ComptesNegatius not empty, then Xml1 not empty. Both account cases read the
                    ' same AnyCursPositiu and AnteriorPositiu columns. The third case writes
                    ' "0.00" for both years. A row where all three are empty writes nothing.
                    If dataRowFila("ComptesPositius") <> "" Then

                        totals1_total = "0.00"
                        If Not dataRowFila("AnyCursPositiu") Is DBNull.Value Then
                            ' A DBNull amount stays "0.00". Otherwise it is rounded and given a
                            ' dot decimal separator by formatPunt.
                            totals1_total = formatPunt(dataRowFila("AnyCursPositiu"))
                        End If

                        totals1_xml = dataRowFila("Xml1")

                        totals1anterior_total = "0.00"
                        If Not dataRowFila("AnteriorPositiu") Is DBNull.Value Then
                            totals1anterior_total = formatPunt(dataRowFila("AnteriorPositiu"))
                        End If

                        totals1anterior_xml = dataRowFila("Xml2")

                        parametres_ok = True

                    ElseIf dataRowFila("ComptesNegatius") <> "" Then

                        totals1_total = "0.00"
                        ' The same columns are read as in the positive-accounts case, so the
                        ' output is identical for both account cases.
                        If Not dataRowFila("AnyCursPositiu") Is DBNull.Value Then
                            totals1_total = formatPunt(dataRowFila("AnyCursPositiu"))
                        End If

                        totals1_xml = dataRowFila("Xml1")

                        totals1anterior_total = "0.00"
                        If Not dataRowFila("AnteriorPositiu") Is DBNull.Value Then
                            totals1anterior_total = formatPunt(dataRowFila("AnteriorPositiu"))
                        End If

                        totals1anterior_xml = dataRowFila("Xml2")

                        parametres_ok = True

                    ElseIf dataRowFila("Xml1") <> "" Then

                        ' This row has element names but no account lists, so both years are
                        ' written as zero.
                        totals1_total = "0.00"
                        totals1_xml = dataRowFila("Xml1")

                        totals1anterior_total = "0.00"
                        totals1anterior_xml = dataRowFila("Xml2")

                        parametres_ok = True

                    End If

                    ' Both element names must be non-empty. A row with only one of them writes
                    ' neither element.
                    If parametres_ok And totals1_xml <> "" And totals1anterior_xml <> "" Then

                        ' If a write throws, for example because an Xml1 value is not a valid XML
                        ' name, the loop stops. The file is still closed and reported as
                        ' generated, holding the elements written so far.
                        Try
                            'Columna any actual
                            xmlWriter.WriteStartElement(totals1_xml)
                            ' Each element looks like <X form="85A2" offset="0">1234.57</X>. The
                            ' same form code and offset are used on both columns.
                            xmlWriter.WriteAttributeString("form", modelDescription)
                            xmlWriter.WriteAttributeString("offset", "0")
                            xmlWriter.WriteString(totals1_total)
                            xmlWriter.WriteEndElement()

                            'Columna any anterior
                            xmlWriter.WriteStartElement(totals1anterior_xml)
                            xmlWriter.WriteAttributeString("form", modelDescription)
                            xmlWriter.WriteAttributeString("offset", "0")
                            xmlWriter.WriteString(totals1anterior_total)
                            xmlWriter.WriteEndElement()

                        Catch ex As Exception
                            Exit For
                        End Try

                    End If

                Next

                ' WriteEndDocument closes ROOT. Close flushes the file to disk.
                xmlWriter.WriteEndDocument()
                xmlWriter.Close()

            Else
                MsgBox("No s'ha generat cap document ja que la taula " & taula & " no conté informació.", MsgBoxStyle.Information)
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox("S'ha produit un error al generar el fitxer " & document_name & ".XML a partir de la taula " & taula, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        ' OK
        MsgBox("El fitxer XML s'ha generat correctament dins el directori: " & ruta & "/" & document_name & ".xml", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' The parameter is untyped, so Math.Round is chosen at run time. ToString uses the current
    ''' culture, and commas are then turned into dots. For example, 1234.567 gives "1234,57" under a
    ''' comma culture and then "1234.57". The result is not padded, so 5 gives "5" and 2.5 gives
    ''' "2.5".
    ''' </summary>
    Private Function formatPunt(valor)
        ' Arrodonim al nº decimals que volguem.
        ' cada cop podria ser diferent el nº decimals a arrodonir.
        Return Math.Round(valor, 2).ToString.Replace(",", ".")
    End Function


    ''' <summary>
    ''' Procediment per imprimir un ReportDocument obrint un PrintDialog per defecte i on es farà la impressió configurada prèviament.
    ''' HA DE QUEDAR IGUAL QUE ESTA A NOVA VERSIÓ
    ''' </summary>
    Private Sub ImprimirRPT(ByRef Visor As VisorBalanc)
        ' Prints only when the dialog returns OK. The chosen printer, copy count, collation and
        ' page range are passed to the Crystal Reports PrintToPrinter call. Paper is always set to
        ' A4 with automatic source, whatever the dialog settings. Any exception is swallowed, so a
        ' failed print shows no message.
        Log.Log.escriuLiniaLog("EXBAL", "ImprimirRPT")
        Try
            Dim NomImp As String

            If PrintDialog.ShowDialog = DialogResult.OK Then
                NomImp = PrintDialog.PrinterSettings.PrinterName 'nom d'impresora seleccionada en el dialeg previ

                Dim FromPag As Integer = PrintDialog.PrinterSettings.FromPage
                Dim ToPag As Integer = PrintDialog.PrinterSettings.ToPage
                Dim Collate As Boolean = PrintDialog.PrinterSettings.Collate 'sirve para que te ordene paginas impresas por copias y no todas las paginas iguales
                Dim NombreCopias As Integer = PrintDialog.PrinterSettings.Copies

                Visor.ImpBalanc1.PrintOptions.PrinterName = NomImp
                Visor.ImpBalanc1.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                Visor.ImpBalanc1.PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Auto
                Visor.ImpBalanc1.PrintToPrinter(NombreCopias, Collate, FromPag, ToPag)
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Events Menú"

    ''' <summary>
    ''' Procediment esborrar registre.
    ''' </summary>
    Private Sub TbtBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Runs only when txtNom has text. Only the first Balanc row is marked deleted, and this
        ' must happen before GuardaActuaDel is called. netejaTot runs last.
        Log.Log.escriuLiniaLog("EXBAL", "TbtBorrar_Click")
        If txtNom.Text <> "" Then
            ' Esborrem
            If DsGral.Balanc.Rows.Count > 0 Then
                DsGral.Balanc.Rows(0).Delete()
            End If
            GuardaActuaDel()
            netejaTot()
        End If
    End Sub

#End Region

#Region "Events directes tool"

    ''' <summary>
    ''' Procediment genèric que s'utilitza per omplir o buscar els filtres de tipus compte
    ''' </summary>
    Private Sub BtAjuda1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Fills the minimum-account filter in one of three ways. If the account box, with spaces
        ' removed, has text, it does a prefix search on Compte. Otherwise, if the description box
        ' has text, it does a substring search on Designacio. Otherwise it lists every account of
        ' the exercise and company. User text is escaped with MySqlHelper.EscapeString.
        Log.Log.escriuLiniaLog("EXBAL", "BtAjuda1_Click")
        Dim v As AjudesPetites.AjudaCompte
        If Not (String.IsNullOrEmpty(TxtCompteMin.Text.Replace(" ", ""))) Then
            v = New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' And idEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And cast(Compte as char) like'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(TxtCompteMin.Text.Replace(" ", "")) & "%'", TxtCompteMin.Text.Replace(" ", ""))
            v.ShowDialog()
            ' The dialog leaves its choice in Valors.getCompte. Both text boxes are overwritten
            ' only when that account exists in DsGral.Placompte. Otherwise they keep their
            ' previous contents.
            If Not (DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing) Then
                TxtCompteMin.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescComp1.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        ElseIf Not (String.IsNullOrEmpty(TxtDescComp1.Text)) Then
            v = New AjudesPetites.AjudaCompte(con)
            v.OmplirDsPlCompteTemp("Select * From placompte Where Designacio LIKE'%" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(TxtDescComp1.Text) & "%' and NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)
            v.ShowDialog()
            If Not DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                TxtCompteMin.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescComp1.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        Else
            v = New AjudesPetites.AjudaCompte(con)
            v.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' And idEmpresa=" & GlobalVars.GV.GVIdEmpresa)
            v.ShowDialog()
            If Not DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                TxtCompteMin.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescComp1.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        End If
    End Sub

    ''' <summary>
    ''' Procediment genèric que s'utilitza per omplir o buscar els filtres de tipus compte
    ''' </summary>
    Private Sub BTAjuda2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same three-way lookup as BtAjuda1_Click, but it reads and fills the maximum-account box
        ' and its description.
        Log.Log.escriuLiniaLog("EXBAL", "BTAjuda2_Click")
        Dim v As AjudesPetites.AjudaCompte

        If Not (String.IsNullOrEmpty(TxtCompteMax.Text.Replace(" ", ""))) Then
            v = New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And cast(Compte as char) like'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(TxtCompteMax.Text.Replace(" ", "")) & "%'", TxtCompteMax.Text.Replace(" ", ""))
            v.ShowDialog()
            If Not DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                TxtCompteMax.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescComp2.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        ElseIf Not (String.IsNullOrEmpty(TxtDescComp2.Text)) Then
            v = New AjudesPetites.AjudaCompte(con)
            v.OmplirDsPlCompteTemp("Select * From placompte Where Designacio LIKE'%" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(TxtDescComp2.Text) & "%' and NomExercici='" & GlobalVars.GV.GVNomExercici & "' And idEmpresa=" & GlobalVars.GV.GVIdEmpresa)
            v.ShowDialog()
            If Not DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                TxtCompteMax.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescComp2.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        Else
            v = New AjudesPetites.AjudaCompte(con)
            v.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)
            v.ShowDialog()
            If Not DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
                TxtCompteMax.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescComp2.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        End If
    End Sub

    ''' <summary>
    ''' Procediment crear nou registre
    ''' </summary>
    Private Sub TbtNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Log.Log.escriuLiniaLog("EXBAL", "TbtNou_Click")
        ' A new record only clears the form. Nothing is saved or deleted.
        netejaTot()
    End Sub


    ''' <summary>
    ''' Procediment guardar els canvis
    ''' </summary>
    Private Sub BTGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Log.Log.escriuLiniaLog("EXBAL", "BTGuardar_Click")
        ' Saving is skipped while txtNom is empty.
        If txtNom.Text <> "" Then
            GuardaActuaDel()
        End If
    End Sub

#End Region

#Region "Funcions només particulars calculs TBT1"

    ''' <summary>
    ''' Procediment que donat un nom d'exercici retorna el nom de l'exercici anterior al donat
    ''' </summary>
    ''' <param name="nomExercici"></param>
    ''' <returns>Nom de l'exercici anterior</returns>
    Private Function donamNomExerciciAnterior(ByVal nomExercici As String) As String
        ' The previous exercise is the one of the same company whose DataFinal is the day before
        ' the given exercise's DataInici. If several match, MIN returns the alphabetically first
        ' name. If none match, IFNULL returns an empty string.
        Dim res As String = ""
        Dim dsTemp As New DsAux
        Dim SQL As String = "SELECT IFNULL(MIN(NomExercici),'') AS Valor FROM exercicis WHERE IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " AND " &
                            "DataFinal=(SELECT DATE_SUB(MIN(DataInici),INTERVAL 1 DAY) FROM exercicis WHERE IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " AND NomExercici=@nomExercici)"
        Dim da As MySql.Data.MySqlClient.MySqlDataAdapter
        Try
            da = New MySql.Data.MySqlClient.MySqlDataAdapter(SQL, con.myCon)
            da.SelectCommand.Parameters.AddWithValue("@nomExercici", nomExercici)
            da.Fill(dsTemp, "Aux1")
            ' The aggregate query always returns exactly one row, so Rows(0) exists even when no
            ' exercise matches. Any database error leaves res empty.
            res = dsTemp.Aux1.Rows(0).Item("Valor")
        Catch myEx As MySql.Data.MySqlClient.MySqlException
        Catch ex As Exception
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Procediment que donat un nom d'exercici retorna la data d'inici de l'exercici donat
    ''' </summary>
    ''' <param name="nomExercici"></param>
    ''' <returns>Data d'inici de l'exercici donat en format dd/mm/yyyy</returns>
    Private Function donamDataInicial(ByVal nomExercici As String) As String
        ' The SUBSTRING positions expect DataInici as "yyyy-mm-dd", and the pieces are reordered
        ' into dd/mm/yyyy. With no matching exercise there are no rows, Rows(0) throws, the
        ' exception is caught, and the result is an empty string.
        Dim res As String = ""
        Dim dsTemp As New DsAux
        Dim SQL As String = "SELECT CONCAT(SUBSTRING(DataInici,9,2),'/',SUBSTRING(DataInici,6,2),'/',SUBSTRING(DataInici,1,4)) AS Valor FROM exercicis WHERE IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " AND " &
                            "NomExercici=@nomExercici"
        Dim da As MySql.Data.MySqlClient.MySqlDataAdapter
        Try
            da = New MySql.Data.MySqlClient.MySqlDataAdapter(SQL, con.myCon)
            da.SelectCommand.Parameters.AddWithValue("@nomExercici", nomExercici)
            da.Fill(dsTemp, "Aux1")
            res = dsTemp.Aux1.Rows(0).Item("Valor")
        Catch myEx As MySql.Data.MySqlClient.MySqlException
        Catch ex As Exception
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Procediment que donat un nom d'exercici retorna la data final de l'exercici donat
    ''' </summary>
    ''' <param name="nomExercici"></param>
    ''' <returns>Data final de l'exercici donat en format dd/mm/yyyy</returns>
    Private Function donamDataFinal(ByVal nomExercici As String) As String
        ' Same steps as donamDataInicial applied to DataFinal. For a date read as "yyyy-mm-dd",
        ' characters 9-10, 6-7 and 1-4 give the day, month and year.
        Dim res As String = ""
        Dim dsTemp As New DsAux
        Dim SQL As String = "SELECT CONCAT(SUBSTRING(DataFinal,9,2),'/',SUBSTRING(DataFinal,6,2),'/',SUBSTRING(DataFinal,1,4)) AS Valor FROM exercicis WHERE IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " AND " &
                            "NomExercici=@nomExercici"
        Dim da As MySql.Data.MySqlClient.MySqlDataAdapter
        Try
            da = New MySql.Data.MySqlClient.MySqlDataAdapter(SQL, con.myCon)
            da.SelectCommand.Parameters.AddWithValue("@nomExercici", nomExercici)
            da.Fill(dsTemp, "Aux1")
            res = dsTemp.Aux1.Rows(0).Item("Valor")
        Catch myEx As MySql.Data.MySqlClient.MySqlException
        Catch ex As Exception
        End Try
        Return res
    End Function

#End Region

End Class
