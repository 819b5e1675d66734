#Region "Imports"
Imports ClassesBd
Imports System.Windows.Forms
Imports System.Data
Imports MySql.Data.MySqlClient
Imports Importacio
Imports System.IO
Imports ValidacioUsrTasques
Imports Infragistics.Win.UltraWinGrid
Imports GlobalVars
Imports AjudaRef
Imports AjudesPetites
Imports DataSetGeneral
Imports ControlsNetHermes


#End Region

''' <summary>
''' Form that lists a company's exercicis and lets the user create, edit, rename or delete one. In
''' closing mode (second constructor) it instead lists only open exercicis that start after the
''' current one, and picks or creates the next exercici to open together with the result account.
''' The grid table DsGralExercicis is the editable copy, saved through DtExercici. dsTemp holds the
''' unfiltered list of the company's exercicis, used for duplicate and count checks. The chosen name
''' leaves through Tancament.NomExerciciNouT and DialogResult.
''' </summary>
Public Class MantenimentExercicis
#Region "Declaracio Variables"
    ''' <summary>
    ''' Database wrapper shared by every query here. It is only set through passarCon, so that must
    ''' run before the form is shown.
    ''' </summary>
    Private con As UtilitatsBD
    Private rutines As RutinesUtilitaris
    ''' <summary>
    ''' Scratch dataset. Its Exercicis table holds every exercici of the company whatever the mode,
    ''' and its PlaCompte table holds the accounts last looked up by omplirDScomptes.
    ''' </summary>
    Dim dsTemp As New DatasetGral
    ''' <summary>
    ''' Adapter that filled the grid table. The command builder on the next line generates its
    ''' insert, update and delete commands, which guardarExercici relies on, so OmplirDSGridExercici
    ''' must have run first.
    ''' </summary>
    Dim DtExercici As MySqlDataAdapter
    Dim CbExercici As MySqlCommandBuilder
    Dim IdEmpresa As Integer
    Dim NomEmpresa As String
    Dim ExerciciActual As String
    Dim NomNouExercici As String
    ''' <summary>
    ''' True when the grid query returned rows. EsExercici only looks names up while it is True, so
    ''' with an empty grid every typed name is treated as a new exercici.
    ''' </summary>
    Dim SiONoDuplicacio As Boolean = False
    ''' <summary>
    ''' Text of the last validation or insert failure, shown by guardar when the date checks for a
    ''' new exercici fail.
    ''' </summary>
    Dim Missatge As String = ""
    Dim Validacio As UsrValidacio
    ''' <summary>
    ''' Closing-mode flag, set only by the second constructor. It switches the layout, the queries,
    ''' the validation and what happens after saving.
    ''' </summary>
    Dim EsTancament As Boolean = False
    ''' <summary>
    ''' SQL fragment placed right after WHERE in the grid query. It is empty in normal mode; in
    ''' closing mode it is a condition ending in 'and', so the company filter can follow it.
    ''' </summary>
    Dim DistingirExT As String = ""
    ''' <summary>
    ''' Name of the exercici chosen to open next. FormClosing turns a non-empty value into
    ''' DialogResult.Yes and then clears it.
    ''' </summary>
    Dim ExTanca As String = ""
    ''' <summary>
    ''' Dates of the exercici loaded by CarregarDades. They are the baseline against which
    ''' verificarDataIniciAct and verificarDataFinalAct judge edited dates.
    ''' </summary>
    Dim FechaIni As Date
    Dim FechaFi As Date
    Dim flagHiHaCompteR As Boolean = False
    Dim compteResult As Integer = 0
    ''' <summary>
    ''' When True, a successful save or deletion outside closing mode ends the whole process. A host
    ''' that sets it False keeps running and is told through the events below.
    ''' </summary>
    Public TancarAplicacio As Boolean = True
#End Region
#Region "Evente Esborrar Exercici"
    ''' <summary>
    ''' Raised after deleting an exercici other than the current one, and only when TancarAplicacio
    ''' is False.
    ''' </summary>
    Public Event ExerciciEsborrat()
#End Region
    ''' <summary>
    ''' Raised instead of ExerciciEsborrat when the deleted exercici is the current one
    ''' (GVNomExercici).
    ''' </summary>
    Public Event ExerciciActualEsborrat()
#Region "Event Creació Exercici"
    ''' <summary>
    ''' Raised after a new exercici is saved outside closing mode. It fires before any process kill,
    ''' so handlers still run.
    ''' </summary>
    Public Event ExerciciCreat()
#End Region
#Region "Passar Connexio i Validar"
    ''' <summary>
    ''' Stores the connection and builds the helpers that share it. The parameterless constructor
    ''' does not call it, so that constructor's caller must call it before showing the form.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As UtilitatsBD)
        con = connectar
        rutines = New RutinesUtilitaris(connectar)
        Validacio = New UsrValidacio(con, "", "Tancament")
    End Sub
#End Region
#Region "New"
    ''' <summary>
    ''' Normal maintenance mode: EsTancament stays False and the connection must be supplied through
    ''' passarCon.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
        LAjuda.Text = "Creació d'un exercici nou o modificació d'un existent."
        LAjuda.Refresh()
    End Sub
    ''' <summary>
    ''' Closing-mode constructor: it wires the connection, switches the labels and prefills the
    ''' result account stored for the company. A stored value of 0 or empty means none is
    ''' configured, so the box is left blank. Otherwise the account's designation is looked up in
    ''' the plan of the current exercici.
    ''' </summary>
    Public Sub New(ByVal connectar As UtilitatsBD, ByVal instanciaTancament As Boolean)
        Me.InitializeComponent()
        LAjuda.Text = "Creació d'un exercici nou o modificació d'un existent."
        LAjuda.Refresh()
        passarCon(connectar)
        EsTancament = instanciaTancament
        LAjuda.Text = "Exercici a tancar " & GV.GVNomExercici & ", selecciona o crea el següent exercici a obrir."
        Label1.Text = "Exercici següent"
        LAjuda.Refresh()

        lcr.Visible = True
        TxtCompteResultat.Visible = True
        TxtDescCompteResultat.Visible = True

        Try
            ' GetCompteResultat is called again for each test and for the assignment. Any
            ' exception in it lands in the outer Catch, which blanks the account.
            If rutines.GetCompteResultat().ToString.Equals("0") Or rutines.GetCompteResultat().ToString().Equals("") Then
                TxtCompteResultat.Text = ""
            Else
                TxtCompteResultat.Text = rutines.GetCompteResultat()
            End If
            Try
                ' The filter ends in AND because omplirDScomptes appends its own exercici and
                ' company condition. The LIKE prefix fetch is followed by an exact match on the
                ' next line. When nothing matches, indexing the empty result throws and the inner
                ' Catch leaves the description blank.
                omplirDScomptes(" cast(Compte as char) LIKE '" & TxtCompteResultat.Text.Replace(" ", "") & "%'AND ")
                TxtDescCompteResultat.Text = dsTemp.PlaCompte.Select("Compte=" & TxtCompteResultat.Text.Replace(" ", ""), "")(0).Item("Designacio")
            Catch ex As Exception

            End Try

            ' Blank text also sets the flag to True here, since only the literal 0 makes it False.
            flagHiHaCompteR = TxtCompteResultat.Text.Replace(" ", "") <> "0"

        Catch ex As Exception
            TxtCompteResultat.Text = ""
            flagHiHaCompteR = False
        End Try
    End Sub
#End Region
#Region "Form Closing"
    ''' <summary>
    ''' Runs on every close, including the Close calls made by guardar. In closing mode the typed
    ''' result account is saved first, but only when EsPare returns False, that is when the account
    ''' exists in the plan and has no child accounts. Spaces, dots and commas are stripped so the
    ''' value goes into the SQL as a bare number.
    ''' </summary>
    Private Sub MantenimentExercicis_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If EsTancament Then
            'guardem conpte resultat introduït
            Try
                If Not EsPare(Me.TxtCompteResultat.Text.Replace(" ", "").Replace(".", ""), False) Then
                    con.ExecutaInsert("Update configuracio set comptesresultat=" & TxtCompteResultat.Text.Replace(" ", "").Replace(".", "").Replace(",", "") & " Where idempresa=" & GVIdEmpresa)
                End If
            Catch ex As Exception
            End Try

        End If


        ' Unsaved grid edits are offered for saving. Whatever the answer, the block below sets the
        ' final DialogResult from ExTanca, so a Yes here without a chosen exercici still ends as
        ' No.
        If DsGralExercicis.HasChanges Then
            If MsgBox("Guardar exercici?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Me.guardarExercici()
                Tancament.NomExerciciNouT = ExTanca
                Me.DialogResult = Windows.Forms.DialogResult.Yes
            Else
                Tancament.NomExerciciNouT = ExTanca
                Me.DialogResult = Windows.Forms.DialogResult.No

            End If

        End If


        ' Decides the result the closing flow sees: Yes only when an exercici name was chosen into
        ' ExTanca.
        Try
            If Not String.IsNullOrEmpty(ExTanca) Then
                Tancament.NomExerciciNouT = ExTanca
                Me.DialogResult = Windows.Forms.DialogResult.Yes
            Else

                Tancament.NomExerciciNouT = ExTanca
                Me.DialogResult = Windows.Forms.DialogResult.No
            End If
        Catch ex As Exception
            Me.DialogResult = Windows.Forms.DialogResult.No
        End Try
        ' Cleared so that a later use of the same instance does not inherit the previous choice or
        ' filter.
        DistingirExT = ""
        ExTanca = ""

    End Sub

#End Region
#Region "Control Botons"
    ''' <summary>
    ''' Ctrl+S runs the same save as the buttons, and Ctrl+N clears the form for a new exercici.
    ''' </summary>
    Private Sub MantenimentExercicis_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.S Then
                guardar()
            ElseIf e.KeyCode = Keys.N Then
                natejarTot()
            End If
        End If
    End Sub
