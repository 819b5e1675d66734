' Windows Forms dialog where the user picks a bank and then either writes a bank file from the due
' items selected by a query, or shows, prints or exports a report of them through ImpVisorXecs.
' The constructor stores the query and modes and calls omplirBancs, which loads banks, accounts,
' company and configuration rows into the typed dataset Ds that every builder reads. Choosing a
' bank sets banc and codiBanc, and AcceptarB then routes by Generar. GenerarFitx fills Venciments
' and writes either fixed-width text records (construirFitxerOld with Registre1 to Registre4) or
' SEPA XML once checkFieldsSEPA has filled creedor and deutors. After a file is written, AcceptarB
' can run again in print mode with the file path, and closing the form closes the connection and
' disposes Ds.
Imports MySql.Data.MySqlClient.MySqlConnection
Imports MySql.Data.MySqlClient
Imports System.Text
Imports Log
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Public Class ImpFormatBancs
#Region "Declarations"
    ''' <summary>
    ''' Query for the due items. GenerarFitx runs it to fill Venciments, and AcceptarB hands it to
    ''' ImpVisorXecs. It stays "" when the constructor gets an empty Consulta.
    ''' </summary>
    Dim sql As String = ""
    ''' <summary>
    ''' Output mode read by AcceptarB: 1 shows the viewer, 2 prints through the print dialog, 3
    ''' exports. Any other value, including the default 0, gives no output. AcceptarB sets it to 1
    ''' before it prints the listing of a generated file.
    ''' </summary>
    Dim Vie As Integer = 0
    ''' <summary>
    ''' Trimmed text of the selected list entry. AcceptarB does nothing while it is empty, and
    ''' ImpVisorXecs takes it as the report name when tipusXTE is neither 1 nor 2.
    ''' </summary>
    Dim banc As String
    ''' <summary>
    ''' Value of the selected list entry. The record builders, GenerarFitx and checkFieldsSEPA use
    ''' it as the CodiBanc filter on the Bancs table.
    ''' </summary>
    Public codiBanc As Integer
    Dim ValorText() As String
    Dim dt As MySqlDataAdapter
    Dim con As ClassesBd.UtilitatsBD
    Dim rutina As ClassesBd.RutinesUtilitaris
    ''' <summary>
    ''' True routes AcceptarB to file generation and False routes it to a report. omplirBancs also
    ''' uses it to choose the label of the extra list entry.
    ''' </summary>
    Dim Generar As Boolean = False
    Dim dataX As DateTime
    ''' <summary>
    ''' Set by GenerarFitx when the user asks to print the listing of the generated file. AcceptarB
    ''' then switches to print mode and calls itself again.
    ''' </summary>
    Dim GenerarImprimir As Boolean = False
    ''' <summary>
    ''' Full path of the generated file, or "" when no file was written or the user declined to
    ''' print. AcceptarB passes it to ImpVisorXecs.
    ''' </summary>
    Dim RutaFitxGen As String = ""
    ''' <summary>
    ''' When True, GenerarFitx adds the constant MarcarGrup column, and Registre3 writes TxtGen
    ''' instead of each row's Concepte when TxtGen is not empty.
    ''' </summary>
    Dim GrupOko As Boolean = False
    ''' <summary>
    ''' Free text given to the constructor. It is used as the Registre3 concept (78 characters), as
    ''' SEPA remittance text (140 characters), and is passed on to ExportSEPA and ImpVisorXecs.
    ''' </summary>
    Dim TxtGen As String = ""
    ''' <summary>
    ''' Running sum of each row's Credit or Debit, added by Registre2 and written by Registre4.
    ''' Nothing in this class resets it, so it keeps growing across every file built by the same
    ''' instance.
    ''' </summary>
    Dim TotalTramesa As Decimal = 0
    ''' <summary>
    ''' Count of Registre2 records actually written by construirFitxerOld. Registre4 writes it as 5
    ''' digits.
    ''' </summary>
    Dim TotalDoc As Integer = 0
    ''' <summary>
    ''' Operation type as the branches read it: 1 is a transfer, 2 is a remittance. Any other value
    ''' leaves the type-dependent letters and fields out of the records.
    ''' </summary>
    Dim tipusXTE As Integer
    ''' <summary>
    ''' When 0, Registre2 writes "AD" as the country code and construirFitxerOld adds a Registre2E
    ''' record for each row. Otherwise the country is the first two characters of the debtor's
    ''' CompteBanc.
    ''' </summary>
    Dim PaisTransferencia As Integer
    Dim tipusEoR As Integer ' 0=efectes 1=rebuts
    ''' <summary>
    ''' File format chosen in GenerarFitx: 0 is fixed-width .TXT, 1 is SEPA remittance XML through
    ''' ExportSEPA, 2 is SEPA transfer XML. Any other value writes no file.
    ''' </summary>
    Public typeExp As Integer
    ''' <summary>
    ''' One-based Collection of Dictionary(Of String, String), one per Venciments row in row order,
    ''' so entry n matches row n-1. checkFieldsSEPA fills it; ExportSEPA and the transfer builders
    ''' read it.
    ''' </summary>
    Dim deutors As New Collection()
    ''' <summary>
    ''' Creditor data with the keys id, nom, nrt, adres, cp, poblacio, iban and bic. checkFieldsSEPA
    ''' must fill it before any SEPA builder reads it, or the lookups by key throw.
    ''' </summary>
    Dim creedor As New Dictionary(Of String, String)
    ''' <summary>
    ''' Sum of the rounded Import of each debtor added by checkFieldsSEPA. It is written as the
    ''' control sum of the header and of the payment block, and is not cleared before summing.
    ''' </summary>
    Dim totalOpers As Decimal = 0
    Public okProces As Boolean = False      ' ens indica si el proces ha anat bé.