#End Region
#Region "Ompliment Form"
    ''' <summary>
    ''' Loads the grid once the form is visible. The spinner image is optional, so a missing file is
    ''' ignored. VisualitzacioTancament must run before the SQL is built, because it sets
    ''' DistingirExT.
    ''' </summary>
    Private Sub MantenimentExercicis_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Dim MyImage As Object = My.Application.Info.DirectoryPath & "\Logos\espera.gif"
        Try
            PRellotge.Image = Image.FromFile(MyImage)
        Catch ex As Exception
        End Try

        Try
            IdEmpresa = GVIdEmpresa
            NomEmpresa = con.getNomEmpresa
            ExerciciActual = GVNomExercici
        Catch ex As Exception
        End Try

        VisualitzacioTancament()
        Dim SQL As String
        ' Closing mode lists only open exercicis in ascending start order, so the first row is the
        ' nearest candidate. Normal mode lists all of them, newest first.
        If Me.EsTancament Then
            SQL = "Select * From exercicis Where " & DistingirExT & " IdEmpresa=" & IdEmpresa & " And EstatExercici='Obert' order by DataInici"
        Else
            SQL = "Select * From exercicis Where " & DistingirExT & " IdEmpresa=" & IdEmpresa & " order by DataInici desc "
        End If

        ' The row count decides SiONoDuplicacio. dsTemp is then refreshed with the full unfiltered
        ' list for the duplicate checks in guardar.
        SiONoDuplicacio = OmplirDSGridExercici(SQL)
        OmplirExercicisTemporals()

        ' The sixth grid column is read as the state, so this colouring depends on the column
        ' order of the grid.
        For Each dr As DataGridViewRow In DGVExercicis.Rows()
            If dr.Cells(5).Value = "Tancat" Then
                dr.Cells(5).Style.ForeColor = Color.Red
            End If
        Next
        ' Proposes the next exercici. When none starts after the current one, the name is the
        ' current name plus one; this needs a numeric name, since CInt throws otherwise and the
        ' message is shown. Both dates are the current ones moved one year forward, so a current
        ' name 41 gives 42.
        If EsTancament Then
            'Next Exercici
            Dim exerciciSeguent$ = Me.getExerciciSeguent(GV.GVNomExercici)
            If exerciciSeguent = "" Then
                'no existeix exercici seguent. I poso un de nou incremental amb numeric i mostrem les dates
                Try
                    Dim dini As Date, dfin As Date
                    Me.TxtNomExercici.Text = CInt(GV.GVNomExercici) + 1 ' incremento en 1 exercici
                    getDatesExerciciNou(GV.GVNomExercici, dini, dfin)
                    Me.DataInici.Value = dini
                    Me.DataFinal.Value = dfin

                Catch ex As Exception
                    MessageBox.Show(ex.Message.ToString)
                End Try

            Else    'ja existeix un exercici posterior
                ' An existing later exercici is proposed with its stored dates, read from the grid
                ' table.
                Me.TxtNomExercici.Text = exerciciSeguent
                Me.DataInici.Value = DsGralExercicis.Exercicis.Select("NomExercici='" & exerciciSeguent & "'", "")(0).Item("DataInici")
                Me.DataFinal.Value = DsGralExercicis.Exercicis.Select("NomExercici='" & exerciciSeguent & "'", "")(0).Item("DataFinal")
            End If
        End If
        PRellotge.Visible = False
    End Sub
#End Region
    ''' <summary>
    ''' Switches controls between the two modes. In closing mode the editing toolbar is hidden,
    ''' Iniciar is shown, and the filter selects exercicis that start after the current one ends and
    ''' have another name. With IdEmpresa 5 the grid query becomes Where cast(DataInici as
    ''' date)&gt;cast((Select DataFinal ... NomExercici='current') as date) and
    ''' NomExercici&lt;&gt;'current' and IdEmpresa=5 And EstatExercici='Obert'.
    ''' </summary>
    Private Sub VisualitzacioTancament()
        If Not EsTancament Then
            DistingirExT = ""
            Me.Text = Me.Text & " - " & con.getNomEmpresa
            bIniciar.Visible = False
            LAjuda.Text = "Creació d'un exercici nou o modificació d'un existent."
            lAjuda2.Visible = False
            lcr.Visible = False
            TxtCompteResultat.Visible = False
            TxtDescCompteResultat.Visible = False
            BTAjudaCompte.Visible = False
            Me.Height = 420
        Else
            DistingirExT = " cast(DataInici as date)>cast((Select DataFinal From exercicis Where idEmpresa=" & IdEmpresa & " and NomExercici='" & ExerciciActual & "') as date) and NomExercici<>'" & ExerciciActual & "' and "
            Me.Text = "Tancament exercici - " & con.getNomEmpresa
            LAjuda.Text = "TANCAMENT EXERCICI " & GV.GVNomExercici
            LAjuda.ForeColor = Color.DarkRed
            lAjuda2.Visible = True
            Me.TBTNou.Visible = False
            Me.TBTGuardar.Visible = False
            Me.TbTBorrar.Visible = False
            bIniciar.Visible = True
            Me.BTGuardaNouExercici.Visible = False
            lcr.Visible = True
            TxtCompteResultat.Visible = True
            TxtDescCompteResultat.Visible = True
            BTAjudaCompte.Visible = True
            Me.Height = 495

        End If
    End Sub
#Region "Data Final"

    ''' <summary>
    ''' Both branches do the same thing: the end date always snaps to the last day of the start
    ''' date's year, so a start in April of year Y gives an end of 31 December of Y. The literal is
    ''' day first, so it converts as intended only under a culture that reads day/month/year.
    ''' </summary>
    Private Sub DataInici_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataInici.LostFocus
        If DataInici.Value < DataFinal.Value Then
            DataFinal.Value = "31/12/" & DataInici.Value.Year
        Else
            DataFinal.Value = "31/12/" & DataInici.Value.Year
        End If
    End Sub

    ''' <summary>
    ''' An end before the start is reset the same way, and focus goes back to the end picker.
    ''' </summary>
    Private Sub DataFinal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataFinal.LostFocus
        If DataInici.Value > DataFinal.Value Then
            DataFinal.Value = "31/12/" & DataInici.Value.Year
            MsgBox("La data inicial no pot ser mes gran que la final.")
            DataFinal.Focus()
        End If
    End Sub
#End Region
#Region "Comprobacions TextBox"

    ''' <summary>
    ''' Typing the name of a listed exercici locks the name and loads its dates for editing. Any
    ''' other name stays editable as a new one.
    ''' </summary>
    Private Sub TxtNomExercici_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNomExercici.LostFocus
        If String.IsNullOrEmpty(TxtNomExercici.Text) Then
            TxtNomExercici.ReadOnly = False
            Exit Sub
        End If
        If EsExercici(TxtNomExercici.Text) Then
            TxtNomExercici.ReadOnly = True
            CarregarDades(TxtNomExercici.Text)
        Else
            TxtNomExercici.ReadOnly = False
            NomNouExercici = TxtNomExercici.Text
        End If
    End Sub