#End Region
#Region "Metodes"
    ''' <summary>
    ''' Only stores the settings and loads the list. Nothing is generated or printed until the user
    ''' accepts a bank. tipusExportacio is ByRef but is only read here.
    ''' </summary>
    Sub New(ByVal connectar As ClassesBd.UtilitatsBD, ByVal PaisTransfer As Integer, ByVal VIMPE As Integer, ByVal Consulta As String, ByVal Valtext() As String, ByVal dataXec As DateTime, ByVal TGenerar As Boolean, ByVal GrupGen As Boolean, ByVal TextGen As String, ByVal tipusTR As Integer, Optional ByVal tipusEfecteRebut As Integer = 0, Optional ByRef tipusExportacio As Integer = 0)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        con = connectar
        rutina = New ClassesBd.RutinesUtilitaris(connectar)
        PaisTransferencia = PaisTransfer
        ' An empty Consulta leaves sql as "", and GenerarFitx or ImpVisorXecs would then get an
        ' empty query.
        If Consulta <> "" Then sql = Consulta
        ' A VIMPE of 0 keeps Vie at 0, so the print path builds the viewer but shows nothing.
        If VIMPE <> 0 Then Vie = VIMPE
        Generar = TGenerar
        GrupOko = GrupGen
        TxtGen = TextGen
        Me.Text = "Selecció banc"
        tipusXTE = tipusTR
        dataX = dataXec
        ValorText = Valtext
        tipusEoR = tipusEfecteRebut
        typeExp = tipusExportacio

        ' Must run after con is assigned, because every select in omplirBancs goes through
        ' con.myCon.
        omplirBancs()

    End Sub


    ''' <summary>
    ''' Loads the current company's rows from bancs, placompte (limited to the current exercise),
    ''' empreses and configuracio into Ds, then adds one extra bank entry with code 0. Errors on
    ''' placompte and empreses are ignored and leave those tables empty. An error on configuracio,
    ''' or a second failure on bancs, shows its message and skips the extra entry.
    ''' </summary>
    Sub omplirBancs()
        Dim Inici As String = ""
        ' Clearing first keeps a reload from adding the same banks twice.
        Ds.Bancs.Clear()
        Try
            ' Turns off constraint checking on the typed dataset so that the select * fills below
            ' are not rejected by its keys or constraints.
            Ds.EnforceConstraints = False
            Try
                dt = New MySqlDataAdapter("Select * From bancs Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & Inici, con.myCon)
                dt.Fill(Ds, "Bancs")
            Catch exbanc As Exception
                ' If this second select throws too, the outer Catch reports the error and nothing
                ' after it is loaded.
                dt = New MySqlDataAdapter("Select * From bancs Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa, con.myCon)
                dt.Fill(Ds, "Bancs")
            End Try

            Try
                ' Registre2, Registre2D, Registre2E and checkFieldsSEPA look debtors up in this
                ' table by Compte. If it is empty, those lookups fail and the file is refused.
                dt = New MySqlDataAdapter("Select * From placompte Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " AND NomExercici=@NomExercici", con.myCon)
                dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GlobalVars.GV.GVNomExercici)
                dt.Fill(Ds, "PlaCompte")
            Catch excomptes As Exception

            End Try

            Try
                ' checkFieldsSEPA reads the creditor's name, CIF, address, postal code and town
                ' from the first matching row of this table.
                dt = New MySqlDataAdapter("Select * From empreses Where Codi_Empresa=" & GlobalVars.GV.GVIdEmpresa, con.myCon)
                dt.Fill(Ds, "Empreses")
            Catch exEmpreses As Exception

            End Try

            dt = New MySqlDataAdapter("Select * From configuracio Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa, con.myCon)
            dt.Fill(Ds, "Configuracio")
            ' The extra entry has code 0. In generation mode AcceptarB ignores it by comparing the
            ' text with spaces removed and in upper case: "GENERACIÓ BÀSICA" becomes
            ' "GENERACIÓBÀSICA".
            Ds.Bancs.Rows.Add(0, IIf(Generar, "GENERACIÓ BÀSICA", "IMPRESSIÓ BÀSICA"))
        Catch ex As Exception
            MsgBox("Error en sql: " & ex.Message)
        End Try

    End Sub
#End Region

#Region "Accio Interficie"
    Private Sub BTAcceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTAcceptar.Click
        AcceptarB()
    End Sub

    ''' <summary>
    ''' Single entry point for the accept button and for a double click. It generates a file or
    ''' builds a report viewer according to Generar, then closes the form. Any exception is
    ''' swallowed, and the form still closes, except when the viewer reports a failed process.
    ''' </summary>
    Private Sub AcceptarB()
        Dim Imp As ImpVisorXecs
        Try
            If (Generar) Then
                ' Generation needs a real bank: an empty banc or the extra basic entry leads
                ' straight to Close with okProces left unchanged.
                If (banc <> "") And Not (banc.Replace(" ", "").ToUpper() = "GENERACIÓBÀSICA") Then
                    ' okProces takes the result of GenerarFitx so the caller can read it after the
                    ' dialog closes.
                    okProces = GenerarFitx(sql, codiBanc, dataX, typeExp)
                    If GenerarImprimir Then
                        Generar = False
                        Vie = 1
                        ' The second pass takes the print branch with Vie = 1 and with RutaFitxGen
                        ' set by GenerarFitx, so the listing of the generated file is shown. That
                        ' inner call also runs Me.Close.
                        AcceptarB()
                    End If
                End If
            Else
                If banc <> "" Then
                    ' Tractament especial de les Transferencies i Remeses d'efectes 
                    If Not String.IsNullOrEmpty(RutaFitxGen) Then
                        If tipusXTE = 1 Then ' transferencia
                            Try
                                ' The first attempt passes TxtGen and the selected list value. If
                                ' that constructor throws, the Catch builds the viewer again with
                                ' both of them empty.
                                Imp = New ImpVisorXecs(con, sql, "ImpTransferencia", ValorText, dataX, RutaFitxGen, TxtGen, LLBancs.SelectedValue, "")
                            Catch ex As Exception
                                Imp = New ImpVisorXecs(con, sql, "ImpTransferencia", ValorText, dataX, RutaFitxGen, "", "", "")
                            End Try
                        ElseIf tipusXTE = 2 Then ' REMESA DE EFECTES
                            ' Remittances get a title from tipusEoR: 0 gives "Remesa d'efectes"
                            ' and 1 gives "Remesa de rebuts".
                            Dim titol As String = "Remesa d'efectes"
                            ' Comprobem si v a generar remesa de rebuts (tipusEoR=1)
                            If tipusEoR = 1 Then
                                titol = "Remesa de rebuts"
                            End If
                            Try
                                Imp = New ImpVisorXecs(con, sql, "ImpRemesa", ValorText, dataX, RutaFitxGen, TxtGen, LLBancs.SelectedValue, titol)
                            Catch ex As Exception
                                Imp = New ImpVisorXecs(con, sql, "ImpRemesa", ValorText, dataX, RutaFitxGen, "", "", titol)
                            End Try
                        End If
                    Else
                        ' Same choice of viewer as above, but with no generated file path.
                        If tipusXTE = 1 Then
                            Try
                                Imp = New ImpVisorXecs(con, sql, "ImpTransferencia", ValorText, dataX, "", TxtGen, LLBancs.SelectedValue, "")
                            Catch ex As Exception
                                Imp = New ImpVisorXecs(con, sql, "ImpTransferencia", ValorText, dataX, "", "", "", "")
                            End Try

                        ElseIf tipusXTE = 2 Then
                            Dim titol As String = "Remesa d'efectes"
                            ' Comprobem si v a generar remesa de rebuts (tipusEoR=1)
                            If tipusEoR = 1 Then
                                titol = "Remesa de rebuts"
                            End If
                            Try
                                Imp = New ImpVisorXecs(con, sql, "ImpRemesa", ValorText, dataX, "", TxtGen, LLBancs.SelectedValue, titol)
                            Catch ex As Exception
                                Imp = New ImpVisorXecs(con, sql, "ImpRemesa", ValorText, dataX, "", "", "", titol)
                            End Try
                        Else
                            ' For any other type, the text of the selected bank is passed where
                            ' the transfer and remittance cases pass a fixed report name.
                            Imp = New ImpVisorXecs(con, sql, banc, ValorText, dataX, "", "", "", "")
                            If Imp.proccesOk = False Then
                                okProces = Imp.proccesOk
                                ' Exit Sub inside the Try skips Me.Close, so when the viewer
                                ' reports failure the form stays open and okProces is False.
                                Exit Sub
                            End If
                        End If
                    End If

                    ' With Vie outside 1 to 3, the viewer is built but never shown.
                    Select Case Vie
                        Case 1
                            Imp.ShowDialog()
                        Case 2
                            Try
                                ' Print failures are swallowed here and again inside ImprimirRPT,
                                ' so the user gets no message.
                                ImprimirRPT(Imp)
                            Catch ex As Exception

                            End Try
                        Case 3
                            ' Exports the report loaded in the viewer's CRVisor control, without
                            ' showing the viewer.
                            ExportarDadesCRV.exportaReport(Imp.CRVisor)
                    End Select
                End If
            End If
        Catch ex As Exception

        End Try
        ' Reached after both paths and after any swallowed exception, so the form closes even when
        ' generation failed.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints the viewer's ImpXec1 report document directly, using the printer, page range,
    ''' collation and copy count chosen in the print dialog. Cancelling the dialog prints nothing.
    ''' </summary>
    Private Sub ImprimirRPT(ByRef Visor As ImpVisorXecs)
        Dim Desdep As Integer
        Dim Fins As Integer
        Dim Selection As Boolean
        Dim Copies As Integer
        Dim PrinterName As String
        Try
            If PrintDialog.ShowDialog() = DialogResult.OK Then
                PrinterName = PrintDialog.PrinterSettings.PrinterName
                Desdep = PrintDialog.PrinterSettings.FromPage
                Fins = PrintDialog.PrinterSettings.ToPage
                ' The dialog's Collate value is the one passed as the collated argument of
                ' PrintToPrinter.
                Selection = PrintDialog.PrinterSettings.Collate
                Copies = PrintDialog.PrinterSettings.Copies
                Dim ReportTicket As ReportDocument

                ReportTicket = Visor.ImpXec1
                ReportTicket.PrintOptions.PrinterName = PrinterName
                ' A4 paper and automatic paper source are set here whatever the dialog chose.
                ReportTicket.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                ReportTicket.PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Auto

                ReportTicket.PrintToPrinter(Copies, Selection, Desdep, Fins)
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub LLBancs_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LLBancs.DoubleClick
        ' A double click on a bank accepts it straight away, the same as the accept button.
        AcceptarB()
    End Sub

    Private Sub LLBancs_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LLBancs.KeyPress
        ' Every typed character is overwritten before the list handles the key press.
        e.KeyChar = ""
    End Sub

    Private Sub LLBancs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LLBancs.SelectedIndexChanged
        ' Index -1, set in Load and whenever the selection is cleared, leaves banc and codiBanc as
        ' they were.
        If LLBancs.SelectedIndex >= 0 Then
            banc = LLBancs.Text.Trim(" ")
            ' Takes the value of the selected entry, as bound to the list, for use in the Bancs
            ' lookups.
            codiBanc = LLBancs.SelectedValue
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Closes the connection object passed to the constructor and releases Ds. After this the
    ''' form's data cannot be used again.
    ''' </summary>
    Private Sub ImpFormatBancs_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not con Is Nothing Then
                ' This is the caller's ClassesBd.UtilitatsBD, so the caller's connection is closed
                ' as well.
                con.TancaCon()
            End If
        Catch ex As Exception

        End Try
        Ds.Clear()
        Ds.Dispose()
        Try
            GC.Collect()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ImpFormatBancs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form opens with no bank selected, so AcceptarB sees no choice until the user makes
        ' one.
        LLBancs.SelectedIndex = -1
    End Sub

    Private Sub ImpFormatBancs_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Clears any value SelectedIndexChanged set while the list was loading, so accepting
        ' without a real choice does nothing.
        banc = ""
    End Sub

#Region "Tratamient i generacio de formats de fitxers."

    ''' <summary>
    ''' Fills Venciments with txtsql, finds the selected bank's Ruta, builds a file name and writes
    ''' the file in the format typeExp selects. On success it hides the form and asks whether to
    ''' print, setting GenerarImprimir and RutaFitxGen for AcceptarB. It returns False, usually
    ''' after a message, when there are no rows, no path, a missing directory or missing data.
    ''' </summary>
    Function GenerarFitx(txtsql As String, CodiBanc As Integer, dates As DateTime, typeExp As Integer) As Boolean
        Dim fitxerOk = False    ' Ens indica si el proces de construccio del fixer es fa o no.
        Dim NomFitx = ""        ' Nom del fitxer
        Dim RutaFitx = ""       ' Nom ruta
        Dim dvFitx As Boolean = False

        Try
            ' Fill adds the query's rows to Venciments and returns how many were added, which the
            ' test below uses.
            Dim cmdVenc As New MySqlDataAdapter(txtsql, con.myCon)

            Try
                ' Rows whose query has no Concepte column then get "" instead of DBNull, which
                ' Registre3 writes as a blank concept.
                Ds.Venciments.ConcepteColumn.DefaultValue = ""
            Catch ex As Exception
            End Try

            ' An empty result set gives a message and False before any file or name is built.
            If cmdVenc.Fill(Ds, "Venciments") > 0 Then

            Else
                MsgBox("No es pot generar un fitxer per que no hi ha files a les taules.")
                Return False
            End If
        Catch ex As Exception
            MsgBox("Error al carregar taules de la base de dades per generar el fitxer.")
            Return False
        End Try

        Try
            ' The Ruta column of the selected bank is the target folder. No matching row makes the
            ' (0) index throw, which shows the message.
            RutaFitx = Ds.Bancs.Select("CodiBanc='" & CodiBanc & "'", "")(0)("Ruta")
            fitxerOk = True
        Catch ex As Exception
            MsgBox("No es pot obtenir la ruta on es crearà el fitxer.")
            Return False
        End Try

        ' generem els noms de fitxer
        Try
            ' Takes the default culture's text of the current time and removes "/", "\", "-" and
            ' ":". Spaces stay, so a "dd/MM/yyyy HH:mm:ss" culture gives "ddMMyyyy HHmmss".
            Dim DataNomFitxer = DateTime.Now.ToString.Replace("/", "").Replace("\", "").Replace("-", "").Replace(":", "")
            ' The base name is NomBanc_timestamp_IdEmpresa. The extension is added below according
            ' to typeExp.
            NomFitx = Ds.Bancs.Select("CodiBanc='" & CodiBanc & "'", "")(0)("NomBanc") & "_" & DataNomFitxer & "_" & GlobalVars.GV.GVIdEmpresa
            fitxerOk = True
        Catch ex As Exception
            Return False
        End Try

        Try
            ' Deletes any file already at the base name without extension. Any error, such as no
            ' file being there, is ignored.
            Kill(RutaFitx & "\" & NomFitx)
        Catch ex As Exception
        End Try

        ' MarcarGrup is an expression column fixed at 1 for every row. Adding it again on a later
        ' run throws because it already exists, and that error is ignored.
        If GrupOko Then
            Try
                Ds.Venciments.Columns.Add("MarcarGrup")
                Ds.Venciments.Columns("MarcarGrup").Expression = "1"
            Catch ex As Exception
            End Try
        End If
        ' A Ruta that names no existing folder gives a critical message and False, and nothing is
        ' written.
        If My.Computer.FileSystem.DirectoryExists(RutaFitx) Then
            Dim strError = ""

            If typeExp = 0 Then                 ' exportacio de tipus 0 fer servir el metode anterior.
                NomFitx += ".TXT"

                ' Writes the records one after another. It returns False when a record builder
                ' reports missing data or a write fails.
                fitxerOk = construirFitxerOld(RutaFitx, NomFitx, dates)
            ElseIf typeExp = 1 Then             '  dades per a generació de format SEPA
                NomFitx += ".XML"

                ' Besides validating, this fills creedor, deutors and totalOpers, which the SEPA
                ' writers below read.
                fitxerOk = checkFieldsSEPA(dates)    '  Comprovem que estiguin informats tots els camps necessaris

                If fitxerOk = True Then                               ' procedim a generar el fitxer XML

                    ' seInst is typed as Object, so generaFitxer is bound at run time. RebutsSEPA uses
                    ' this part's DsGeneral and GrupRebuts, so it is reached by name, as the menu does.
                    Dim seInst As Object = Activator.CreateInstance(Type.GetType("RebutsSEPA.ExportSEPA, RebutsSEPA", True), con, TxtGen)
                    fitxerOk = seInst.generaFitxer(deutors, creedor, totalOpers, txtsql, RutaFitx, NomFitx)
                    ' The "REM_" prefix is added only to the name shown to the user and stored in
                    ' RutaFitxGen.
                    If fitxerOk Then NomFitx = "REM_" & NomFitx

                End If

            ElseIf typeExp = 2 Then             ' exportar fitxer sepa per transferencia

                NomFitx += ".XML"
                fitxerOk = checkFieldsSEPA(dates)
                If fitxerOk = True Then
                    ' TRFgeneraXML writes ruta\TRF_ plus the name, so the same prefix is added
                    ' here to keep the reported path matching the file.
                    fitxerOk = generaSEPAtransfe(strError, TIPUS_SEPA.TS_1914_COR1, RutaFitx, NomFitx)
                    If fitxerOk Then NomFitx = "TRF_" & NomFitx
                End If
            End If

        Else
            fitxerOk = False
            MsgBox("Error amb la ruta del fitxer. Revisi el camp Ruta del mòdul de Bancs", MsgBoxStyle.Critical)
        End If

        If fitxerOk Then
            ' The form is hidden first so that only the message box is visible while the user
            ' answers.
            Me.Visible = False
            If MsgBox("Fitxer " + RutaFitx + "\" + NomFitx + " generat correctament." & vbCrLf & vbCrLf & _
                        "                    Imprimir la relació del fitxer generat?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                GenerarImprimir = True
                ' The path goes into RutaFitxGen so that the print pass in AcceptarB can pass it
                ' to ImpVisorXecs.
                RutaFitxGen = RutaFitx + "\" + NomFitx
            Else
                GenerarImprimir = False
                RutaFitxGen = ""
            End If
        Else
            ' When generation fails, RutaFitxGen is cleared so that no path from an earlier run is
            ' used.
            RutaFitxGen = ""
        End If

        Return fitxerOk
    End Function

#Region "Contruir format Norma cuaderno 19"
    ' Construir el fitxer de format de text antic... 
    Private Function construirFitxerOld(Ruta As String, NomFitx As String, dates As DateTime) As Boolean
        ' Appends records to Ruta\NomFitx with WriteAllBytes in append mode, using the system
        ' default ANSI encoding: one Registre1 header, then Registre2, Registre2D (plus Registre2E
        ' when PaisTransferencia is 0) and Registre3 for each row, then one Registre4 trailer.
        ' Every record after the header starts with vbCrLf, so each one is a separate line. An
        ' exception returns False at once and leaves the partial file on disk.
        Dim contingut As String = ""
        Dim bytesCont As Byte()
        Dim l As Integer = 0
        Dim write As Boolean = False
        Dim completat As Boolean = False        ' indica que no es pot ni generar capçalera peu ni cap registre
        ' Construim registres 1 caçalera i afegim nomes si te contingut 
        Try
            contingut = Registre1(codiBanc, dates, Ruta)
            ' The bytes are taken before the vbCrLf test below, so only the record text itself is
            ' written for the header.
            bytesCont = System.Text.Encoding.Default.GetBytes(contingut)
            If contingut <> "" Then
                If l > 0 Then contingut = vbCrLf & contingut
                My.Computer.FileSystem.WriteAllBytes(Ruta & "\" & NomFitx, bytesCont, True)
                write = True
                contingut = ""
            Else
                completat = True
            End If
        Catch ex As Exception
            MsgBox("Error al escriure la capçalera en el fitxer: " & NomFitx)
            Return False
        End Try

        ' Rows are read by index, so Venciments must not change while the file is written.
        For l = 0 To Ds.Venciments.Rows.Count - 1
            ' Registres 2
            Try
                contingut = Registre2(codiBanc, dates, l)
                bytesCont = System.Text.Encoding.Default.GetBytes(contingut)
                If contingut <> "" Then
                    ' TotalDoc counts only Registre2 records that were actually written. Registre4
                    ' reports that count.
                    TotalDoc += 1
                    My.Computer.FileSystem.WriteAllBytes(Ruta & "\" & NomFitx, bytesCont, True)
                    write = True
                    contingut = ""
                Else
                    completat = True
                End If
            Catch ex As Exception
                MsgBox("Error al escriure la capçalera del document en el fitxer: " & NomFitx)
                Return False
            End Try

            Try
                contingut = Registre2D(codiBanc, dates, l)
                ' Registre2E is added to the Registre2D text, so both are written in one call.
                ' Each one starts with its own vbCrLf.
                If PaisTransferencia = 0 Then contingut = contingut & Registre2E(codiBanc, dates, l)
                bytesCont = System.Text.Encoding.Default.GetBytes(contingut)
                If contingut <> "" Then
                    My.Computer.FileSystem.WriteAllBytes(Ruta & "\" & NomFitx, bytesCont, True)
                    write = True
                    contingut = ""
                Else
                    completat = True
                End If

            Catch ex As Exception
                MsgBox("Error al escriure en el fitxer: " & NomFitx)
                Return False
            End Try
            ' Registre3
            Try
                contingut = Registre3(codiBanc, dates, l)
                bytesCont = System.Text.Encoding.Default.GetBytes(contingut)
                If contingut <> "" Then
                    My.Computer.FileSystem.WriteAllBytes(Ruta & "\" & NomFitx, bytesCont, True)
                    write = True
                    contingut = ""
                Else
                    completat = True
                End If

            Catch ex As Exception
                MsgBox("Error al escriure registre en el fitxer: " & NomFitx)
                Return False
            End Try
        Next
        ' Registre 4
        Try
            ' The trailer is built after the loop so that it carries the final TotalTramesa and
            ' TotalDoc.
            contingut = Registre4(codiBanc, dates, l)
            bytesCont = System.Text.Encoding.Default.GetBytes(contingut)
            If contingut <> "" Then
                My.Computer.FileSystem.WriteAllBytes(Ruta & "\" & NomFitx, bytesCont, True)
                write = True
                contingut = ""
            Else
                completat = True
            End If
        Catch ex As Exception
            MsgBox("Error al escriure en el fitxer: " & NomFitx)
            Return False
        End Try

        Try
            ' completat is set whenever a record builder returned "" after showing its message.
            ' The partial file is then deleted and nothing counts as generated.
            If completat Then   ' No s ha afegit cap bloc en el fitxer important esborrar-lo
                Kill(Ruta & "\" & NomFitx)
                Return False
            End If

        Catch ex As Exception
            ' If the delete itself fails, the result becomes False even though the file may
            ' remain.
            write = False
        End Try

        ' True only when at least one record was written and no builder returned "".
        Return write        ' en cas de tot estar be. Sino s ha aeprat un kill per esborrar fitxer.
    End Function

    ' METODES PER A TRACTAR CADA UN DELS REGISTRES O RECORDS QUE CONFORMEN EL FITXER DE CONFIRMING
    Private Function Registre1(ByVal CodiBanc As Integer, ByVal DataTramesa As Date, ByVal ruta As String) As String
        ' Builds the header: "1", the Lliurador zero-padded to 4, the ABA padded to 2, the date
        ' ddMMyy, the company name in 30 characters, A or C, "978", the date again, T, E or D, the
        ' account in 24 characters, 39 blanks, today as yyMMdd with a one-digit count, and a
        ' closing code. Lliurador is added only when it is under 5 characters and ABA only when
        ' under 3. Longer values are left out, which shortens the record.
        Dim Sentencia As String = ""
        Dim LiuradorEnt As Integer = 0
        Dim iii As Integer = 0
        Sentencia = "1"
        Try
            ' For example a Lliurador of 12 gives "0012". With no Lliurador, Compute returns
            ' DBNull: its text length 0 passes the test, converting it to String then throws, and
            ' the Catch shows the message and returns "".
            If Ds.Bancs.Compute("MAX(Lliurador)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa).ToString.Length < 5 Then
                Sentencia &= concatenar0(Ds.Bancs.Compute("MAX(Lliurador)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa), 4)
            End If
        Catch ex As Exception
            MsgBox("Falta el codi identificatiu de l'entitat emissora (LLiurador).")
            Return ""
        End Try
        ' Nomes informarem de la data en format dd/mm/aa 6 digits
        Try

            If Ds.Bancs.Compute("MAX(ABA)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa).ToString.Length < 3 Then
                Sentencia &= ConcatenarEspais(Ds.Bancs.Compute("MAX(ABA)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa), 2)
            End If
        Catch ex As Exception
            MsgBox("Falta el codi de l'entitat receptora (ABA).")
            Return ""
        End Try

        Try
            ' In a custom format "/" becomes the culture's date separator, which is why "/", "-"
            ' and "\" are all removed, leaving 6 characters as ddMMyy.
            Sentencia &= ConcatenarEspais(DataTramesa.Date.ToString("dd/MM/yy").Replace("/", "").Replace("-", "").Replace("\", ""), 6)

        Catch ex As Exception
            Return ""
        End Try
        Try
            ' The company name is cut to 30 characters or padded with blanks to 30.
            If con.getNomEmpresa.ToString.Length > 30 Then
                Sentencia &= con.getNomEmpresa.ToString.Substring(0, 30)
            Else
                Sentencia &= ConcatenarEspais(con.getNomEmpresa, 30)
            End If
        Catch ex As Exception
            MsgBox("No s'ha pogut obtenir el nom de l'empresa per afegir en el fitxer generat.")
            Return ""
        End Try
        If tipusXTE = 1 Then
            Sentencia &= "A"
        ElseIf tipusXTE = 2 Then
            Sentencia &= "C"
        End If

        Sentencia &= "978"

        Try
            Sentencia &= ConcatenarEspais(DataTramesa.Date.ToString("dd/MM/yy").Replace("/", "").Replace("-", "").Replace("\", ""), 6)
        Catch ex As Exception
            Return ""
        End Try

        If tipusXTE = 1 Then
            Sentencia &= "T"
        ElseIf tipusXTE = 2 Then
            ' For remittances, tipusEoR 0 writes "E" and 1 writes "D". Transfers write "T".
            Sentencia &= IIf(tipusEoR = 0, "E", "D")
        End If

        Try
            ' The issuing account is padded to 24 characters. A longer account is refused with a
            ' message instead of being cut.
            If Ds.Bancs.Compute("MAX(Compte)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa).ToString.Length <= 24 Then
                Sentencia &= ConcatenarEspais(Ds.Bancs.Compute("MAX(Compte)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa), 24)
            Else
                MsgBox("El compte de l'entitat emissora es massa llarg.")
                Return ""
            End If
        Catch ex As Exception
            MsgBox("Falta el compte de l'entitat emissora.")
            Return ""
        End Try
        Sentencia &= ConcatenarEspais("", 39)

        ' Counts the files already in the target folder whose names contain today's date. Counts
        ' above 9 become 0, so the sequence stays one digit: with 3 files, "yyMMdd3" is written.
        iii = ObteNuremeses_reb(ruta)
        If iii > 9 Then
            iii = 0
        End If
        ' Afegim el numero de recepcions efectuades durant el dia calculat 
        Sentencia &= Date.Now.ToString("yyMMdd") & iii.ToString()
        If tipusXTE = 1 Then
            Sentencia &= "A010"
        ElseIf tipusXTE = 2 Then
            Sentencia &= IIf(tipusEoR = 0, "A011", "A010")
        End If

        Return Sentencia
    End Function

    Private Function Registre2(ByVal CodiBanc As Integer, ByVal DataTramesa As Date, ByVal idx As Integer) As String
        ' Builds the per-row record: "2", Lliurador, the debtor's Compte (14), name (30), address
        ' (30), town (20), a country code, C or blank, the amount in cents (12), the receiving ABA
        ' or "99", fixed filler and a type flag. It returns "" after a message when required data
        ' is missing, which makes construirFitxerOld drop the file.
        Dim Sentencia As String = ""
        Dim valorEntered As Integer = 0
        ' The vbCrLf puts this record on a new line after the previous one. Chr(50) is the record
        ' type "2".
        Sentencia = vbCrLf & Chr(50)    ' Registre 2

        Dim ibanBanc As String

        Try
            If Ds.Bancs.Compute("MAX(Lliurador)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa).ToString.Length < 5 Then
                Sentencia &= concatenar0(Ds.Bancs.Compute("MAX(Lliurador)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa), 4)
            End If
        Catch ex As Exception
            MsgBox("Falta el codi identificatiu de l'entitat emissora (LLiurador).")
            Return ""
        End Try

        Try
            ' Venciments rows are read by index, so idx must be below Rows.Count.
            Sentencia &= ConcatenarEspais(Ds.Venciments.Rows(idx)("Compte"), 14)

        Catch ex As Exception
            MsgBox("No hi ha codi identificatiu per a un client.")
            Return ""
        End Try

        Try
            If Ds.Venciments.Rows(idx)("DescCompte").ToString.Length < 30 Then
                Sentencia &= ConcatenarEspais(Ds.Venciments.Rows(idx)("DescCompte"), 30)
            Else
                Sentencia &= Ds.Venciments.Rows(idx)("DescCompte").ToString.Substring(0, 30)
            End If

        Catch ex As Exception
            MsgBox("Falta al nom del beneficiari.")
            Return ""
        End Try

        Try
            ' Line breaks in the address become spaces so the record stays on one line. With no
            ' PlaCompte row, the Catch writes 30 blanks instead of failing.
            If Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("Adreca").ToString.Replace(vbCrLf, Chr(32)).Length < 30 Then
                Sentencia &= ConcatenarEspais(Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("Adreca").ToString.Replace(vbCrLf, Chr(32)), 30)
            Else
                Sentencia &= Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("Adreca").ToString.Replace(vbCrLf, Chr(32)).Substring(0, 30)
            End If
        Catch ex As Exception
            Sentencia &= ConcatenarEspais("", 30)
        End Try

        Try
            If Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("Poblacio").ToString.Length < 20 Then
                Sentencia &= ConcatenarEspais(Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("Poblacio"), 20)
            Else
                Sentencia &= Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("Poblacio").ToString.Substring(0, 20)
            End If
        Catch ex As Exception
            Sentencia &= ConcatenarEspais("", 20)
        End Try
        ibanBanc = ""
        Try
            ' An empty CompteBanc writes no country code and leaves ibanBanc as "", which later
            ' selects "99" instead of an ABA.
            If Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("CompteBanc").ToString.Length <> 0 Then
                If PaisTransferencia = 0 Then
                    ibanBanc = "AD"
                Else
                    ' Outside PaisTransferencia 0, the country is the first two characters of
                    ' CompteBanc in upper case: an account starting "es" gives "ES".
                    ibanBanc = Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("CompteBanc").ToString.Substring(0, 2).ToUpper()
                End If
                Sentencia &= ibanBanc
            End If
        Catch ex As Exception
            MsgBox("Falta el codi IBAN.")
            Return ""
        End Try

        If tipusXTE = 1 Then
            Sentencia &= "C"
        ElseIf tipusXTE = 2 Then
            Sentencia &= " "
        End If

        If tipusXTE = 1 Then    ' transferencia
            Try

                ' The amount is added to TotalTramesa before it is formatted. If the Credit value
                ' cannot be added, the Catch skips both the total and the amount field, and the
                ' record is 12 characters shorter.
                TotalTramesa += Ds.Venciments.Rows(idx)("Credit")
                If Ds.Venciments.Rows(idx)("Credit").ToString.Contains(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) Then
                    ' A value whose text has the culture's decimal separator is formatted with two
                    ' decimals, and all separators are stripped to give cents. For example 1234,5
                    ' gives "123450", which is padded to "000000123450" (12 digits).
                    Sentencia &= concatenar0(CDec(Ds.Venciments.Rows(idx)("Credit")).ToString("N2").Replace(",", "").Replace(".", ""), 12)
                Else
                    ' With no decimal separator, the value is taken as whole units: "150" is padded
                    ' to 10 digits and "00" is added, giving "000000015000".
                    Sentencia &= concatenar0(Ds.Venciments.Rows(idx)("Credit").ToString.Replace(".", "").Replace(",", ""), 10) & "00"
                End If
            Catch ex As Exception

            End Try
        ElseIf tipusXTE = 2 Then    ' Remesa d'efectes
            Try

                ' Remittances encode Debit exactly as transfers encode Credit: with a decimal
                ' separator, 12 digits in cents; otherwise whole units padded to 10 digits plus
                ' "00".
                TotalTramesa += Ds.Venciments.Rows(idx)("Debit")
                If Ds.Venciments.Rows(idx)("Debit").ToString.Contains(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) Then
                    Sentencia &= concatenar0(CDec(Ds.Venciments.Rows(idx)("Debit")).ToString("N2").Replace(",", "").Replace(".", ""), 12)
                Else
                    Sentencia &= concatenar0(Ds.Venciments.Rows(idx)("Debit").ToString.Replace(".", "").Replace(",", ""), 10) & "00"
                End If
            Catch ex As Exception

            End Try
        End If


        ' An ABA is written only for "AD" debtors. It comes from the debtor's own bank:
        ' PlaCompte.Banc is looked up as a CodiBanc in Bancs.
        If ibanBanc = "AD" Then
            Try
                If Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "").Length > 0 Then
                    If Not Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("Banc") Is DBNull.Value Then
                        ' As in the header, the ABA is added only when it is shorter than 3
                        ' characters, padded to 2.
                        If Ds.Bancs.Compute("MAX(ABA)", "CodiBanc=" & Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("Banc") & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa).ToString.Length < 3 Then
                            Sentencia &= ConcatenarEspais(Ds.Bancs.Compute("MAX(ABA)", "CodiBanc=" & Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("Banc") & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa), 2)
                        End If
                    Else
                        ' A debtor account without a Banc value cannot supply an ABA, so the
                        ' record is refused and the message names the account.
                        MsgBox("Falta el codi de l'entitat receptora per el compte: " & Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("Compte"))
                        Return ""
                    End If
                Else
                    MsgBox("Falta el codi de l'entitat receptora (ABA).")
                    Return ""
                End If

            Catch ex As Exception
                MsgBox("Falta el codi de l'entitat receptora (ABA).")
                Return ""
            End Try
        Else
            Sentencia &= "99"   ' Per a la Remesa
        End If

        ' Two blanks and the fixed "01" follow the bank code in every row record.
        Sentencia &= ConcatenarEspais("", 2)
        Sentencia &= "01"

        If tipusXTE = 1 Then
            Sentencia &= " "    ' transferencia
        ElseIf tipusXTE = 2 Then
            ' Remesa d'efectes
            Sentencia &= "1"    ' Giro no acceptat
        End If
        Sentencia &= ConcatenarEspais("", 7)

        Return Sentencia
    End Function

    Private Function Registre2D(ByVal CodiBanc As Integer, ByVal DataTramesa As Date, ByVal idx As Integer) As String

        Dim Sentencia As String = ""
        Dim valorEntered As Integer = 0
        ' The first characters are the same as Registre2. The closing "D" marks this as the second
        ' record for the row.
        Sentencia = vbCrLf & Chr(50) ' Registre 2

        Try
            If Ds.Bancs.Compute("MAX(Lliurador)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa).ToString.Length < 5 Then
                Sentencia &= concatenar0(Ds.Bancs.Compute("MAX(Lliurador)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa), 4)
            End If
        Catch ex As Exception
            MsgBox("Falta el codi identificatiu de l'entitat emissora (LLiurador).")
            Return ""
        End Try

        Try
            Sentencia &= ConcatenarEspais(Ds.Venciments.Rows(idx)("Compte"), 14)

        Catch ex As Exception
            MsgBox("No hi ha codi identificatiu per a un client.")
            Return ""
        End Try

        If tipusXTE = 1 Then
            Sentencia &= " "
        ElseIf tipusXTE = 2 Then
            Sentencia &= " "
            Sentencia &= " "
            Try     ' Data gir
                If tipusEoR = 0 Then
                    ' Takes characters 0-1, 3-4 and 6-9 of the Data text, which gives ddMMyyyy
                    ' when the text starts dd/MM/yyyy. Text shaped otherwise may throw, and the
                    ' Catch then writes 8 blanks.
                    Sentencia &= ConcatenarEspais(Ds.Venciments.Rows(idx)("Data").ToString.Substring(0, 2) & Ds.Venciments.Rows(idx)("Data").ToString.Substring(3, 2) & Ds.Venciments.Rows(idx)("Data").ToString.Substring(6, 4), 8)
                Else
                    Sentencia &= ConcatenarEspais("", 8)
                End If
            Catch ex As Exception
                Sentencia &= ConcatenarEspais("", 8)
            End Try
        End If

        Try
            If tipusXTE = 1 Then
                ' The debtor's CompteBanc fills 34 characters for transfers, and 24 characters
                ' plus a blank for remittances, cut when longer.
                If Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("CompteBanc").ToString.Length < 34 Then
                    Sentencia &= ConcatenarEspais(Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("CompteBanc"), 34)
                Else
                    Sentencia &= Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("CompteBanc").ToString.Substring(0, 34)
                End If
            ElseIf tipusXTE = 2 Then
                If Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("CompteBanc").ToString.Length < 24 Then
                    Sentencia &= ConcatenarEspais(Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("CompteBanc"), 24)
                Else
                    Sentencia &= Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("CompteBanc").ToString.Substring(0, 24)
                End If
                Sentencia &= " "
            End If
        Catch ex As Exception
            MsgBox("Falta el codi IBAN.")
            Return ""
        End Try

        ' 65 blank characters, in a field of 30 and a field of 35.
        Sentencia &= ConcatenarEspais("", 30)
        Sentencia &= ConcatenarEspais("", 35)

        If tipusXTE = 1 Then    ' transferencia
            Sentencia &= ConcatenarEspais("", 8)
        ElseIf tipusXTE = 2 Then    ' Remesa d'efectes
            Sentencia &= " "
            Try     ' Data Límit
                If tipusEoR = 0 Then
                    Dim ddl As String = Ds.Venciments.Rows(idx)("Data").ToString
                    ' Same day and month as the draft date, but the year comes from characters
                    ' 8-9, giving ddMMyy in 6 characters.
                    Sentencia &= ConcatenarEspais(ddl.Substring(0, 2) & ddl.Substring(3, 2) & ddl.Substring(8, 2), 6)
                    ddl = Nothing
                Else
                    Sentencia &= ConcatenarEspais("", 6)
                End If
            Catch ex As Exception
                Sentencia &= ConcatenarEspais("", 6)
            End Try
            Sentencia &= " "    ' Codi producte
        End If

        Sentencia &= "D"

        Return Sentencia
    End Function

    Private Function Registre2E(ByVal CodiBanc As Integer, ByVal DataTramesa As Date, ByVal idx As Integer) As String
        ' Extra record written only when PaisTransferencia is 0. It repeats the Lliurador and
        ' Compte prefix, then the name of the debtor's bank three times, at widths 35, 35 and 27,
        ' then 8 blanks, the country code and the closing "E".
        Dim Sentencia As String = ""
        Dim valorEntered As Integer = 0
        Sentencia = vbCrLf & Chr(50)    ' Registre 2

        Try
            If Ds.Bancs.Compute("MAX(Lliurador)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa).ToString.Length < 5 Then
                Sentencia &= concatenar0(Ds.Bancs.Compute("MAX(Lliurador)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa), 4)
            End If
        Catch ex As Exception
            MsgBox("Falta el codi identificatiu de l'entitat emissora (LLiurador).")
            Return ""
        End Try

        Try
            Sentencia &= ConcatenarEspais(Ds.Venciments.Rows(idx)("Compte"), 14)

        Catch ex As Exception
            MsgBox("No hi ha codi identificatiu per a un client.")
            Return ""
        End Try

        Try
            Dim Banc As Integer = 0
            Dim DescBanc As String = ""
            ' Banc is the debtor's bank code in PlaCompte, and its NomBanc is read from Bancs. A
            ' debtor without a bank there refuses the record.
            Banc = Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("Banc")
            DescBanc = Ds.Bancs.Select("CodiBanc=" & Banc)(0)("NomBanc")
            Sentencia &= ConcatenarEspais(DescBanc, 35)
            Sentencia &= ConcatenarEspais(DescBanc, 35)
            Sentencia &= ConcatenarEspais(DescBanc, 27)
        Catch ex As Exception
            MsgBox("Falta el codi IBAN.")
            Return ""
        End Try

        Sentencia &= ConcatenarEspais("", 8)


        Try
            If Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("CompteBanc").ToString.Length <> 0 Then
                ' Country code from the first two characters of CompteBanc in upper case. Nothing
                ' is written when CompteBanc is empty.
                Sentencia &= Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(idx)("Compte") & "'", "")(0)("CompteBanc").ToString.Substring(0, 2).ToUpper()

            End If
        Catch ex As Exception
            MsgBox("Falta el codi IBAN.")
            Return ""
        End Try

        Sentencia &= " "
        Sentencia &= "E"

        Return Sentencia
    End Function

    Private Function Registre3(ByVal CodiBanc As Integer, ByVal DataTramesa As Date, ByVal idx As Integer) As String
        ' Concept record: "3", Lliurador, Compte, "01", a 78-character concept and 29 blanks. Only
        ' a Lliurador or Compte failure returns "". A concept failure writes a placeholder text
        ' instead.
        Dim Sentencia As String = ""
        Dim valorEntered As Integer = 0
        Sentencia = vbCrLf & Chr(51)    ' Registre 3

        Try
            If Ds.Bancs.Compute("MAX(Lliurador)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa).ToString.Length < 5 Then
                Sentencia &= concatenar0(Ds.Bancs.Compute("MAX(Lliurador)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa), 4)
            End If
        Catch ex As Exception
            MsgBox("Falta el codi identificatiu de l'entitat emissora (LLiurador).")
            Return ""
        End Try

        Try
            Sentencia &= ConcatenarEspais(Ds.Venciments.Rows(idx)("Compte"), 14)

        Catch ex As Exception
            MsgBox("No hi ha codi identificatiu per a un client.")
            Return ""
        End Try

        Sentencia &= "01"
        Try
            ' Grouped files use the shared TxtGen when it is not empty. Otherwise each row's own
            ' Concepte is used, cut or padded to 78.
            If GrupOko Then
                If Not String.IsNullOrEmpty(TxtGen) Then
                    If TxtGen.Length < 78 Then
                        Sentencia &= ConcatenarEspais(TxtGen, 78)
                    Else
                        Sentencia &= TxtGen.Substring(0, 78)
                    End If
                Else
                    If Ds.Venciments.Rows(idx)("Concepte").ToString.Length < 78 Then
                        Sentencia &= ConcatenarEspais(Ds.Venciments.Rows(idx)("Concepte"), 78)
                    Else
                        Sentencia &= Ds.Venciments.Rows(idx)("Concepte").ToString.Substring(0, 78)
                    End If
                End If
            Else
                If Ds.Venciments.Rows(idx)("Concepte").ToString.Length < 78 Then
                    Sentencia &= ConcatenarEspais(Ds.Venciments.Rows(idx)("Concepte"), 78)
                Else
                    Sentencia &= Ds.Venciments.Rows(idx)("Concepte").ToString.Substring(0, 78)
                End If
            End If

        Catch ex As Exception
            ' Errors such as a DBNull Concepte write this fixed placeholder instead of refusing
            ' the file.
            Sentencia &= ConcatenarEspais("**Concepte desconegut**", 78)
        End Try

        Sentencia &= ConcatenarEspais("", 29)

        Return Sentencia
    End Function

    Private Function Registre4(ByVal CodiBanc As Integer, ByVal DataTramesa As Date, ByVal idx As Integer) As String
        ' Trailer: "4", Lliurador, ABA, the date ddMMyy, A or C, "978", the total in cents (14
        ' digits), the number of row records (5 digits) and 92 blanks. The totals are the values
        ' construirFitxerOld built up through Registre2.
        Dim Sentencia As String = ""
        Dim valorEntered As Integer = 0
        Sentencia = vbCrLf & Chr(52)    ' Registre 4

        Try
            If Ds.Bancs.Compute("MAX(Lliurador)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa).ToString.Length < 5 Then
                Sentencia &= concatenar0(Ds.Bancs.Compute("MAX(Lliurador)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa), 4)
            End If
        Catch ex As Exception
            MsgBox("Falta el codi identificatiu de l'entitat emissora (LLiurador).")
            Return ""
        End Try
        ' Nomes informarem de la data en format dd/mm/aa 6 digits
        Try
            If Ds.Bancs.Compute("MAX(ABA)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa).ToString.Length < 3 Then
                Sentencia &= ConcatenarEspais(Ds.Bancs.Compute("MAX(ABA)", "CodiBanc=" & CodiBanc & " AND IdEmpresa=" & GlobalVars.GV.GVIdEmpresa), 2)
            End If
        Catch ex As Exception
            MsgBox("Falta el codi de l'entitat receptora (ABA).")
            Return ""
        End Try

        Try
            Sentencia &= ConcatenarEspais(DataTramesa.Date.ToString("dd/MM/yy").Replace("/", "").Replace("-", "").Replace("\", ""), 6)

        Catch ex As Exception
            Return ""
        End Try

        If tipusXTE = 1 Then
            Sentencia &= "A"
        ElseIf tipusXTE = 2 Then
            Sentencia &= "C"
        End If

        Sentencia &= "978"

        Try
            ' The separators are removed from the two-decimal text: 1234.5 becomes "1.234,50" or
            ' "1,234.50" depending on culture, then "123450", padded to "00000000123450". A
            ' failure leaves the field out.
            Sentencia &= concatenar0(TotalTramesa.ToString("N2").Replace(".", "").Replace(",", ""), 14)
        Catch ex As Exception

        End Try

        Sentencia &= concatenar0(TotalDoc.ToString, 5)

        Sentencia &= ConcatenarEspais("", 92)

        Return Sentencia
    End Function

    ''' <summary>
    ''' Makes Txt exactly NumDigits characters wide: shorter text is padded on the right with
    ''' blanks, longer text is cut. For example "ABC" with 5 gives "ABC  " and "ABCDEF" with 4 gives
    ''' "ABCD".
    ''' </summary>
    Private Function ConcatenarEspais(ByVal Txt As String, ByVal NumDigits As Integer) As String

        If NumDigits > Txt.Length Then
            Return Txt & Space(NumDigits - Txt.Length)
        ElseIf NumDigits < Txt.Length Then
            Return Txt.Substring(0, NumDigits)
        Else
            Return Txt
        End If
    End Function

    ''' <summary>
    ''' Left-pads with zeros up to numdigits and never cuts: "12" with 4 gives "0012", while "12345"
    ''' with 4 is returned as it is. The loop adds numdigits minus the length of txt zeros, or none
    ''' when txt is already that long.
    ''' </summary>
    Private Function concatenar0(ByVal txt As String, ByVal numdigits As Integer) As String

        Dim iii As Integer = 0
        Dim zeros As String = ""
        For iii = txt.Length To (numdigits - 1)
            zeros &= "0"
        Next
        txt = zeros & txt
        Return txt
    End Function


    ''' <summary>
    ''' Counts the files in directori whose names contain today's date as ddMMyyyy. A missing or
    ''' unreadable folder returns 0 through the empty Catch.
    ''' </summary>
    Private Function ObteNuremeses_reb(ByVal directori As String)
        Dim count As Integer = 0
        Dim nomfitx As String
        Dim iii As Integer
        Dim arxius As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        Try
            arxius = My.Computer.FileSystem.GetFiles(directori)
            For iii = 0 To arxius.Count - 1
                ' Removes the folder path and its separator so that only the file name is
                ' searched.
                nomfitx = arxius(iii).Substring(directori.Length + 1)
                ' InStr returns the 1-based position, or 0 when not found, so any match counts the
                ' file.
                If InStr(nomfitx, DateTime.Now.ToString("ddMMyyyy")) Then
                    count += 1
                End If
            Next
        Catch ex As Exception

        End Try
        Return count
    End Function

#Region "Generacio del fitxer en format SEPA"
    ' Comprovacions i assignacions de Valors per a la construccio de format SEPA
    Public Function checkFieldsSEPA(ByRef dates As DateTime) As Boolean
        ' Validates the creditor (the selected bank and the company) and every debtor row, and
        ' fills creedor, deutors and totalOpers for the SEPA writers. Missing or invalid data
        ' shows a message and gives False. Creditor errors and a debtor with no PlaCompte row
        ' return at once. A debtor with incomplete data shows its message and checking goes on, so
        ' all such debtors are reported.
        Dim iii As Integer = 0
        Dim frmI = New Fitxers.frmIBAN
        Dim strErr As String
        Dim IBANbanc As String

        Dim kk As String

        Dim validar As Boolean = True
        ' Validem les dades de creditor
        creedor.Clear()
        Dim adreca, iban, nomEmp, nrt, poblacio, cp, bic As String

        ' The selected bank must belong to the current company. Otherwise the creditor data stays
        ' empty and the result is False.
        If Ds.Bancs.Select("CodiBanc=" & codiBanc & " and IdEmpresa=" & GlobalVars.GV.GVIdEmpresa, "").Length > 0 Then
            creedor.Add("id", GlobalVars.GV.GVIdEmpresa)

            nomEmp = Ds.Empreses.Select("Codi_Empresa=" & GlobalVars.GV.GVIdEmpresa, "")(0)("Nom_Empresa").ToString
            creedor.Add("nom", nomEmp)

            nrt = Ds.Empreses.Select("Codi_Empresa=" & GlobalVars.GV.GVIdEmpresa, "")(0)("CIF").ToString
            creedor.Add("nrt", nrt)

            adreca = Ds.Empreses.Select("Codi_Empresa=" & GlobalVars.GV.GVIdEmpresa, "")(0)("Adreca").ToString
            creedor.Add("adres", adreca)

            cp = Ds.Empreses.Select("Codi_Empresa=" & GlobalVars.GV.GVIdEmpresa, "")(0)("CPostal").ToString
            creedor.Add("cp", cp)

            poblacio = Ds.Empreses.Select("Codi_Empresa=" & GlobalVars.GV.GVIdEmpresa, "")(0)("Poblacio").ToString
            creedor.Add("poblacio", poblacio)

            iban = Ds.Bancs.Select("CodiBanc=" & codiBanc, "")(0)("Compte").ToString
            creedor.Add("iban", iban)

            bic = Ds.Bancs.Select("CodiBanc=" & codiBanc, "")(0)("Swift").ToString
            creedor.Add("bic", bic.ToUpper())

            ' Any result from checkIBAN other than "ok" is treated as an invalid creditor IBAN.
            IBANbanc = frmI.checkIBAN(iban)
            strErr = ""

            If IBANbanc <> "ok" Then    ' missatge error
                validar = False
                strErr = "El codi IBAN del acreedor no es vàlid."
            End If
            ' A missing name or NRT, or an invalid IBAN, stops here. The IBAN error text, when
            ' there is one, heads the message.
            If nomEmp = "" Or nrt = "" Or strErr <> "" Then
                validar = False
                MsgBox(strErr & vbCrLf & "Informació del acreedor (" & nomEmp & ") incompleta. " & vbCrLf & "Recordi que els camps cobligatoris són: nom, NRT.", MsgBoxStyle.Exclamation, "Informació incompleta")
                Return validar
            End If

            If iban = "" Or bic = "" Then
                validar = False

                ' The bank name is added to the message so that the user knows which bank record
                ' to complete.
                Dim nomBAnc0 As Object = Ds.Bancs.Select("CodiBanc=" & codiBanc, "")(0)("NomBanc").ToString
                MsgBox("Informació del banc seleccionat (" & nomBAnc0 & ") incompleta. " & vbCrLf & "Recordi que els camps cobligatoris són: iban i bic." & vbCrLf & strErr, MsgBoxStyle.Exclamation, "Informació incompleta")
                Return validar
            End If
        Else
            ' Without a matching bank, the debtors are still checked below, but the result stays
            ' False.
            validar = False
            MsgBox("Error al comprobar tota la informació necesària per l'exportació.", MsgBoxStyle.Exclamation, "Informació incompleta")
        End If

        ' Clearing makes the debtor entries start at index 1 again, matching Venciments row 0.
        deutors.Clear()

        For iii = 0 To Ds.Venciments.Rows.Count - 1
            Try
                If Ds.PlaCompte.Select("Compte='" & Ds.Venciments.Rows(iii)("Compte") & "'", "").Length > 0 Then
                    ' Every earlier row either added an entry or returned, so the new entry is
                    ' always number iii + 1.
                    deutors.Add(New Dictionary(Of String, String))
                    Dim compteDeutor As String = Ds.Venciments.Rows(iii)("Compte")

                    deutors(iii + 1).Add("compte", compteDeutor)     ' el numero de compte no el tractem com a numeric
                    ' Rounded to 2 decimals with the default to-even rule, so 12.345 becomes
                    ' 12.34. It is stored as text in the String dictionary.
                    Dim import As Decimal = Math.Round(Ds.Venciments.Rows(iii)("Import"), 2)
                    deutors(iii + 1).Add("import", import)
                    totalOpers += import

                    Dim dataVenc0 As String = Ds.Venciments.Rows(iii)("Data").ToString

                    deutors(iii + 1).Add("dataVenc", dataVenc0)

                    Dim idVenciment As String = Ds.Venciments.Rows(iii)("id")
                    deutors(iii + 1).Add("idVen", idVenciment)

                    Dim idx As String = Ds.PlaCompte.Select("Compte=" & compteDeutor, "")(0)("Id")
                    deutors(iii + 1).Add("id", idx)

                    Dim pobl As String = Ds.PlaCompte.Select("Compte=" & compteDeutor, "")(0)("Poblacio").ToString
                    deutors(iii + 1).Add("poblacio", pobl)

                    Dim adres = Ds.PlaCompte.Select("Compte=" & compteDeutor, "")(0)("Adreca").ToString
                    deutors(iii + 1).Add("adres", adres)

                    Dim desig As String = Ds.PlaCompte.Select("Compte=" & compteDeutor, "")(0)("Designacio").ToString
                    deutors(iii + 1).Add("nom", desig)

                    Dim nrti As String = Ds.PlaCompte.Select("Compte=" & compteDeutor, "")(0)("NRT").ToString
                    deutors(iii + 1).Add("nrt", nrti)

                    Dim FPag As String = Ds.PlaCompte.Select("Compte=" & compteDeutor, "")(0)("FormaPagament").ToString
                    deutors(iii + 1).Add("fpag", FPag)

                    Dim bic_rem As String = Ds.PlaCompte.Select("Compte=" & compteDeutor, "")(0)("Swift").ToString

                    ' With no BIC on the debtor's account, the BIC of the debtor's bank in Bancs
                    ' is used.
                    If bic_rem = "" Then
                        Dim bancCodi As String = Ds.PlaCompte.Select("Compte=" & Ds.Venciments.Rows(iii)("Compte"), "")(0)("Banc").ToString
                        bic_rem = Ds.Bancs.Select("CodiBanc=" & bancCodi, "")(0)("Swift").ToString
                    End If
                    deutors(iii + 1).Add("bic", bic_rem.ToUpper())

                    Dim iban_remesa As String = Ds.PlaCompte.Select("Compte=" & Ds.Venciments.Rows(iii)("Compte"), "")(0)("CompteBanc").ToString

                    deutors(iii + 1).Add("iban", iban_remesa)
                    ' Debtor IBANs get the same "ok" check as the creditor's.
                    IBANbanc = frmI.checkIBAN(iban_remesa)
                    kk = ""

                    If IBANbanc <> "ok" Then    ' missatge error
                        validar = False
                        kk = "El codi IBAN del deutor no es vàlid."
                    End If
                    ' An incomplete debtor marks the result False but the loop goes on with the
                    ' next row.
                    If desig = "" Or iban_remesa = "" Or bic_rem = "" Or kk <> "" Then
                        validar = False
                        MsgBox(kk & vbCrLf & "Informació del deutor (" & desig & ") incompleta. " & vbCrLf & _
                                "Recordi que els camps cobligatoris són: nom, iban i bic", MsgBoxStyle.Exclamation, "Informació incompleta")
                    End If
                Else
                    ' A row whose Compte is not in PlaCompte stops the check at once, before the
                    ' row gets an entry in deutors.
                    validar = False
                    MsgBox("Informació del deutor incompleta.", MsgBoxStyle.Exclamation, "Informació incompleta")
                    Return validar
                End If
            Catch ex As Exception
                ' Any exception, such as a missing Bancs row for the BIC fallback, ends the check
                ' with False.
                validar = False

                MsgBox("Error al comprobar tota la informació necesària per l'exportació.", MsgBoxStyle.Exclamation, "Informació incompleta")
                Return validar
            End Try
        Next
        Return validar
    End Function

    '  Tractament de generació de format SEPA per a transferències
    Public Function generaSEPAtransfe(ByRef errormsg As String, ByVal tipus As TIPUS_SEPA, ByVal ruta As String, ByVal nomFitxer As String) As Boolean
        ' Builds the SEPA credit transfer document from creedor and deutors: a header, one payment
        ' block and one transaction per Venciments row, and writes it only if every step
        ' succeeded. errormsg receives the text of any unexpected exception. checkFieldsSEPA must
        ' have run first.
        Dim correcte As Boolean = False   '  per a fer el llambuix a l'interface Usuari.

        Try
            Dim mySepa As New Document         ' Document 
            Dim nomf As String = creedor("nom")
            Dim ibf As String = creedor("iban")
            Dim pais As String = creedor("iban").Substring(0, 2)
            Dim bicf As String = creedor("bic")
            Dim nif As String = creedor("nrt")
            Dim adreca As String = creedor("adres")
            Dim idt As String = creedor("id")
            Dim nt As Integer = Ds.Venciments.Rows.Count
            ' The first debtor's idVen becomes the message and payment id. An empty deutors makes
            ' this throw, and the Catch returns False.
            Dim idTransfe = deutors(1).Item("idVen").ToString()

            mySepa.CstmrCdtTrfInitn = New CustomerCreditTransferInitiationV03  '  definim peça principal d'inicitacio de transferencia
            With mySepa.CstmrCdtTrfInitn
                correcte = ompleCapsalera(mySepa, idTransfe, tipus)
                If correcte = True Then   ' capçalera ok
                    ' There is always exactly one payment block, at index 0.
                    ReDim .PmtInf(0)
                    correcte = ompleInfoPagament(mySepa, Ds.Venciments.Rows.Count, tipus, idTransfe)
                    If correcte = True Then   ' Informació pagament ok
                        ' The upper bound is Rows.Count, and ompleInfoTransfeIndiv fills slots 0
                        ' to Rows.Count - 1.
                        ReDim .PmtInf(0).CdtTrfTxInf(Ds.Venciments.Rows.Count)
                        ' mk counts from 1 to match the one-based deutors. ompleInfoTransfeIndiv
                        ' stores transaction mk at mk - 1.
                        For mk As Integer = 1 To Ds.Venciments.Rows.Count
                            ompleInfoTransfeIndiv(mySepa, mk, deutors(mk))
                        Next
                    Else    ' error informació pagament
                        ' retorna false
                    End If
                Else    ' error en informació de  capçalera
                    ' retorna false.
                End If
            End With

            ' ompleInfoTransfeIndiv swallows its own errors, so one failed transaction does not
            ' stop the file from being written.
            If correcte = True Then correcte = TRFgeneraXML(mySepa, idTransfe, ruta, nomFitxer, errormsg)

        Catch ex As Exception
            errormsg = "Error inesperat en generar SEPA xml: " & ex.Message
            correcte = False
        End Try
        Return correcte
    End Function

    '  Tractament de generació de format SEPA capçalera de document
    Private Function ompleCapsalera(ByRef mySepa As Document, ByVal idTransfe As Integer, ByVal tipus As TIPUS_SEPA) As Boolean
        ' Fills the group header: message id, creation time, number of transactions, control sum
        ' and the name of the initiating party. Any exception shows a critical message and returns
        ' False.
        Dim ok As Boolean = True
        Try
            With mySepa.CstmrCdtTrfInitn   ' asignem capçalera
                .GrpHdr = New GroupHeaderSCT
                With .GrpHdr
                    ' idTransfe is Integer, so an idVen text that is not numeric already fails
                    ' when the caller converts it. MsgId starts as Nothing, so it becomes the
                    ' number's text.
                    .MsgId &= idTransfe    '  id 
                    ' "T" is not a format specifier, so it is copied as written, giving a
                    ' date-time such as 2-digit hours after a literal T.
                    .CreDtTm = Format(Now(), "yyyy-MM-ddTHH:mm:ss")
                    ' The number of transactions is the number of debtor entries, which equals the
                    ' row count after a successful checkFieldsSEPA.
                    .NbOfTxs = deutors.Count      ' comprovem si es 0  ,
                    .CtrlSum = totalOpers   '  import total
                    .CtrlSumSpecified = True
                    .InitgPty = New PartyIdentificationSEPA1
                    '  informació iniciador
                    With .InitgPty
                        ' Left cuts the company name to at most 70 characters.
                        .Nm = Microsoft.VisualBasic.Left(creedor("nom"), 70)  ' nom del creedor 
                    End With
                End With
            End With

        Catch ex As Exception
            ok = False
            MsgBox("Error construint capçalera del fitxer" & ex.Message, MsgBoxStyle.Critical)
        End Try
        Return ok
    End Function

    '  Tractament de generació de format SEPA informació de pagament
    Private Function ompleInfoPagament(ByRef mySepa As Document, ByVal numTransfes As Integer, ByVal tipus As TIPUS_SEPA, ByVal idTransfe As Integer) As Boolean
        ' Fills the one payment block: id, count, control sum, SEPA service level, execution date,
        ' the company as payer with its address, IBAN and BIC, and SLEV charges. Any exception
        ' shows a critical message and returns False.
        Dim ok As Boolean = True
        Dim strAdreca As Object
        Try
            With mySepa.CstmrCdtTrfInitn
                .PmtInf(0) = New PaymentInstructionInformationSCT
                With .PmtInf(0)  ' transferencies
                    .PmtInfId = idTransfe
                    .NbOfTxs = numTransfes
                    .CtrlSum = totalOpers
                    .CtrlSumSpecified = True
                    .PmtTpInf = New PaymentTypeInformationSCT1
                    With .PmtTpInf  'format sepa
                        .SvcLvl = New ServiceLevelSEPA()
                        With .SvcLvl
                            .Cd = ServiceLevelSEPACode.SEPA
                        End With
                    End With
                    ' The execution date requested is always today's date.
                    .ReqdExctnDt = Now.Date
                    .Dbtr = New PartyIdentificationSEPA2    ' dades compte que ha de pagar 
                    With .Dbtr
                        .Nm = Microsoft.VisualBasic.Left(creedor("nom"), 70)
                        .PstlAdr = New PostalAddressSEPA
                        With .PstlAdr   ' Adreça on s ha de pagar. Emisor de pagament.
                            ' The payer's country is the first two letters of the creditor IBAN in
                            ' upper case.
                            .Ctry = Microsoft.VisualBasic.Left(creedor("iban").ToUpper(), 2)  ' Codi pais de l'Iban
                            ReDim .AdrLine(0)   ' Redimensionem per a afegir les dades de l'adreça.
                            strAdreca = creedor("adres") & " " & creedor("poblacio") & " " & creedor("cp")
                            ' An empty company address, postal code and town leave only spaces, so
                            ' Trim decides. Then an IBAN starting "ES" writes "Espanya", and any
                            ' other writes "Andorra".
                            If Trim(strAdreca).Length < 1 Then
                                If Microsoft.VisualBasic.Left(creedor("iban").ToUpper(), 2) = "ES" Then
                                    .AdrLine(0) = "Espanya"
                                Else
                                    .AdrLine(0) = "Andorra"
                                End If
                            Else
                                ' A non-empty address line is cut to 70 characters.
                                .AdrLine(0) = Microsoft.VisualBasic.Left(strAdreca, 70)
                            End If
                        End With
                    End With

                    .DbtrAcct = New CashAccountSEPA1
                    With .DbtrAcct  ' numero compte bancari.  IBAN
                        .Id = New AccountIdentificationSEPA
                        With .Id
                            .IBAN = creedor("iban")    ' iban del compte lliurador
                        End With
                    End With

                    .DbtrAgt = New BranchAndFinancialInstitutionIdentificationSEPA1   ' dades del banc
                    With .DbtrAgt
                        .FinInstnId = New FinancialInstitutionIdentificationSEPA1
                        With .FinInstnId
                            .BIC = creedor("bic")     ' codi BIC
                        End With
                    End With

                    .ChrgBr = ChargeBearerTypeSEPACode.SLEV  ' branca
                    .ChrgBrSpecified = True
                End With
            End With

        Catch ex As Exception
            MsgBox("Error construint informació pagament del fitxer" & ex.Message, MsgBoxStyle.Critical)
            ok = False
        End Try

        Return ok
    End Function

    '  Tractament de generació de format SEPA  informació individual de pagament.
    Private Sub ompleInfoTransfeIndiv(ByRef mySepa As Document, ByVal idx As Integer, ByVal transfe As Dictionary(Of String, String))
        ' Fills transaction idx - 1 from debtor entry idx: end-to-end id, amount, the company as
        ' ultimate debtor, and the payee's bank, name, address, IBAN and remittance text. Errors
        ' are swallowed, leaving that transaction partly filled.
        Try
            With mySepa.CstmrCdtTrfInitn.PmtInf(0)
                .CdtTrfTxInf(idx - 1) = New CreditTransferTransactionInformationSCT
                With .CdtTrfTxInf(idx - 1)  ' Transferencies. transferencies
                    .PmtId = New PaymentIdentificationSEPA      ' Identificador transaccio. 
                    With .PmtId
                        ' The end-to-end id is the due item's id, so each transaction can be
                        ' traced back to its Venciments row.
                        .EndToEndId = deutors(idx).Item("idVen")      '   end to end  = Num cobrament
                    End With

                    .Amt = New AmountTypeSEPA                   ' import
                    With .Amt
                        .InstdAmt = New ActiveOrHistoricCurrencyAndAmountSEPA
                        With .InstdAmt
                            ' The amount is stored as text in the dictionary and converted back to
                            ' a number here.
                            .Value = transfe("import")
                        End With
                    End With

                    .UltmtDbtr = New PartyIdentificationSEPA1   ' dades data de pagament
                    With .UltmtDbtr
                        .Nm = Microsoft.VisualBasic.Left(creedor("nom"), 70)              ' Persona amb dret a rebre el pagament.
                    End With
                    .CdtrAgt = New BranchAndFinancialInstitutionIdentificationSEPA1      ' identificador banc
                    With .CdtrAgt
                        .FinInstnId = New FinancialInstitutionIdentificationSEPA1
                        With .FinInstnId
                            ' transfe is the same entry as deutors(idx), because generaSEPAtransfe
                            ' passes deutors(mk).
                            .BIC = transfe("bic").ToString
                        End With
                    End With

                    .Cdtr = New PartyIdentificationSEPA2       ' dades del creditor.
                    With .Cdtr
                        .Nm = Microsoft.VisualBasic.Left(deutors(idx).Item("nom"), 70)
                        .PstlAdr = New PostalAddressSEPA
                        With .PstlAdr
                            .Ctry = Microsoft.VisualBasic.Left(deutors(idx).Item("iban").ToUpper(), 2)
                            ReDim .AdrLine(0)
                            ' The town comes before the street here, unlike the company address. A
                            ' blank result uses the same ES and Andorra fallback as the payer.
                            Dim strAdreca = deutors(idx).Item("poblacio") + " " + deutors(idx).Item("adres")
                            If Trim(strAdreca).Length < 1 Then
                                If Microsoft.VisualBasic.Left(deutors(idx).Item("iban").ToUpper(), 2) = "ES" Then
                                    .AdrLine(0) = "Espanya"
                                Else
                                    .AdrLine(0) = "Andorra"
                                End If
                            Else
                                .AdrLine(0) = Microsoft.VisualBasic.Left(strAdreca, 70)
                            End If
                        End With

                    End With
                    .CdtrAcct = New CashAccountSEPA2
                    With .CdtrAcct      ' compte
                        .Id = New AccountIdentificationSEPA
                        With .Id
                            .IBAN = deutors(idx).Item("iban")
                        End With
                    End With

                    ' Remittance text is added only when TxtGen is not empty, cut to 140
                    ' characters.
                    If TxtGen <> "" Then
                        .RmtInf = New RemittanceInformationSEPA1Choice
                        With .RmtInf
                            .Item = Microsoft.VisualBasic.Left(TxtGen, 140)
                        End With
                    End If
                End With
            End With
        Catch ex As Exception

        End Try
    End Sub

    'generar xml per a transferéncies...
    Private Function TRFgeneraXML(ByVal mySepa As Document, ByVal idOp As String, ByVal ruta As String, ByVal nomfitxer As String, ByRef errMsg As String) As Boolean
        ' Serializes the SEPA document to ruta\TRF_ plus nomfitxer as UTF-8 XML. It returns True
        ' once Serialize finishes, and on an exception it shows and returns the message through
        ' errMsg.
        Dim fs As IO.FileStream
        Dim fitx As String = ruta & "\" & "TRF_" & nomfitxer
        Dim reslt As Boolean = False
        Try
            ' FileMode.Create overwrites a file of the same name.
            fs = New IO.FileStream(fitx, IO.FileMode.Create)
            Dim xs As New Xml.Serialization.XmlSerializer(mySepa.GetType())
            ' UTF8Encoding(False) writes no byte order mark at the start of the file.
            Dim sw As New IO.StreamWriter(fs, New System.Text.UTF8Encoding(False))
            xs.Serialize(sw, mySepa)
            reslt = True

        Catch ex As Exception
            errMsg = "Error en generar fitxer XML: " & ex.Message
            MsgBox(errMsg, MsgBoxStyle.Critical)
        Finally
            fs.Close()
        End Try
        Return reslt
    End Function
#End Region


#End Region

    'Remesa és un tipus de transferència on es permet canviar l'ordre del creditor al deutor
    'a més cal afegir text per a que surti per impressora. 
    Public Enum TIPUS_SEPA
        ''' <summary>
        ''' For transfer exports, GenerarFitx passes TS_1914_COR1 to generaSEPAtransfe.
        ''' </summary>
        TS_1914_CORE
        TS_1944_B2B
        TS_1914_CORE_DTE
        TS_1944_B2B_DTE

        TS_1914_COR1
        TS_1914_COR1_DTE
    End Enum


#End Region

End Class