#End Region
#Region "Boto Guarda Nou"

    Private Sub BTGuardaNouExercici_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTGuardaNouExercici.Click, TBTGuardar.Click
        guardar()
    End Sub
    ''' <summary>
    ''' Single save path for the toolbar, the save button, Ctrl+S and Iniciar. In closing mode it
    ''' first requires the configured accounts. An existing name is then updated. A new name is
    ''' validated, its data are duplicated from the current exercici and a row is added, and
    ''' guardarExercici saves the grid table. Afterwards normal mode may kill the process, and
    ''' closing mode closes the form.
    ''' </summary>
    Private Sub guardar()
        Dim MostraMsg As Integer = 0

        PRellotge.Visible = True
        PRellotge.Refresh()

        ' Multi-currency companies need the exchange gain/loss account, so a zero or an error
        ' reading it stops the save. An error in GetIsMultiMoneda itself is ignored and the check
        ' is skipped.
        If EsTancament Then
            Try
                If rutines.GetIsMultiMoneda Then
                    Try
                        If rutines.getComptePDC = 0 Then
                            PRellotge.Visible = False
                            PRellotge.Refresh()
                            MsgBox("S'ha de configurar el compte de pèrdues i guanys de canvi")
                            Exit Sub
                        End If

                    Catch ex As Exception
                        PRellotge.Visible = False
                        PRellotge.Refresh()
                        MsgBox("S'ha de configurar el compte de pèrdues i guanys de canvi")
                        Exit Sub
                    End Try
                End If

            Catch ex As Exception

            End Try


            ' The result account is mandatory in closing mode. EsPare, with messages on, rejects a
            ' parent or unknown account, and an accepted one is written to configuracio before any
            ' exercici is touched.
            If Not String.IsNullOrEmpty(TxtCompteResultat.Text.Replace(" ", "").Replace(".", "")) Then
                If EsPare(Me.TxtCompteResultat.Text.Replace(" ", "").Replace(".", ""), True) Then
                    Exit Sub
                End If
                con.ExecutaInsert("Update configuracio set comptesresultat=" & TxtCompteResultat.Text.Replace(" ", "").Replace(".", "").Replace(",", "") & " Where idempresa=" & GVIdEmpresa)

            Else
                PRellotge.Visible = False
                PRellotge.Refresh()
                MsgBox("S'ha de configurar el compte de pèrdues i guanys")
                Exit Sub
            End If
        End If

        Dim TeLletres As Boolean
        Dim DuplicacioDades As DuplicacioDades
        If String.IsNullOrEmpty(TxtNomExercici.Text) Then
            TeLletres = False
        ElseIf Trim(TxtNomExercici.Text) > "" Then
            TeLletres = True
        Else
            TeLletres = False
        End If
        If TeLletres Then    'Si Tinc Algo
            ' In closing mode an existing exercici is simply chosen: ExTanca is set and Close is
            ' requested, and execution still continues into the update below.
            If EsExercici(TxtNomExercici.Text) Then     'Si Existeix --> Actualitzar
                If EsTancament Then
                    ExTanca = TxtNomExercici.Text
                    Tancament.NomExerciciNouT = ExTanca
                    Me.Close()
                End If
                ' On failure Missatge holds the reason, set by the date checks or by the caught
                ' exception. On success the row is saved and the chosen name is recorded.
                If Not ActualitzarExercici(TxtNomExercici.Text) Then
                    MsgBox(Missatge)
                Else
                    If guardarExercici() Then
                        ExTanca = TxtNomExercici.Text
                        Tancament.NomExerciciNouT = ExTanca
                        If Not EsTancament Then
                            MsgBox("Exercici actualitzat correctament. Al finalitzar el procès es tancarà l'aplicació.")
                        End If

                    End If
                End If
            Else        'Si Es Nou --> Crear
                ' Dates go through yyyy/MM/dd strings to drop the time part. Both checks must
                ' pass; each tests its date against the latest end and the earliest start of the
                ' listed exercicis.
                If VerificarDataInici(CDate(DataInici.Value.ToString("yyyy/MM/dd")), CDate(DataFinal.Value.ToString("yyyy/MM/dd"))) And VerificarDataFinal(CDate(DataInici.Value.ToString("yyyy/MM/dd")), CDate(DataFinal.Value.ToString("yyyy/MM/dd"))) Then
                    ' Checks against the unfiltered list: a new exercici with the same dates as a
                    ' stored one, or with a name already used, is dropped silently. This matters
                    ' in closing mode, where the grid hides earlier and closed exercicis.
                    If dsTemp.Exercicis.Select("DataInici='" & DataInici.Value.ToString("yyyy/MM/dd") & "' AND  DataFinal='" & DataFinal.Value.ToString("yyyy/MM/dd") & "'", "").Length > 0 Then
                        PRellotge.Visible = False
                        PRellotge.Refresh()
                        Exit Sub
                    End If
                    If dsTemp.Exercicis.Select("NomExercici='" & TxtNomExercici.Text & "'", "").Length > 0 Then
                        PRellotge.Visible = False
                        PRellotge.Refresh()
                        Exit Sub
                    End If

                    ' The data of ExerciciActual are copied under the new name before the exercici
                    ' row is added and saved.
                    DuplicacioDades = New DuplicacioDades(con, ExerciciActual, IdEmpresa, TxtNomExercici.Text)
                    DuplicacioDades.DuplicarFitxers()
                    DuplicacioDades.GuardarFitxersDuplicats()
                    AfegirLinia()
                    If guardarExercici() Then
                        ExTanca = TxtNomExercici.Text
                        Tancament.NomExerciciNouT = TxtNomExercici.Text
                        If Not EsTancament Then
                            ' Outside closing mode the grid holds every exercici, so one row means
                            ' this is the company's only exercici, and configuracio then takes its
                            ' dates.
                            If DsGralExercicis.Exercicis.Rows.Count = 1 Then
                                Try
                                    con.ExecutaInsert("Update configuracio Set IniExercici='" & CDate(DsGralExercicis.Exercicis.Rows(0).Item("DataInici")).ToString("yyyy/MM/dd") & "',FiExercici='" & CDate(DsGralExercicis.Exercicis.Rows(0).Item("DataFinal")).ToString("yyyy/MM/dd") & "' Where IdEmpresa=" & GVIdEmpresa)

                                Catch ex As Exception

                                End Try
                            End If
                        End If
                        If Not EsTancament Then
                            MsgBox("Exercici creat correctament.")
                            RaiseEvent ExerciciCreat()
                        End If
                    End If
                Else
                    PRellotge.Visible = False
                    PRellotge.Refresh()
                    MsgBox("No s'ha pogut guardar l'exercici: " & Missatge)
                    Exit Sub
                End If
            End If

        Else
            MsgBox("El nom de l'exercici és obligatori.")
            Exit Sub
        End If
        PRellotge.Visible = False
        PRellotge.Refresh()
        OmplirExercicisTemporals()
        ' Kill ends the process at once, so the natejarTot and Close below run only when
        ' TancarAplicacio is False or Kill throws.
        If Not EsTancament Then
            Try
                If TancarAplicacio Then
                    System.Diagnostics.Process.GetCurrentProcess.Kill()
                End If
            Catch ex As Exception

            End Try
        Else
            ' Closing mode always ends here, and FormClosing derives the DialogResult from
            ' ExTanca.
            Me.Close()
            Exit Sub

        End If
        natejarTot()
        Try

            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

#End Region
#Region "Esborrar Exercici"
    ''' <summary>
    ''' Deletion requires the UsrValidacio dialog to return OK. If the exercici has entries in
    ''' major, the user must confirm, with No as the default. A company backup is first exported to
    ''' XML in EmpSuprimides, and a failed export asks whether to go on. BorrarExercici then asks
    ''' again and deletes, and guardarExercici commits the row deletion; declining that last
    ''' question leaves no changes and shows the failure message.
    ''' </summary>
    Private Sub TbTBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbTBorrar.Click
        Dim MostraMsg As Integer = 0
        If Validacio.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Refresh()
            If Not String.IsNullOrEmpty(TxtNomExercici.Text) Then
                If TeMoviment(TxtNomExercici.Text) Then
                    MostraMsg = MsgBox("Aquest exercici té moviments, si continua s'esborraran les operacions i fitxers associats.", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Manteniment exercicis")
                Else
                    MostraMsg = MsgBoxResult.Yes
                End If
                If MostraMsg = MsgBoxResult.Yes Then
                    Me.Cursor = Cursors.WaitCursor
                    ' Forces EsExercici in BorrarExercici to consult the grid table, even if the
                    ' grid was empty when loaded.
                    SiONoDuplicacio = True
                    Try
                        If Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\EmpSuprimides") Then
                            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\EmpSuprimides")
                        End If

                        Dim exporta As Importacio.ExportarEmpresa = New Importacio.ExportarEmpresa(con)
                        ' The file name joins company name, user id and the current time with /, :
                        ' and \ removed, so it differs from second to second. The timestamp text
                        ' depends on the current culture.
                        If Not exporta.exportarOk(My.Application.Info.DirectoryPath & "\EmpSuprimides\" & NomEmpresa & GVIdUsuari.ToString & Date.Now.ToString.Replace("/", "").Replace(":", "").Replace("\", "") & ".XML", GVIdEmpresa) Then

                            Me.Cursor = Cursors.Default

                            If MsgBox("Error (1001). S'ha produït un error al intentar generar una còpia automàtica de seguretat, abans d'eliminar l'exercici. " & vbCrLf & "Desitja continiuar amb l'eliminació de l'exercici?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Error") = MsgBoxResult.No Then
                                Exit Sub
                            End If

                        End If
                        exporta = Nothing

                    Catch ex As Exception
                        Me.Cursor = Cursors.Default

                        If MsgBox("Error (1000). S'ha produït un error al intentar generar una còpia automàtica de seguretat, abans d'eliminar l'exercici. " & vbCrLf & "Desitja continiuar amb l'eliminació de l'exercici?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Error") = MsgBoxResult.No Then
                            Exit Sub
                        End If

                    End Try

                    BorrarExercici()
                    If guardarExercici() = False Then
                        Me.Cursor = Cursors.Default
                        MsgBox("No s'ha pogut eliminar l'exercici.")
                    Else
                        If Not EsTancament Then

                            Try
                                Me.Cursor = Cursors.Default
                                MsgBox("Exercici eliminat correctament.")
                                If TancarAplicacio Then
                                    System.Diagnostics.Process.GetCurrentProcess.Kill()
                                Else
                                    ' BorrarExercici does not clear the name box, so it still
                                    ' holds the deleted name here.
                                    If TxtNomExercici.Text = GVNomExercici Then
                                        RaiseEvent ExerciciActualEsborrat()
                                    Else
                                        RaiseEvent ExerciciEsborrat()
                                    End If


                                End If

                            Catch ex As Exception

                            End Try
                        Else
                        End If

                    End If
                End If
                natejarTot()
            Else
                MsgBox("No hi ha cap exercici seleccionat per poder eliminar.", MsgBoxStyle.OkOnly, "Atenció")
            End If
        End If
    End Sub
#End Region
#Region "Click grid"

    ''' <summary>
    ''' Clicking a header gives RowIndex -1, and the resulting exception is swallowed.
    ''' </summary>
    Private Sub DGVExercicis_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVExercicis.CellClick
        Try
            TxtNomExercici.Text = DGVExercicis.Rows(e.RowIndex).Cells("NomExerciciColumn").Value
            CarregarDades(TxtNomExercici.Text)
        Catch ex As Exception

        End Try

    End Sub

#End Region
#Region "Boto Nou"
    Private Sub TBTNou_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBTNou.Click
        natejarTot()
    End Sub
#End Region
#Region "CarregarDades"
    ''' <summary>
    ''' Loads a listed exercici by name from the grid table. Its dates become the baseline FechaIni
    ''' and FechaFi used when the exercici is later updated. Outside closing mode a closed exercici
    ''' is shown in red and made read-only. An unknown name gives an empty Select result; indexing
    ''' it throws, and the Catch leaves the previous dates with the name box already read-only.
    ''' </summary>
    Private Sub CarregarDades(ByVal Nom As String)
        Dim I As Integer = 0
        If Not String.IsNullOrEmpty(Nom) Then
            Try
                TxtNomExercici.ReadOnly = True
                DataInici.Value = DsGralExercicis.Exercicis.Select("NomExercici='" & Nom & "'", "")(I).Item("DataInici")
                DataFinal.Value = DsGralExercicis.Exercicis.Select("NomExercici='" & Nom & "'", "")(I).Item("DataFinal")
                FechaIni = DataInici.Value
                FechaFi = DataFinal.Value
                lEstat.Visible = False
                If Me.EsTancament = False Then
                    Dim estat As String = DsGralExercicis.Exercicis.Select("NomExercici='" & Nom & "'", "")(I).Item("EstatExercici")

                    If estat = "Obert" Then
                        lEstat.ForeColor = Color.Green
                        lEstat.Text = "Exercici Obert"
                        lEstat.Visible = True
                        habilitaEdicio(True)
                    ElseIf estat = "Tancat" Then
                        lEstat.ForeColor = Color.Red
                        lEstat.Text = "Exercici Tancat"
                        lEstat.Visible = True
                        habilitaEdicio(False)
                    Else
                        lEstat.Visible = False
                    End If
                Else
                    habilitaEdicio(True)
                End If
            Catch ex As Exception

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Enables or locks every control that could change or delete the loaded exercici.
    ''' </summary>
    Private Sub habilitaEdicio(ByVal enable As Boolean)
        TxtNomExercici.ReadOnly = Not enable
        DataInici.Enabled = enable
        DataFinal.Enabled = enable
        BTGuardaNouExercici.Enabled = enable
        TBTGuardar.Enabled = enable
        TbTBorrar.Enabled = enable

    End Sub
#End Region
#Region "Consultes bbdd i datasets"
    ''' <summary>
    ''' Builds a new adapter and command builder for the given query and fills the grid table,
    ''' adding rows to whatever it already holds. Returns True only when at least one row was read.
    ''' </summary>
    Private Function OmplirDSGridExercici(ByVal TxtSql As String) As Boolean
        Dim Resultat As Boolean = False
        Try
            DtExercici = New MySqlDataAdapter(TxtSql, con.myCon)
            CbExercici = New MySqlCommandBuilder(DtExercici)

            Resultat = (DtExercici.Fill(DsGralExercicis, "Exercicis") > 0)
            ' Mono's grid keeps the rows it bound while the table was empty, so it is bound again
            ' to the filled table.
            DGVExercicis.DataSource = New BindingSource(DsGralExercicis, "Exercicis")
            DGVExercicis.DataMember = ""
        Catch ex As Exception
            Resultat = False
        End Try
        Return Resultat
    End Function

    ''' <summary>
    ''' Refreshes dsTemp.Exercicis with every exercici of the company, ignoring the mode filter,
    ''' with constraint checking off during the fill.
    ''' </summary>
    Private Function OmplirExercicisTemporals() As Boolean
        Dim Resultat As Boolean = False
        Dim DtExerciciTemp As MySqlDataAdapter
        Try
            dsTemp.EnforceConstraints = False
            DtExerciciTemp = New MySqlDataAdapter("Select * From exercicis Where Idempresa=" & GVIdEmpresa, con.myCon)
            Resultat = (DtExerciciTemp.Fill(dsTemp, "Exercicis") > 0)

        Catch ex As Exception
            Resultat = False
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Empties and refills dsTemp.PlaCompte for the current exercici and company. FiltreC is pasted
    ''' before the parenthesised condition, so it must be empty or end with AND. For example, a
    ''' prefix 43 gives Where cast(Compte as char) LIKE '43%'AND (NomExercici=... and
    ''' idEmpresa=...). Returns True when accounts were read.
    ''' </summary>
    Private Function omplirDScomptes(ByVal FiltreC As String) As Boolean
        Dim Resultat As Boolean = False
        Dim DtAjudaCompte As MySqlDataAdapter
        Cursor.Current = Cursors.WaitCursor
        dsTemp.PlaCompte.Clear()
        Try
            dsTemp.EnforceConstraints = False
            DtAjudaCompte = New MySqlDataAdapter("Select * From placompte Where " & FiltreC & " (NomExercici='" & GVNomExercici & "' and idEmpresa=" & GVIdEmpresa & ")", con.myCon)
            Resultat = (DtAjudaCompte.Fill(dsTemp, "PlaCompte") > 0)

        Catch ex As Exception
            Resultat = False
        End Try
        Cursor.Current = Cursors.Default
        Return Resultat
    End Function
    ''' <summary>
    ''' Appends the new exercici to the grid table by column position: Nothing first, then company,
    ''' dates as yyyy/MM/dd text, state Obert, type Complert and name. A failure only sets Missatge;
    ''' guardar goes on to guardarExercici regardless.
    ''' </summary>
    Private Sub AfegirLinia()
        Try
            DsGralExercicis.Exercicis.Rows.Add(Nothing, IdEmpresa, DataInici.Value.ToString("yyyy/MM/dd"), DataFinal.Value.ToString("yyyy/MM/dd"), "Obert", "Complert", TxtNomExercici.Text).EndEdit()
        Catch ex As Exception
            Missatge = "No es pot afegir el registre, error: " & ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Marks the grid row Deleted, to be written later by guardarExercici, and deletes the
    ''' exercici's data from the related tables straight away, with the name escaped. The first five
    ''' deletes are unguarded, so an exception there leaves the method; the later ones ignore
    ''' errors. When dsTemp lists exactly one exercici, the company-wide venciment and
    ''' amortitzacions data are removed too.
    ''' </summary>
    Private Sub BorrarExercici()
        Dim MostraMissatge As Integer = 0
        If EsExercici(TxtNomExercici.Text) Then
            MostraMissatge = MsgBox("S' eliminarà l'exercici " & TxtNomExercici.Text & " de l'empresa " & NomEmpresa & "." & vbCrLf & "Vol continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, "Atenció")
            If MostraMissatge = MsgBoxResult.Yes Then
                DsGralExercicis.Exercicis.Select("NomExercici='" & TxtNomExercici.Text & "'", "")(0).Delete()

                Dim nomSql As String = MySqlHelper.EscapeString(TxtNomExercici.Text)
                con.ExecutaInsert("Delete From moneda Where idEmpresa=" & IdEmpresa & " and NomExercici='" & nomSql & "'")
                con.ExecutaInsert("Delete From major Where idEmpresa=" & IdEmpresa & " and NomExercici='" & nomSql & "'")
                con.ExecutaInsert("Delete From fitxersoperacions Where idEmpresa=" & IdEmpresa & " and NomExercici='" & nomSql & "'")
                con.ExecutaInsert("Delete From concepte Where idEmpresa=" & IdEmpresa & " and NomExercici='" & nomSql & "'")
                con.ExecutaInsert("Delete From placompte Where idEmpresa=" & IdEmpresa & " and NomExercici='" & nomSql & "'")
                Try
                    con.ExecutaInsert("Delete From balancactiupassiu Where idEmpresa=" & IdEmpresa & " and NomExercici='" & nomSql & "'")
                Catch ex As Exception

                End Try
                Try
                    con.ExecutaInsert("Delete From balancap7 Where idEmpresa=" & IdEmpresa & " and NomExercici='" & nomSql & "'")
                Catch ex As Exception

                End Try
                Try
                    con.ExecutaInsert("Delete From balancap8 Where idEmpresa=" & IdEmpresa & " and NomExercici='" & nomSql & "'")
                Catch ex As Exception

                End Try
                Try
                    con.ExecutaInsert("Delete From balancap9 Where idEmpresa=" & IdEmpresa & " and NomExercici='" & nomSql & "'")
                Catch ex As Exception

                End Try
                Try
                    con.ExecutaInsert("Delete From pressupost Where idEmpresa=" & IdEmpresa & " and NomExercici='" & nomSql & "'")
                Catch ex As Exception

                End Try
                Try
                    ' dsTemp is only refreshed at the end, so a count of one still includes the
                    ' exercici being deleted.
                    If dsTemp.Exercicis.Rows.Count = 1 Then
                        con.ExecutaInsert("Delete From venciment Where IdEmpresa=" & IdEmpresa)
                        con.ExecutaInsert("Delete From amortitzacions Where idEmpresa=" & IdEmpresa)
                        con.ExecutaInsert("Delete From marcaamortitzacions Where idEmpresa=" & IdEmpresa)
                    End If
                Catch ex As Exception

                End Try

            End If
        Else
            MsgBox("Exercici inexistent.")
        End If
        OmplirExercicisTemporals()
    End Sub

    ''' <summary>
    ''' Writes the added, modified and deleted rows of the grid table through the command builder's
    ''' commands, then accepts them. When the edited name is the current exercici, configuracio
    ''' takes the picker dates. With no pending changes it returns False, which callers treat as
    ''' nothing saved.
    ''' </summary>
    Private Function guardarExercici() As Boolean
        Dim Resultat As Boolean = False
        Try
            If DsGralExercicis.HasChanges Then

                DtExercici.Update(DsGralExercicis, "Exercicis")
                DsGralExercicis.Exercicis.AcceptChanges()
                If TxtNomExercici.Text = GVNomExercici Then con.ExecutaInsert("Update configuracio Set IniExercici='" & DataInici.Value.ToString("yyyy/MM/dd") & "',FiExercici='" & DataFinal.Value.ToString("yyyy/MM/dd") & "' Where IdEmpresa=" & GVIdEmpresa)
                ' A modal dialog (closing mode) gets its result in FormClosing, from ExTanca; Mono closes
                ' it as soon as DialogResult is set, before ExTanca is.
                If Not Modal Then DialogResult = Windows.Forms.DialogResult.Yes
                Resultat = True
            End If
        Catch ex As Exception
            Resultat = False
        End Try
        Return Resultat
    End Function

#End Region
#Region "Altres Comprobacions"
    ''' <summary>
    ''' Both date checks must pass. The row then gets the picker dates and, whatever its state
    ''' before, Obert and Complert, so saving a closed exercici reopens it.
    ''' </summary>
    Private Function ActualitzarExercici(ByVal nom As String) As Boolean
        Dim Resultat As Boolean = False
        Try
            If verificarDataIniciAct(DataInici.Value.ToString("yyyy/MM/dd"), DataFinal.Value.ToString("yyyy/MM/dd"), nom) And verificarDataFinalAct(DataInici.Value.ToString("yyyy/MM/dd"), DataFinal.Value.ToString("yyyy/MM/dd"), nom) Then
                DsGralExercicis.Exercicis.Select("NomExercici='" & nom & "'", "")(0).Item("DataInici") = DataInici.Value.ToString("yyyy/MM/dd")
                DsGralExercicis.Exercicis.Select("NomExercici='" & nom & "'", "")(0).Item("DataFinal") = DataFinal.Value.ToString("yyyy/MM/dd")
                DsGralExercicis.Exercicis.Select("NomExercici='" & nom & "'", "")(0).Item("EstatExercici") = "Obert"
                DsGralExercicis.Exercicis.Select("NomExercici='" & nom & "'", "")(0).Item("Tipus") = "Complert"
                DsGralExercicis.Exercicis.Select("NomExercici='" & nom & "'", "")(0).EndEdit()
                Resultat = True
            Else
                Resultat = False
            End If
        Catch ex As Exception
            Resultat = False
            Missatge = "Error Actualitzant exercici." & ex.Message

        End Try
        Return Resultat
    End Function

    ''' <summary>
    ''' Looks only in the grid table, which in closing mode holds just the later open exercicis.
    ''' There, an earlier or closed name is treated as new and is then stopped by the dsTemp name
    ''' check in guardar.
    ''' </summary>
    Private Function EsExercici(ByVal nom As String) As Boolean
        Dim Resultat As Boolean = False
        If SiONoDuplicacio Then
            Resultat = DsGralExercicis.Exercicis.Select("NomExercici='" & nom & "'", "").Length > 0
        End If
        Return Resultat
    End Function

    ''' <summary>
    ''' Dates are compared as yyyy/MM/dd text, whose order matches calendar order. A start is
    ''' accepted when it is after the latest listed end or before the earliest listed start; it is
    ''' rejected when it equals the latest end or falls in between. With an empty grid the
    ''' unfiltered dsTemp list is used and only a start after its latest end passes. With no
    ''' exercicis at all, any start passes.
    ''' </summary>
    Private Function VerificarDataInici(ByVal dtIni As Date, ByVal dtFinal As Date) As Boolean
        Dim Resultat As Boolean = False
        If dtIni.ToString("yyyy/MM/dd") < dtFinal.ToString("yyyy/MM/dd") Then
            If DsGralExercicis.Exercicis.Rows.Count > 0 Then
                If DsGralExercicis.Exercicis.Compute("MAX(DataFinal)", "") < dtIni.ToString("yyyy/MM/dd") Then
                    Resultat = True
                ElseIf DsGralExercicis.Exercicis.Compute("MAX(DataFinal)", "") = dtIni.ToString("yyyy/MM/dd") Then
                    Resultat = False
                    Missatge = "La dates no poden estar entre dates d'un exercici ja creat o ser inferiors o iguals els exercicis creats."
                ElseIf DsGralExercicis.Exercicis.Compute("MIN(DataInici)", "") > dtIni.ToString("yyyy/MM/dd") Then
                    Resultat = True
                Else
                    Resultat = False
                    Missatge = "La dates no poden estar entre dates d'un exercici ja creat o ser inferiors o iguals els exercicis creats."
                End If
            Else
                If dsTemp.Exercicis.Rows.Count > 0 Then
                    If dsTemp.Exercicis.Compute("MAX(DataFinal)", "") < dtIni.ToString("yyyy/MM/dd") Then
                        Resultat = True
                    ElseIf dsTemp.Exercicis.Compute("MAX(DataFinal)", "") = dtIni.ToString("yyyy/MM/dd") Then
                        Resultat = False
                        Missatge = "La dates no poden estar entre dates d'un exercici ja creat o ser inferiors o iguals els exercicis creats."
                    Else
                        Resultat = False
                        Missatge = "La dates no poden estar entre dates d'un exercici ja creat o ser inferiors o iguals els exercicis creats."
                    End If
                Else
                    Resultat = True
                End If
            End If
        Else
            Resultat = False
            Missatge = "La data inicial ha de ser més petita que la final."
        End If
        Return Resultat
    End Function

    ''' <summary>
    ''' Same rules as VerificarDataInici, applied to the end date. With one exercici covering year
    ''' Y, a new one covering year Y+1 passes both checks, while one ending on the last day of Y
    ''' fails here.
    ''' </summary>
    Private Function VerificarDataFinal(ByVal dtIni As Date, ByVal dtFinal As Date) As Boolean
        Dim Resultat As Boolean = False
        If dtIni.ToString("yyyy/MM/dd") < dtFinal.ToString("yyyy/MM/dd") Then
            If DsGralExercicis.Exercicis.Rows.Count > 0 Then
                If DsGralExercicis.Exercicis.Compute("MAX(DataFinal)", "") < dtFinal.ToString("yyyy/MM/dd") Then
                    Resultat = True
                ElseIf DsGralExercicis.Exercicis.Compute("MAX(DataFinal)", "") = dtFinal.ToString("yyyy/MM/dd") Then
                    Resultat = False
                    Missatge = "La dates no poden estar entre dates d'un exercici ja creat o ser inferiors o iguals els exercicis creats."
                ElseIf DsGralExercicis.Exercicis.Compute("MIN(DataInici)", "") > dtFinal.ToString("yyyy/MM/dd") Then
                    Resultat = True
                Else
                    Resultat = False
                    Missatge = "La dates no poden estar entre dates d'un exercici ja creat o ser inferiors o iguals els exercicis creats."
                End If
            Else
                If dsTemp.Exercicis.Rows.Count > 0 Then
                    If dsTemp.Exercicis.Compute("MAX(DataFinal)", "") < dtFinal.ToString("yyyy/MM/dd") Then
                        Resultat = True
                    ElseIf dsTemp.Exercicis.Compute("MAX(DataFinal)", "") = dtFinal.ToString("yyyy/MM/dd") Then
                        Resultat = False
                        Missatge = "La dates no poden estar entre dates d'un exercici ja creat o ser inferiors o iguals els exercicis creats."
                    Else
                        Resultat = False
                        Missatge = "La dates no poden estar entre dates d'un exercici ja creat o ser inferiors o iguals els exercicis creats."
                    End If
                Else
                    Resultat = True
                End If
            End If
        Else
            Resultat = False
            Missatge = "La data final ha de ser més gran que la incial."
        End If
        Return Resultat
    End Function

    ''' <summary>
    ''' True when major holds any entry for the exercici. It is found with a parameterised query
    ''' into a local dataset that hides the dsTemp field, and a query error counts as no entries.
    ''' </summary>
    Private Function TeMoviment(ByVal nom As String) As Boolean
        Dim Resultat As Boolean = False
        Dim dsTemp As New DatasetGral
        Dim DtMajorTemp As MySqlDataAdapter
        Try
            DtMajorTemp = New MySqlDataAdapter("Select * From major Where IdEmpresa=" & IdEmpresa & " And NomExercici=@nom", con.myCon)
            DtMajorTemp.SelectCommand.Parameters.AddWithValue("@nom", nom)
            If DtMajorTemp.Fill(dsTemp, "Major") > 0 Then
                Resultat = True
            Else
                Resultat = False
            End If
        Catch ex As Exception
            Resultat = False
        End Try
        Return Resultat
    End Function

    ''' <summary>
    ''' Validates an edited start against the stored baseline. Keeping the start is always allowed.
    ''' Moving it later while staying before the original end, without extending the end, is
    ''' refused. Otherwise the start must not fall inside another exercici. It then passes unless it
    ''' lies exactly on the latest listed end, which returns False without setting Missatge.
    ''' </summary>
    Private Function verificarDataIniciAct(ByVal dtini As Date, ByVal dtfi As Date, ByVal nom As String) As Boolean
        Dim HiHaMoviment As Boolean
        Dim Resultat As Boolean = False
        HiHaMoviment = False
        If dtini.ToString("yyyy/MM/dd") < dtfi.ToString("yyyy/MM/dd") Then
            If dtini.ToString("yyyy/MM/dd") = FechaIni.ToString("yyyy/MM/dd") Then
                Return True
            ElseIf dtini.ToString("yyyy/MM/dd") > FechaIni.ToString("yyyy/MM/dd") And dtini.ToString("yyyy/MM/dd") < FechaFi.ToString("yyyy/MM/dd") And FechaFi.ToString("yyyy/MM/dd") >= dtfi.ToString("yyyy/MM/dd") Then
                Missatge = "La data inicial no pot ser mes gran que la que hi havia incialment a l'exericici en la seva creació."
                Return False
            Else
                If DsGralExercicis.Exercicis.Select("NomExercici<>'" & nom & "' And DataInici>'" & dtini.ToString("yyyy/MM/dd") & "'", "").Length > 0 Then
                    For Each dr As DataRow In DsGralExercicis.Exercicis.Select("NomExercici<>'" & nom & "' And DataInici>'" & dtini.ToString("yyyy/MM/dd") & "'", "")
                        If TeMoviment(dr.Item("NomExercici")) Then
                            Resultat = False
                            HiHaMoviment = True
                            Exit For
                        End If
                        HiHaMoviment = False
                    Next
                End If
                If DsGralExercicis.Exercicis.Select("NomExercici<>'" & nom & "' And DataInici<='" & dtini.ToString("yyyy/MM/dd") & "' And DataFinal>='" & dtini.ToString("yyyy/MM/dd") & "'", "").Length > 0 Or DsGralExercicis.Exercicis.Select("NomExercici<>'" & nom & "' And DataInici>='" & dtini.ToString("yyyy/MM/dd") & "' And DataFinal<='" & dtini.ToString("yyyy/MM/dd") & "'", "").Length > 0 Then
                    Missatge = "Les dates d'un exercici no poden estar entre les dates d'un altre exercici."
                    Return False
                ElseIf DsGralExercicis.Exercicis.Compute("Max(DataFinal)", "") < dtini.ToString("yyyy/MM/dd") Then
                    Return True
                ElseIf DsGralExercicis.Exercicis.Compute("Max(DataFinal)", "") = dtini.ToString("yyyy/MM/dd") Then
                    Return False
                Else
                    Return True
                End If
            End If
        Else
            Missatge = "La data final ha de ser més gran que la inicial."
            Return Resultat
        End If
    End Function

    ''' <summary>
    ''' Validates an edited end against the baseline FechaFi: an unchanged end passes and an earlier
    ''' one is refused. A later end is refused when it lands inside another exercici, for example
    ''' extending year Y into Y+1 when Y+1 already exists; otherwise it passes.
    ''' </summary>
    Private Function verificarDataFinalAct(ByVal dtini As Date, ByVal dtfi As Date, ByVal nom As String) As Boolean
        Dim HiHaMoviment As Boolean
        HiHaMoviment = False
        Dim Resultat As Boolean = False
        If dtini.ToString("yyyy/MM/dd") < dtfi.ToString("yyyy/MM/dd") Then
            If dtfi.ToString("yyyy/MM/dd") = FechaFi.ToString("yyyy/MM/dd") Then
                Return True
            ElseIf dtfi.ToString("yyyy/MM/dd") < FechaFi.ToString("yyyy/MM/dd") Then
                Missatge = "La data final no pot ser més petita que la que hi havia en la creació d'aquest exercici."
                Return False
            Else
                If DsGralExercicis.Exercicis.Select("NomExercici<>'" & nom & "' And DataFinal>'" & dtfi.ToString("yyyy/MM/dd") & "'", "").Length > 0 Then
                    For Each dr As DataRow In DsGralExercicis.Exercicis.Select("NomExercici<>'" & nom & "' And DataFinal>'" & dtfi.ToString("yyyy/MM/dd") & "'", "")
                        If TeMoviment(dr.Item("NomExercici")) Then
                            Resultat = False
                            HiHaMoviment = True
                            Exit For
                        End If
                        HiHaMoviment = False
                    Next
                End If
                If DsGralExercicis.Exercicis.Select("NomExercici<>'" & nom & "' And DataInici<='" & dtfi.ToString("yyyy/MM/dd") & "' And DataFinal>='" & dtfi.ToString("yyyy/MM/dd") & "'", "").Length > 0 Then
                    Missatge = "Les dates d'un exercici no poden estar entre les dates d'un altre exercici."
                    Return False
                ElseIf DsGralExercicis.Exercicis.Compute("Max(DataFinal)", "") < dtfi.ToString("yyyy/MM/dd") Then
                    Return True
                ElseIf DsGralExercicis.Exercicis.Compute("Max(DataFinal)", "") = dtfi.ToString("yyyy/MM/dd") Then
                    Return False
                Else
                    Return True
                End If
            End If
        Else
            Missatge = "La data final ha de ser més gran que la inicial."
            Return Resultat
        End If
    End Function

#End Region
#Region "Neteja TextBox"
    ''' <summary>
    ''' Resets the form for a new entry. SiONoDuplicacio is recomputed from the grid table, so name
    ''' lookups resume after a deletion.
    ''' </summary>
    Private Sub natejarTot()
        'vacia text box
        TxtNomExercici.Text = ""
        NomNouExercici = ""
        SiONoDuplicacio = DsGralExercicis.Exercicis.Rows.Count > 0
        Missatge = ""
        'torna a les fechar per defecte
        DataInici.Value = DateTime.Today
        DataFinal.Value = DateTime.Today
        'habilita el camp per poder escriur.
        TxtNomExercici.ReadOnly = False
        PRellotge.Visible = False

        lEstat.Visible = False
        habilitaEdicio(True)

    End Sub
#End Region
#Region "es Pare"
    ''' <summary>
    ''' Returns True when the account cannot be used as the result account: it exists in the current
    ''' exercici's plan and another account names it as compteSuperior, or it does not exist at all.
    ''' Only an existing last-level account returns False, and a query error also returns False.
    ''' Callers save only on False. ComptePare goes into the SQL as a bare number.
    ''' </summary>
    Private Function EsPare(ByVal ComptePare As String, ByVal mostrarMissatge As Boolean) As Boolean
        Dim Resultat As Boolean = False
        Try
            If con.Existeix("Select * from placompte Where (idempresa=" & GVIdEmpresa & " AND nomexercici='" & GVNomExercici & "') and compte=" & ComptePare) Then
                If con.Existeix("Select * from placompte Where (idempresa=" & GVIdEmpresa & " AND nomexercici='" & GVNomExercici & "') and compteSuperior=" & ComptePare) Then
                    If mostrarMissatge Then
                        MsgBox("El compte ha de ser d'últim nivell.")

                    End If
                    Resultat = True
                Else
                    Resultat = False
                End If
            Else
                Resultat = True
                If mostrarMissatge Then
                    MsgBox("Aquest compte no existeix en el pla comptable.")

                End If
            End If
        Catch ex As Exception
            Resultat = False
        End Try
        Return Resultat
    End Function
#End Region
#Region "Ajuda"
    ''' <summary>
    ''' Opens the reference text for the mode in use.
    ''' </summary>
    Private Sub TBTAjudaRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTAjudaRef.Click
        Try
            If EsTancament Then
                Dim AjudRef As New ReferenciaAplicacio("Tancament.rtf")
                AjudRef.ShowDialog()
            Else

                Dim AjudRef As New ReferenciaAplicacio("Exercicis.rtf")
                AjudRef.ShowDialog()

            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region
#Region "Compte Resultat"
    ''' <summary>
    ''' Letters and symbols have their key character replaced. Digits and punctuation pass,
    ''' including the dot shorthand that afegirZeros expands. A space opens the account helper
    ''' instead of being typed.
    ''' </summary>
    Private Sub TxtCompteResultat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCompteResultat.KeyPress
        If Char.IsLetter(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Then
            e.KeyChar = ""
        End If
        If e.KeyChar = " " Then
            e.KeyChar = ""
            AjudaCompte()
        End If
    End Sub

    ''' <summary>
    ''' Expands the dot shorthand, then checks a non-zero account against the plan of the current
    ''' exercici. A prefix fetch followed by an exact match fills the designation; an unknown
    ''' account is reset to 0 with a message. The handler assumes the sender is a G2MaskedTextBox.
    ''' </summary>
    Private Sub TxtCompteResultat_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCompteResultat.LostFocus
        If TxtCompteResultat.Text.Contains(".") Then
            afegirZeros()
        End If


        If Not String.IsNullOrEmpty((DirectCast(sender, G2MaskedTextBox).Text.Replace(" ", ""))) Then
            If DirectCast(sender, G2MaskedTextBox).Text.Replace(" ", "") > 0 Then
                Try
                    omplirDScomptes(" cast(Compte as char) LIKE '" & DirectCast(sender, G2MaskedTextBox).Text.Replace(" ", "") & "%'AND ")
                    If dsTemp.PlaCompte.Select("Compte=" & DirectCast(sender, G2MaskedTextBox).Text, "").Length > 0 Then
                        'S'ha encontrat el compte, l'ompliem, i actualitzem variables

                        Try


                            Select Case DirectCast(sender, G2MaskedTextBox).Name.ToLower
                                Case "txtcompteresultat"
                                    TxtDescCompteResultat.Text = dsTemp.PlaCompte.Select("Compte=" & DirectCast(sender, G2MaskedTextBox).Text, "")(0).Item("Designacio")
                            End Select

                        Catch ex As Exception

                        End Try

                    Else
                        'No existeix
                        DirectCast(sender, G2MaskedTextBox).Text = 0
                        MsgBox("Compte inexistent.")
                    End If
                Catch ex As Exception

                    DirectCast(sender, G2MaskedTextBox).Text = 0
                    MsgBox("Compte inexistent.")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces each dot with enough zeros to make the account eight characters long; the loop runs
    ''' 9 minus the length times. Typing 43.1 (length 4) gives five zeros and 43000001. At length 9
    ''' or more no zeros are made, and the dot just disappears.
    ''' </summary>
    Sub afegirZeros()
        Dim zeros As String = ""
        For i As Integer = 0 To 7 - (TxtCompteResultat.Text.Length - 1)
            zeros = zeros & "0"
        Next
        TxtCompteResultat.Text = TxtCompteResultat.Text.Replace(".", zeros)
    End Sub

    Private Sub BTAjudaCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTAjudaCompte.Click
        AjudaCompte()
    End Sub

    ''' <summary>
    ''' Refills dsTemp.PlaCompte with the whole plan of the current exercici, so the account picked
    ''' in the dialog can be found afterwards by FindByCompte. The dialog is seeded with the typed
    ''' prefix, else with the designation text, else with all accounts. The pick comes back through
    ''' Valors, which is cleared at the end so a later lookup does not reuse it.
    ''' </summary>
    Private Sub AjudaCompte()
        omplirDScomptes("")
        Dim ajuda As AjudesPetites.AjudaCompte
        If Not String.IsNullOrEmpty(TxtCompteResultat.Text) Then

            ajuda = New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GVNomExercici & "' and idEmpresa=" & GVIdEmpresa & " And cast(Compte as char) like'" & TxtCompteResultat.Text & "%'", TxtCompteResultat.Text)
        Else
            ajuda = New AjudesPetites.AjudaCompte(con)
            If Not String.IsNullOrEmpty(TxtDescCompteResultat.Text) Then
                ajuda.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GVNomExercici & "' and Designacio Like'%" & MySqlHelper.EscapeString(TxtDescCompteResultat.Text) & "%' and idEmpresa=" & GVIdEmpresa)
            Else
                ajuda.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GVNomExercici & "' and idEmpresa=" & GVIdEmpresa)
            End If
        End If
        ajuda.ShowDialog()

        If Not dsTemp.PlaCompte.FindByCompte(Valors.getCompte) Is Nothing Then

            TxtCompteResultat.Text = dsTemp.PlaCompte.FindByCompte(Valors.getCompte).Compte
            Try
                TxtDescCompteResultat.Text = dsTemp.PlaCompte.FindByCompte(Valors.getCompte).Designacio
            Catch ex As Exception

            End Try
        End If


        Valors.natejarVars()


    End Sub
#End Region
#Region "Bot Iniciar"
    Private Sub bIniciar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bIniciar.Click
        guardar()
    End Sub
#End Region

#Region "getExerciciSeguent"
    ''' <summary>
    ''' Returns the name of the exercici with the earliest start after the given one's start, or
    ''' empty. When no row matches, ExecuteScalar returns Nothing; CStr passes it on, and the
    ''' caller's comparison with an empty string treats it as equal. Errors also give an empty
    ''' string.
    ''' </summary>
    Private Function getExerciciSeguent(ByVal exercici As String) As String
        Dim sql = "select nomexercici from exercicis where idempresa = " & GV.GVIdEmpresa & " and dataInici > (select datainici from exercicis where idempresa = " & GV.GVIdEmpresa & " and nomexercici = @exercici) order by dataInici limit 1"


        Dim com As New MySql.Data.MySqlClient.MySqlCommand(sql, con.myCon)
        com.Parameters.AddWithValue("@exercici", exercici)
        Try
            Dim r = com.ExecuteScalar()

            If r IsNot DBNull.Value Then
                Return CStr(r)

            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Works out the dates for a proposed next exercici: the given exercici's start and end, each
    ''' moved one year forward with DateAdd. A missing exercici, or any error including one raised
    ''' by the end-date query, sets both dates to the current moment.
    ''' </summary>
    Private Sub getDatesExerciciNou(ByVal exercici As String, ByRef dIni As Date, ByRef dFi As Date)
        Dim sql As String = "select dataInici from exercicis where idempresa = " & GV.GVIdEmpresa & " and nomexercici = @exercici "

        Dim com As New MySql.Data.MySqlClient.MySqlCommand(sql, con.myCon)
        com.Parameters.AddWithValue("@exercici", exercici)

        Try
            Dim d = com.ExecuteScalar
            If d IsNot DBNull.Value Then
                dIni = DateAdd(DateInterval.Year, 1, d)
                dFi = getDataFiExerciciNou(exercici)
                'data fi 
            Else
                dIni = Now
                dFi = Now
            End If

        Catch ex As Exception
            dIni = Now
            dFi = Now
        End Try
    End Sub

    ''' <summary>
    ''' Its query runs outside the Try, so a failure there propagates to getDatesExerciciNou, whose
    ''' Catch supplies the fallback dates.
    ''' </summary>
    Private Function getDataFiExerciciNou(ByVal exercici As String) As Date

        Dim com As New MySql.Data.MySqlClient.MySqlCommand("select dataFinal from exercicis where idempresa = " & GV.GVIdEmpresa & " and nomexercici = @exercici ", con.myCon)
        com.Parameters.AddWithValue("@exercici", exercici)
        Dim d = com.ExecuteScalar
        Try
            If d IsNot DBNull.Value Then
                Return DateAdd(DateInterval.Year, 1, d)
            Else
                Return Now
            End If

        Catch ex As Exception
            Return Now
        End Try


    End Function

#End Region


    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        modificaNomExercici()


    End Sub

    ''' <summary>
    ''' Renames the selected exercici in the 18 tables listed below, inside a transaction begun on
    ''' the shared connection. The fallo flag is passed to each call, so after the first failure the
    ''' remaining calls return at once without running. The transaction is then rolled back,
    ''' otherwise committed, and the process is killed in both cases.
    ''' </summary>
    Private Sub modificaNomExercici()

        If TxtNomExercici.Text = "" Then
            MessageBox.Show("Abans de continuar ha de seleccionar un exercici!", "Atenció", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub

        End If

        Dim nomA = TxtNomExercici.Text
        Dim nomN = ""
        Dim fallo As Boolean = False

        Dim f As New frmCanviaNomExercici(con, nomA)
        If f.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            nomN = f.nouNomExercici

            ' The new name must not already exist for the company; this is checked before the
            ' transaction starts.
            If ExerciciExistent(nomN) Then
                MessageBox.Show("Ja existeix un exercici amb el nou nom introduit.", "Atenció", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            Else
                Me.Cursor = Cursors.WaitCursor
                Dim t = con.myCon.BeginTransaction()

                If Not modificaNomExerciciTaula("amortitzacions", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("balancactiupassiu", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("balancap7", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("balancap8", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("balancap9", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("concepte", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("exercicis", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("fitxersOperacions", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("impost", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("major", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("marcaamortitzacions", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("marcaopepredefi", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("moneda", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("opepredefi", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("periodes", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("placompte", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("pressupost", "NomExercici", nomA, nomN, fallo) Then fallo = True
                If Not modificaNomExerciciTaula("venciment", "NomExercici", nomA, nomN, fallo) Then fallo = True

                If fallo Then
                    MessageBox.Show("Error al modificar el nom de l'exercici.", "Atenció", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    t.Rollback()
                Else
                    t.Commit()
                    MessageBox.Show("Nom exercici modificat correctament. L'aplicació es tancarà automàticament.", "Informació", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
                Me.Cursor = Cursors.Default

                Process.GetCurrentProcess.Kill()

            End If
        End If

    End Sub


    ''' <summary>
    ''' Updates one table's exercici column from the old name to the new one for the current
    ''' company, escaping both names; the table and column names are used as given. Returns False at
    ''' once when an earlier step failed, and False with an error message when the update throws.
    ''' </summary>
    Private Function modificaNomExerciciTaula(ByVal nomTaula As String, ByVal nomCamp As String, ByVal valorOriginal As String, ByVal valorFinal As String, ByVal fallo As Boolean) As Boolean
        Dim Result As Boolean = True
        Dim sql As String = ""

        If fallo Then
            Return False
        End If

        sql = "UPDATE " & nomTaula & " SET " & nomCamp & " = '" & MySqlHelper.EscapeString(valorFinal) & "' WHERE IdEmpresa = " & GV.GVIdEmpresa & " AND NomExercici = '" & MySqlHelper.EscapeString(valorOriginal) & "'"

        Try
            con.ExecutaInsert(sql)
        Catch ex As Exception
            MessageBox.Show("Error al modificar la taula " & nomTaula & "." & vbCrLf & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Result = False
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Counts the exercicis with the escaped name for the company. The reader is closed before
    ''' returning, because the caller opens a transaction on the same connection next and a MySQL
    ''' connection allows only one open reader at a time.
    ''' </summary>
    Private Function ExerciciExistent(ByVal nom As String) As Boolean
        Dim Result As Boolean = False
        Dim rd As MySql.Data.MySqlClient.MySqlDataReader

        rd = con.executaSelect("Select count(*) from exercicis where IdEmpresa = " & GV.GVIdEmpresa & " and nomExercici = '" & MySqlHelper.EscapeString(nom) & "'")

        If rd.Read Then
            Result = Val(rd.GetString(0)) > 0
        End If
        rd.Close()
        Return Result


    End Function

End Class
