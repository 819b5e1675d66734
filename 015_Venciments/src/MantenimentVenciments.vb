Imports Fitxers
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports ClassesBd
Imports AjudesPetites
Imports GlobalVars
Imports RebutsSEPA
Imports Ajudes
Imports MySql.Data.MySqlClient
Public Class MantenimentVenciments
    ' conexió a la BBDD
    Private con As UtilitatsBD
    ' adaptador que ompli les ds
    Private dt As MySqlDataAdapter
    Private dt2 As MySqlDataAdapter
    ' constructos de comandes SQL
    Private cb As MySqlCommandBuilder
    Private Rutina As RutinesUtilitaris
    Private OpTemp As String = ""
    Private esModificacio As Boolean = False
    Private idVenciment As Integer = 0
    Private Calculadora As Calculadora
    ''' <summary>
    ''' While True, the radio CheckedChanged handlers do not reload the list, so carregarFiltres can
    ''' set the filters during the first load. After CarregaDades ends, every filter change made
    ''' from code, netejaTot included, reloads the list.
    ''' </summary>
    Private Inicialitzant As Boolean = True
    ''' <summary>
    ''' Constructor per defecte
    ''' </summary>
    Public Sub New()

        ' Aquesta crida és obligatòria per al Dissenyador.
        InitializeComponent()

        ' Afegiu el codi d'inicialització després de la crida a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="connectar">Conexió a la BBDD</param>
    ''' <param name="Compte">Compte a generar en primera instancia</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal connectar As UtilitatsBD, ByVal Compte As Integer)

        ' Aquesta crida és obligatòria per al Dissenyador.
        InitializeComponent()

        ' Afegiu el codi d'inicialització després de la crida a InitializeComponent().
        passarCon(connectar)

    End Sub
    ''' <summary>
    ''' Método que pasa la conecxión a la BBDD a este formulario
    ''' </summary>
    ''' <param name="connectar">Conexió a la BBDD</param>
    ''' <remarks></remarks>
    Public Sub passarCon(ByVal connectar As UtilitatsBD)
        ' recogemos la conexión que se nos pasa
        con = connectar
        'creamos la instancia a rutinas utilitarias y le pasamos la conexión
        Rutina = New RutinesUtilitaris(connectar)
    End Sub

    ''' <summary>
    ''' Al obrir el formulari
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MantenimentVenciments_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' comprovem que l'empresa actual tingui exercicis configurats
        If Not Rutina.HiHaExercici Then
            MsgBox("En la empresa actual no hi ha exercicis configurats")
            Me.Close()
        Else
            CarregaDades()
            Me.Show()
        End If
    End Sub
    ''' <summary>
    ''' Omplim les columnes de la forma de pagament i la columna info de forma de pagament
    ''' amb el valor de la columna DsGral.venciments.FormaPagament
    ''' del DataSet DsGral a través del compte
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub omplirColFPDsGral()
        ' Each row takes FormaPagament from its account in PlaCompte. Rows whose account is not
        ' found keep their current value.
        For Each filaFP As DsGeneral.VencimentsRow In DsGral.Venciments.Rows
            Try
                If DsGral.PlaCompte.Rows.Count > 0 Then
                    If DsGral.PlaCompte.Select("Compte='" & filaFP("Compte") & "'", "").Length > 0 Then
                        Try
                            filaFP("FormaPagament") = DsGral.PlaCompte.Select("Compte='" & filaFP("Compte") & "'", "")(0)("FormaPagament")
                        Catch ex As Exception
                            filaFP("FormaPagament") = ""
                        End Try
                    End If
                End If
            Catch ex As Exception

            End Try
        Next
        ' AcceptChanges marks every row in every table of DsGral as unchanged. Call it only when
        ' no unsaved edit has to survive. The FormaPagament values written above stay local and
        ' are never sent by the adapter.
        DsGral.AcceptChanges()
        ' FPInfo lives only in the grid cells, so this has to run after the grid shows the
        ' reloaded rows.
        omplirColFPInfo()
    End Sub

    ''' <summary>
    ''' Càrrega de les dades del formulari
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CarregaDades()
        Cursor.Current = Cursors.WaitCursor
        omplirDs()
        Me.Text = Me.Text & " - " & con.getNomEmpresa
        DGVisor.ClearSelection()
        Try
            ' A company without a configuracio row throws here, and the combo keeps its designer
            ' state. Multimoneda 0 disables the currency. Any other value enables it and
            ' preselects Divises id 1.
            If DsGral.Configuracio.Rows(0)("Multimoneda") IsNot DBNull.Value Then
                If DsGral.Configuracio.Rows(0)("Multimoneda") = 0 Then
                    'Oculta la moneda
                    CbDivises.Enabled = False
                    'Ocultem columna
                    Me.DivisaColumn.Visible = False
                Else
                    'Mostra la moneda
                    CbDivises.Enabled = True
                    'VISIBLITZEM columna
                    Try
                        CbDivises.SelectedValue = 1L
                    Catch ex As Exception

                    End Try
                    Me.DivisaColumn.Visible = True
                End If
            End If
        Catch ex As IndexOutOfRangeException

        End Try
        Try
            If CbDivises.Enabled Then
                Try
                    CbDivises.SelectedValue = 1L
                Catch ex As Exception

                End Try
            Else
                ' With no currency selected, MuntarSql adds no Divisa condition.
                CbDivises.SelectedIndex = -1
            End If

        Catch ex As Exception

        End Try
        ' Index 1 is the "No" item.
        CbXec.SelectedIndex = 1
        'Carreguem els filtres
        carregarFiltres()
        'Carreguem els venciments
        omplirDsVenciments()
        omplirColFPDsGral()
        Cursor.Current = Cursors.Default
        ' From here on, filter radio changes reload the list.
        Inicialitzant = False
    End Sub
    ''' <summary>
    ''' Modificació de la columna XecEme
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub modCampXecEmes()
        Try
            Try
                ' The first load adds the column. Later loads fail on the existing name, and that
                ' error is swallowed before the expression is set again.
                DsGral.Venciments.Columns.Add("XecEme")
            Catch ex As Exception

            End Try
            ' Computed column: "Si" when Xec equals 1, otherwise "No".
            DsGral.Venciments.Columns("XecEme").Expression = "IIF(Xec=1,'Si','No')"
            DGVisor.Columns("XecEme").DataPropertyName = "XecEme"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Abans que es tanqui el formulari
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MantenimentVenciments_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Dim resposta As Integer = 0

        If DsGral.HasChanges Then
            resposta = MsgBox("Guardar abans de sortir?", MsgBoxStyle.YesNo)
            If resposta = MsgBoxResult.Yes Then
                Guardar()
            End If
        End If
        Try
            ' Calculadora is Nothing until F5 or the toolbar opens it. Close then throws, and the
            ' error is swallowed.
            Calculadora.Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub MantenimentVenciments_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview is set on the form, so these keys work whichever control has focus.
        If e.KeyCode = Keys.F5 Then
            obrirCalc()
        ElseIf e.Control Then
            If e.KeyCode = Keys.S Then
                insertarDS()
                netejaTot()
            ElseIf e.KeyCode = Keys.N Then
                netejaTot()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Carreguem les mouviments en el DataGrid
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub omplirDsVenciments()
        Dim sqlstring As String
        'posem el cursor d'espera
        Dim cur As Cursor = Me.Cursor
        Me.Cursor = Cursors.WaitCursor

        ' Every filter fragment from MuntarSql starts with " AND", so it has to follow a WHERE.
        ' Example for account 4300 with Pendent checked: "... WHERE IdEmpresa=1 AND (Compte
        ' LIKE'4300%') AND (Xec IS NULL OR Xec=0) and Data <> ''".
        sqlstring = "SELECT * FROM venciment WHERE IdEmpresa=" & GV.GVIdEmpresa & MuntarSql() & " and Data <> ''"

        ' buidem la dataset abans d'omplirla
        DsGral.Venciments.Clear()
        ' Without this, Fill into the typed DataSet throws when the loaded rows break its
        ' constraints.
        DsGral.EnforceConstraints = False
        ' definim el dataApdater amb la sentència sql i la conexio
        dt = New MySqlDataAdapter(sqlstring, con.myCon)
        ' The command builder derives INSERT, UPDATE and DELETE from this SELECT. Guardar needs dt
        ' to come from the last call here, so the list must be loaded before any save.
        cb = New MySqlCommandBuilder(dt)
        ' OverwriteChanges makes the generated UPDATE and DELETE match on the primary key only.
        ' The last save wins, and any concurrency control has to come from the database.
        cb.ConflictOption = ConflictOption.OverwriteChanges
        ' With SetAllValues False the generated UPDATE writes only the columns whose value changed
        ' in the row.
        cb.SetAllValues = False
        ' Data is a DateTime in the list; dt_RowUpdating sends it as the dd/MM/yyyy text venciment keeps.
        AddHandler dt.RowUpdating, AddressOf dt_RowUpdating
        ' omplim la dataset
        Try
            ' Changing DataType throws once the table holds rows, which is why this runs after
            ' Clear. On later loads the column already has this type.
            DsGral.Venciments.Columns("data").DataType = DateTime.Today.GetType
        Catch ex As Exception

        End Try

        Try
            ' FormaPagament and XecEme are refreshed only when rows came back. A failing Fill is
            ' swallowed and leaves the table empty.
            Dim files As Integer = dt.Fill(DsGral, "Venciments")
            ' Mono's grid keeps the rows it bound before the reload, so it is bound again to the
            ' filled table.
            DGVisor.DataSource = New BindingSource(DsGral, "Venciments")
            DGVisor.DataMember = ""
            If files > 0 Then
                omplirColFPDsGral()
                modCampXecEmes()
            End If
        Catch ex As Exception

        End Try

        Me.Cursor = cur
    End Sub
    ''' <summary>
    ''' Writes the date as dd/MM/yyyy, without a time, as the lists that cut it with Substring expect.
    ''' A modified row with no changed value gets no command from the builder and is skipped.
    ''' </summary>
    Private Sub dt_RowUpdating(ByVal sender As Object, ByVal e As MySqlRowUpdatingEventArgs)
        If e.Command Is Nothing Then Exit Sub
        For Each p As MySqlParameter In e.Command.Parameters
            If p.SourceColumn = "Data" AndAlso TypeOf p.Value Is Date Then p.Value = CDate(p.Value).ToString("dd/MM/yyyy")
        Next
    End Sub
    ''' <summary>
    ''' Es carrega el que s'ha de posar en els combos
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub omplirDs()
        ' omplim la dataset
        DsGral.EnforceConstraints = False
        ' Me.Close does not leave this method. The remaining lookup queries still run after an
        ' empty result.
        dt2 = New MySqlDataAdapter("Select * From moneda Where NomExercici='" & textSql(GV.GVNomExercici) & "' and IdEmpresa=" & GV.GVIdEmpresa, con.myCon)

        If dt2.Fill(DsGral, "Divises") <= 0 Then
            MsgBox("La empresa actual no te divises configurades")
            Me.Close()
        End If

        dt2 = New MySqlDataAdapter("Select * From placompte Where NomExercici='" & textSql(GV.GVNomExercici) & "' and IdEmpresa=" & GV.GVIdEmpresa, con.myCon)

        If dt2.Fill(DsGral, "PlaCompte") <= 0 Then
            MsgBox("La empresa actual no te comptes configurats")
            Me.Close()
        End If

        dt2 = New MySqlDataAdapter("Select * From configuracio Where IdEmpresa=" & GV.GVIdEmpresa, con.myCon)

        If dt2.Fill(DsGral, "Configuracio") <= 0 Then
            MsgBox("No hi ha configuració de l'aplicació predeterminada")
            Me.Close()
        End If
        dt2 = New MySqlDataAdapter("Select * From concepte Where NomExercici='" & textSql(GV.GVNomExercici) & "' and IdEmpresa=" & GV.GVIdEmpresa, con.myCon)

        If dt2.Fill(DsGral, "Conceptes") <= 0 Then
            MsgBox("La empresa actual no te conceptes configurats")
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Escapa un valor de text per posar-lo dins d'una sentència SQL
    ''' </summary>
    ''' <param name="valor">text a escapar</param>
    ''' <returns>el text escapat</returns>
    ''' <remarks></remarks>
    Private Function textSql(ByVal valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        ' The result is meant to go between single quotes. IdEmpresa and Divisa are joined without
        ' quotes and do not pass through here. Nothing becomes an empty string.
        Return MySqlHelper.EscapeString(valor)
    End Function
    ''' <summary>
    ''' Omple el valor de FPInfo de la columna FormaPagament
    ''' </summary>
    ''' <remarks>
    ''' X = 10
    ''' TA = 11
    ''' TE = 12
    ''' E = 13
    ''' </remarks>
    Private Sub omplirColFPInfo()
        Dim FP As Object
        For Each filaFP As DataGridViewRow In DGVisor.Rows
            Try
                FP = filaFP.Cells.Item("FormaPagament").Value
                ' Under late binding, a DBNull FormaPagament throws on the comparison, and the
                ' catch shows a blank. Codes 10 to 13 follow the remarks above.
                If FP = 10 Then
                    filaFP.Cells.Item("FPInfo").Value = "X"
                ElseIf FP = 11 Then
                    filaFP.Cells.Item("FPInfo").Value = "TA"
                ElseIf FP = 12 Then
                    filaFP.Cells.Item("FPInfo").Value = "TE"
                ElseIf FP = 13 Then
                    filaFP.Cells.Item("FPInfo").Value = "E"
                Else
                    filaFP.Cells.Item("FPInfo").Value = " "
                End If
            Catch ex As Exception
                filaFP.Cells.Item("FPInfo").Value = " "
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Guardar amb l'adaptador, el control de concurrència s'ha de fer a la BBDD
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Guardar()


        ' A row that fails to save gets a RowError and is skipped instead of throwing, so one bad
        ' row does not stop the rest of the update.
        dt.ContinueUpdateOnError = True
        If DsGral.HasChanges Then
            ' Import follows the amount side for edited rows. It takes Debit when Debit is
            ' non-zero, otherwise Credit. Example: Debit 0 and Credit 250 give Import 250. A null
            ' Debit copies Credit as it is, null included.
            For Each fila As System.Data.DataRow In DsGral.Venciments.Rows
                Try
                    If fila.RowState = DataRowState.Modified Then

                        If Not fila("Debit") Is DBNull.Value Then
                            If fila("Debit") <> 0 Then
                                fila("Import") = fila("Debit")
                            ElseIf Not fila("Credit") Is DBNull.Value Then
                                If fila("Credit") <> 0 Then
                                    fila("Import") = fila("Credit")
                                End If
                            End If
                        Else
                            fila("Import") = fila("Credit")
                        End If
                    End If
                    fila.EndEdit()
                    'Error de concurrència
                Catch ex As Exception

                End Try
            Next
            dt.Update(DsGral, "Venciments")
            ' Rows that failed under ContinueUpdateOnError lose their pending state here as well.
            ' The reload below then replaces the table with what the database holds.
            DsGral.AcceptChanges()
        End If


        omplirDsVenciments()
    End Sub

    ''' <summary>
    ''' Inserix o modifica les dades de DS, segons el botó que hem clicgat
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub insertarDS()
        Dim posicio As Integer = 0
        DGVisor.EndEdit()
        ' si no hi ha res posat en el text box
        ' (el Compte te el número mínim de caràcters per no generar error)
        If (TxtDebit.Text = "" And TxtCredit.Text = "") Or TxtCompte.Text = "" Then

        Else
            ' The row count taken before Add is the index the new row will have.
            posicio = DsGral.Venciments.Rows.Count
            If idVenciment > 0 And esModificacio Then
                agafarDades()
            Else
                'INSERIR
                ' si es nou venciment
                ' carreguem els valors del text box
                DsGral.Venciments.Rows.Add()
                DsGral.Venciments.Rows(posicio).Item("Compte") = TxtCompte.Text
                ' Data is written as a dd/MM/yyyy string and converted by the column, which
                ' omplirDsVenciments sets to DateTime.
                DsGral.Venciments.Rows(posicio).Item("Data") = DataVenciment.Value.ToString("dd/MM/yyyy")
                DsGral.Venciments.Rows(posicio).Item("Apunt") = 0
                DsGral.Venciments.Rows(posicio).Item("Concepte") = TxtConcepte.Text
                Try
                    ' Only one side is kept. A Credit text nulls Debit, and a Debit text nulls
                    ' Credit. With both filled, both columns become null while Import still takes
                    ' the Debit text.
                    If Not String.IsNullOrEmpty(TxtCredit.Text) Then
                        DsGral.Venciments.Rows(posicio).Item("Debit") = DBNull.Value
                    Else
                        DsGral.Venciments.Rows(posicio).Item("Debit") = TxtDebit.Text
                    End If
                Catch ex As Exception
                    DsGral.Venciments.Rows(posicio).Item("Debit") = DBNull.Value
                End Try
                Try
                    If Not String.IsNullOrEmpty(TxtDebit.Text) Then
                        DsGral.Venciments.Rows(posicio).Item("Credit") = DBNull.Value
                    Else
                        DsGral.Venciments.Rows(posicio).Item("Credit") = TxtCredit.Text
                    End If
                Catch ex As Exception
                    DsGral.Venciments.Rows(posicio).Item("Credit") = DBNull.Value
                End Try
                If Not TxtDebit.Text = "" Then
                    DsGral.Venciments.Rows(posicio).Item("Import") = TxtDebit.Text
                ElseIf Not TxtCredit.Text = "" Then
                    DsGral.Venciments.Rows(posicio).Item("Import") = TxtCredit.Text
                End If


                If rbPagatSi.Checked Then
                    DsGral.Venciments.Rows(posicio).Item("Xec") = True
                Else
                    DsGral.Venciments.Rows(posicio).Item("Xec") = False
                End If
                DsGral.Venciments.Rows(posicio).Item("Clau") = TxtClau.Text
                DsGral.Venciments.Rows(posicio).Item("DescCompte") = TxtDescCompte.Text
                Try
                    ' With the combo disabled, SelectedIndex is -1 and SelectedValue is Nothing.
                    ' ToString then throws, and the catch stores currency 1.
                    If CbDivises.SelectedValue IsNot DBNull.Value Then
                        If Not String.IsNullOrEmpty(CbDivises.SelectedValue.ToString.Replace(" ", "")) Then
                            DsGral.Venciments.Rows(posicio).Item("Divisa") = CbDivises.SelectedValue
                        Else
                            DsGral.Venciments.Rows(posicio).Item("Divisa") = 1
                        End If
                    Else
                        DsGral.Venciments.Rows(posicio).Item("Divisa") = 1
                    End If
                Catch ex As Exception
                    DsGral.Venciments.Rows(posicio).Item("Divisa") = 1
                End Try
                ' IdEmpresa is set so that the list query and the delete-all of this company both
                ' cover the row.
                DsGral.Venciments.Rows(posicio).Item("IdEmpresa") = GV.GVIdEmpresa
                DsGral.Venciments.Rows(posicio).EndEdit()
            End If
        End If
        ' Before saving, any row with a null or blank Divisa gets currency 1.
        ValEdit()
        Guardar()
    End Sub
    ''' <summary>
    ''' Agafa les dades per actualitzar les dades d'un Venciment
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub agafarDades()
        Dim cnt As Integer = 0

        ' Import is not set here. Guardar derives it for rows in the Modified state.
        For cnt = 0 To DsGral.Venciments.Count - 1
            Try

                If DsGral.Venciments.Rows(cnt).Item("Id") = idVenciment Then
                    DsGral.Venciments.Rows(cnt).Item("Compte") = TxtCompte.Text
                    DsGral.Venciments.Rows(cnt).Item("Data") = DataVenciment.Value.ToString("dd/MM/yyyy")
                    If OpTemp = "" Then
                        ' An empty OpTemp means the edited row had no Operacio, so the column
                        ' default is used.
                        DsGral.Venciments.Rows(cnt).Item("Operacio") = DsGral.Venciments.OperacioColumn.DefaultValue
                    Else
                        DsGral.Venciments.Rows(cnt).Item("Operacio") = OpTemp
                    End If
                    DsGral.Venciments.Rows(cnt).Item("Apunt") = 0
                    DsGral.Venciments.Rows(cnt).Item("Concepte") = TxtConcepte.Text
                    Try
                        If Not String.IsNullOrEmpty(TxtCredit.Text) Then
                            DsGral.Venciments.Rows(cnt).Item("Debit") = DBNull.Value
                        Else
                            DsGral.Venciments.Rows(cnt).Item("Debit") = TxtDebit.Text
                        End If
                    Catch ex As Exception
                        DsGral.Venciments.Rows(cnt).Item("Debit") = DBNull.Value
                    End Try
                    Try
                        If Not String.IsNullOrEmpty(TxtDebit.Text) Then
                            DsGral.Venciments.Rows(cnt).Item("Credit") = DBNull.Value
                        Else
                            DsGral.Venciments.Rows(cnt).Item("Credit") = TxtCredit.Text
                        End If
                    Catch ex As Exception
                        DsGral.Venciments.Rows(cnt).Item("Credit") = DBNull.Value
                    End Try

                    If rbPagatSi.Checked Then
                        DsGral.Venciments.Rows(cnt).Item("Xec") = True
                    Else
                        DsGral.Venciments.Rows(cnt).Item("Xec") = False
                    End If
                    DsGral.Venciments.Rows(cnt).Item("Clau") = TxtClau.Text
                    DsGral.Venciments.Rows(cnt).Item("DescCompte") = TxtDescCompte.Text
                    Try
                        ' SelectedValue can be Nothing when no currency is chosen. ValEdit later
                        ' puts 1 into a null or blank Divisa.
                        DsGral.Venciments.Rows(cnt).Item("Divisa") = CbDivises.SelectedValue
                    Catch ex As Exception
                        DsGral.Venciments.Rows(cnt).Item("Divisa") = 1
                    End Try
                    DsGral.Venciments.Rows(cnt).Item("IdEmpresa") = GV.GVIdEmpresa
                    DsGral.Venciments.Rows(cnt).EndEdit()

                End If
            Catch ex As DeletedRowInaccessibleException
                OpTemp = ""
                ' Reaching a deleted row stops the search. A matching row after it is not updated.
                Exit For
            End Try
        Next
        ' Clearing OpTemp keeps the next edit from reusing this row's Operacio.
        OpTemp = ""
    End Sub

    ''' <summary>
    ''' Validem abans de guardar els valors a guardar
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ValEdit()
        Dim cnt As Integer = 0
        For cnt = 0 To DsGral.Venciments.Rows.Count - 1
            Try
                If DsGral.Venciments.Rows(cnt).Item("Divisa") Is DBNull.Value Then
                    DsGral.Venciments.Rows(cnt).Item("Divisa") = 1

                Else
                    If String.IsNullOrEmpty(DsGral.Venciments.Rows(cnt).Item("Divisa").ToString.Replace(" ", "")) Then
                        DsGral.Venciments.Rows(cnt).Item("Divisa") = 1
                    End If
                End If
            Catch ex As Exception

            End Try
            DsGral.Venciments.Rows(cnt).EndEdit()
        Next

    End Sub

    ''' <summary>
    ''' Neteja tots els valors
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub netejaTot()
        TxtClau.Text = ""
        TxtCompte.Text = ""
        TxtConcepte.Text = ""
        TxtDescCompte.Text = ""
        TxtConcepte.Mask = ""
        OpTemp = ""
        esModificacio = False
        idVenciment = 0
        TxtDebit.Text = ""
        TxtCredit.Text = ""
        DGVisor.ClearSelection()
        CbDivises.SelectedItem = 0
        CbXec.SelectedIndex = 1
        DataVenciment.Value = DateTime.Today
        Try
            CbDivises.SelectedIndex = -1
        Catch ex As Exception

        End Try
        omplirColFPInfo()
        rbPagatSi.Checked = False
        rbPagatNo.Checked = True
        carregarFiltres()
        TxtCompte.Focus()
    End Sub
    ''' <summary>
    ''' Netejem tots els camps per al ingrés de un nou venciment
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TBTNou_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles TBTNou.Click
        netejaTot()
    End Sub


    ''' <summary>
    ''' Guardem el nou venciment
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TBTGuardar_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles TBTGuardar.Click
        insertarDS()
        netejaTot()
    End Sub

    '''<summary>
    ''' Obrim el formulari per a veure el pla de comptes
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtAjCompte_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles BtAjCompte.Click
        ajudacompte()
        ' Moving focus into TxtCompte and back out raises TxtCompte_LostFocus. That runs the
        ' existence check, the last-level check and the list reload for the chosen account.
        TxtCompte.Focus()
        BtAjCompte.Focus()
    End Sub

    ''' <summary>
    ''' Aquesta funció només la fem servir per no tenir tota aquesta informació al botó del
    ''' pla de comptes (duplicat)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ajudacompte()
        Dim frmAjuda As AjudaCompte
        If Not TxtCompte.Text.Replace(" ", "") = "" Then
            ' agafem el que ens ha retornat de compte
            frmAjuda = New AjudaCompte(con, "Select * From placompte Where NomExercici='" & textSql(GV.GVNomExercici) & "' and idEmpresa=" & GV.GVIdEmpresa & " And cast(Compte as char) like'" & textSql(TxtCompte.Text.Replace(" ", "")) & "%'", CInt(TxtCompte.Text.Replace(" ", "")))
            frmAjuda.ShowDialog()
            ' The choice is read from Valors after the dialog closes. It is used only if that
            ' account exists in the loaded chart.
            If Not DsGral.PlaCompte.FindByCompte(Valors.getCompte) Is Nothing Then
                TxtCompte.Text = DsGral.PlaCompte.FindByCompte(Valors.getCompte).Compte
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(Valors.getCompte).Designacio
            End If

        ElseIf Not TxtDescCompte.Text = "" Then
            'aquest pot generar errors
            frmAjuda = New AjudaCompte(con)
            frmAjuda.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & textSql(GV.GVNomExercici) & "' and Designacio LIKE'%" & textSql(TxtDescCompte.Text) & "%' and idEmpresa=" & GV.GVIdEmpresa)
            frmAjuda.ShowDialog()
            If Not DsGral.PlaCompte.FindByCompte(Valors.getCompte) Is Nothing Then
                TxtCompte.Text = DsGral.PlaCompte.FindByCompte(Valors.getCompte).Compte
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(Valors.getCompte).Designacio
            End If
        Else
            frmAjuda = New AjudaCompte(con)
            frmAjuda.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & textSql(GV.GVNomExercici) & "' and idEmpresa=" & GV.GVIdEmpresa)
            frmAjuda.ShowDialog()
            If Not DsGral.PlaCompte.FindByCompte(Valors.getCompte) Is Nothing Then
                TxtCompte.Text = DsGral.PlaCompte.FindByCompte(Valors.getCompte).Compte
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(Valors.getCompte).Designacio
            End If
        End If
        If Not String.IsNullOrEmpty(TxtCompte.Text.Replace(" ", "")) Then
            ' An account that is CompteSuperior of another one has sub-accounts. Entries go only
            ' on last-level accounts, so both save buttons are disabled.
            If DsGral.PlaCompte.Select("CompteSuperior=" & Valors.getCompte, "").Length > 0 Then
                BtGuardar.Enabled = False
                TBTGuardar.Enabled = False
                MsgBox("El compte ha de ser de últim nivell")
                TxtCompte.Focus()
            Else
                BtGuardar.Enabled = True
                TBTGuardar.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Obrim el formulari per a veure els conceptes
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtAjConceptes_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles BtAjConceptes.Click
        'creem el formulari d'ajuda
        Dim frmAjuda As New AjudaConceptes(con, "Select * From concepte Where NomExercici='" & textSql(GV.GVNomExercici) & "' and idEmpresa=" & GV.GVIdEmpresa)
        frmAjuda.ShowDialog()
        ' agafem el que ens ha retornat a la clau
        TxtClau.Text = Valors.getCconcepte
        If Not DsGral.Conceptes.FindByClau(TxtClau.Text) Is Nothing Then
            ' The concept text becomes the input mask of TxtConcepte through filtraMasc.
            TxtConcepte.Mask = filtraMasc(DsGral.Conceptes.FindByClau(TxtClau.Text).Concepte)
        End If
    End Sub
    ''' <summary>
    ''' Botó d'esborrar venciment
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TbtBorrarVenciment_Click(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles TbtBorrarVenciment.Click
        Dim resposta As Integer = 0
        Dim eliminat As Boolean
        Dim cnt As Integer
        If DGVisor.CurrentRow Is Nothing Or DGVisor.SelectedCells.Count = 0 Then
            MsgBox("No es pot suprimir per que no hi ha cap venciment seleccionat")
        Else
            resposta = MsgBox("S'esborrarà la fila seleccionada, vol continuar?", MsgBoxStyle.YesNo)
            If resposta = MsgBoxResult.Yes Then
                eliminat = False
                cnt = 0
                Do While cnt < DsGral.Venciments.Rows.Count And eliminat = False
                    ' The loop stops at the first row whose id matches the grid's current row.
                    ' Guardar then sends the DELETE.
                    If DsGral.Venciments(cnt).id = DGVisor.CurrentRow.Cells.Item("Id").Value Then
                        DsGral.Venciments.Rows(cnt).Delete()
                        eliminat = True
                    End If
                    cnt = cnt + 1
                Loop
                Guardar()
            End If
        End If
        ' The editor is cleared even when nothing was deleted.
        netejaTot()

    End Sub

    Private Sub TxtCredit_GotFocus(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles TxtCredit.GotFocus
        ' Entering Credit while Debit holds an amount tabs past it, so only one side is typed.
        ' Only the literal "0" counts as empty, and a zero already reformatted on LostFocus, such
        ' as "0,00", also causes the skip.
        If (Not (TxtDebit.Text = "0")) And (Not (String.IsNullOrEmpty(TxtDebit.Text.ToString))) Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    Private Sub TxtDebit_GotFocus(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles TxtDebit.GotFocus
        ' Same rule as TxtCredit_GotFocus, with the two sides swapped.
        If (Not (TxtCredit.Text = "0")) And (Not (String.IsNullOrEmpty(TxtCredit.Text.ToString))) Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    Private Sub TxtDescCompte_GotFocus(ByVal sender As Object, _
                                       ByVal e As System.EventArgs) Handles TxtDescCompte.GotFocus
        Dim compteNum As Long
        If TxtCompte.Text <> "" AndAlso Long.TryParse(TxtCompte.Text, compteNum) Then
            If Not DsGral.PlaCompte.FindByCompte(compteNum) Is Nothing Then
                TxtDescCompte.Text = DsGral.PlaCompte.FindByCompte(compteNum).Designacio
            End If
        End If
    End Sub

    Private Sub TxtConcepte_GotFocus(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) Handles TxtConcepte.GotFocus
        If TxtClau.Text <> "" Then
            If Not DsGral.Conceptes.FindByClau(TxtClau.Text.ToUpper) Is Nothing Then
                TxtConcepte.Mask = filtraMasc(DsGral.Conceptes.FindByClau(TxtClau.Text.ToUpper).Concepte)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Canvia automàticament els caràcters que pot entrar l'usuari
    ''' </summary>
    ''' <param name="txt">
    ''' text a modificar
    ''' </param>
    ''' <returns>
    ''' retorna el resultat del text passat
    ''' </returns>
    ''' <remarks></remarks>
    Public Function filtraMasc(ByVal txt As String) As String
        ' Converteix a caràcters obligatoris les majúscules i minúscules.
        txt = txt.Replace("A", "\A")
        ' Mask characters are escaped so that a letter of the concept shows literally instead of
        ' acting as a placeholder. Example: "Factura ###" becomes "F\a\ctur\a 999". Only A, a, L,
        ' C, c and 9 are escaped, so other mask characters in a concept stay active.
        txt = txt.Replace("a", "\a")
        ' Els caràcters vàlids els posem a caràcters obligatoris.
        txt = txt.Replace("L", "\L")
        txt = txt.Replace("C", "\C")
        txt = txt.Replace("c", "\c")
        ' En aquest Cas els què poden entrar són nombres.
        txt = txt.Replace("9", "\9")

        ' Els caràcters opcionals els eliminem.
        txt = txt.Replace("@", "C")
        txt = txt.Replace("[", "")
        txt = txt.Replace("]", "")
        ' These replacements run after the escapes above. The C produced from @ and the 9 produced
        ' from # therefore stay real mask characters and are not escaped again.
        txt = txt.Replace("#", "9")

        Return txt
    End Function
    ''' <summary>
    ''' Afegim zeros per a cobrir tota la mascara que no quede com a 1234....
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub afegirZeros()
        Dim resultatString As String = ""
        Dim i As Integer = 0
        'A de ser 7 menys el que ja existeix
        For i = 0 To ((7 - (TxtCompte.Text.Length - 1)))
            resultatString = resultatString & "0"
        Next
        ' Each dot is replaced by the same run of zeros. Text with two dots becomes longer than 8.
        TxtCompte.Text = TxtCompte.Text.Replace(".", resultatString)
    End Sub

    ''' <summary>
    ''' Si el Compte ja existeix
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TxtCompte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCompte.KeyPress
        If e.KeyChar = " " Then
            ' Space is swallowed and opens the account lookup instead of being typed.
            e.KeyChar = Chr(0)
            ' Si ha premut espai obrim formulari d'ajuda
            ajudacompte()
        End If
    End Sub

    Private Sub TxtDescCompte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescCompte.KeyPress
        If e.KeyChar = " " Then
            ' Same as TxtCompte_KeyPress: space opens the lookup, here searching by description.
            e.KeyChar = Chr(0)
            ' Si ha premut espai obrim formulari d'ajuda
            ajudacompte()
        End If
    End Sub

    ''' <summary>
    ''' Posem els zeros si sortim de la caixa de text de compte
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TxtCompte_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompte.LostFocus
        If TxtCompte.Text.Contains(".") Then
            afegirZeros()
        End If

        If TxtCompte.Text.Replace(" ", "") <> "" Then
            ' Leaving an unknown account clears the field and keeps focus on it.
            If DsGral.PlaCompte.Select("Compte='" & TxtCompte.Text.Replace(" ", "") & "'", "").Length <= 0 Then
                MsgBox("Compte inexistent.")
                TxtCompte.Text = ""
                TxtCompte.Focus()
            Else
                ''comprovem si hi ha subcompte
                If DsGral.PlaCompte.Select("CompteSuperior=" & TxtCompte.Text.Replace(" ", ""), "").Length > 0 Then
                    BtGuardar.Enabled = False
                    TBTGuardar.Enabled = False
                Else
                    BtGuardar.Enabled = True
                    TBTGuardar.Enabled = True
                End If

                ' When a row is being edited the list is not reloaded. The reload clears the
                ' table, and the row that agafarDades looks up by Id would be gone.
                If Not esModificacio And idVenciment = 0 Then
                    omplirDsVenciments()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mostra el formulari de cerca de venciments per previsualitzar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtVisualitzar_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles BtVisualitzar.Click, TBTVisualitzar.Click

        visualitzar()
    End Sub
    ''' <summary>
    ''' Imprimeix els venciments segons els filtres
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtImprimir_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles BtImprimir.Click, TBTImprimir.Click
        imprimir()
    End Sub
    ''' <summary>
    ''' Exporta els venciments segons els filtres
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtExportar_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles BtExportar.Click, TBTExportar.Click

        exportar()
    End Sub
    ''' <summary>
    ''' Previsualitza els venciments segons els filtres
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub visualitzar()
        ' The report receives the list filters without the Data <> '' condition used by the list.
        Dim frmrpt As New ImpVisorVenciments(con, "Select * From venciment Where IdEmpresa=" & GV.GVIdEmpresa & MuntarSql(), True, "ImpVenciment.rpt", "", "", "", "", "", "", "", "")
        frmrpt.Show()
    End Sub
    ''' <summary>
    ''' Imprimeix els venciments segons els filtres
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub imprimir()

        Dim frmrpt As New ImpVisorVenciments(con, "Select * From venciment Where IdEmpresa=" & GV.GVIdEmpresa & MuntarSql(), True, "ImpVenciment.rpt", "", "", "", "", "", "", "", "")

        Try
            ImprimirRPT(frmrpt)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Exporta els venciments segons els filtres
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub exportar()
        ' The viewer form is created only to reach its CRVisor and is never shown.
        Dim frmrpt As New ImpVisorVenciments(con, "Select * From venciment Where IdEmpresa=" & GV.GVIdEmpresa & MuntarSql(), True, "ImpVenciment.rpt", "", "", "", "", "", "", "", "")

        ExportarDadesCRV.exportaReport(frmrpt.CRVisor)
    End Sub
    ''' <summary>
    ''' Funció que omple el ImpVenciment per a poder imprimir segons els filtres
    ''' </summary>
    ''' <param name="Visor">Visor que crida a la funció</param>
    ''' <remarks></remarks>
    Private Sub ImprimirRPT(ByRef Visor As ImpVisorVenciments)
        Try
            If PrintDialog.ShowDialog = DialogResult.OK Then

                Dim printer As String = PrintDialog.PrinterSettings.PrinterName
                ' When no page range is chosen, FromPage and ToPage stay 0, which Crystal Reports
                ' takes as all pages.
                Dim pagStart As Integer = PrintDialog.PrinterSettings.FromPage
                Dim pagEnd As Integer = PrintDialog.PrinterSettings.ToPage
                Dim doCollate As Boolean = PrintDialog.PrinterSettings.Collate
                Dim copies As Integer = PrintDialog.PrinterSettings.Copies


                Visor.ImpVenciment1.PrintOptions.PrinterName = printer
                Visor.ImpVenciment1.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                Visor.ImpVenciment1.PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Auto
                Visor.ImpVenciment1.PrintToPrinter(copies, doCollate, pagStart, pagEnd)
            End If

        Catch ex As Exception
            ' No fem res
        End Try

    End Sub
    ''' <summary>
    ''' Funció que munta la sentència sql per a utilitzar-la en els filtres
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function MuntarSql() As String
        Dim sqlString As String = ""
        Try
            If TxtCompte.Text <> "" Then
                ' Prefix match on the account, so a partial account lists all its sub-accounts.
                sqlString = sqlString & " AND (Compte LIKE'" & textSql(TxtCompte.Text) & "%')"
            End If
        Catch ex As Exception

        End Try

        Try
            If CbDivises.Enabled Then
                If Not CbDivises.SelectedValue Is Nothing Then
                    ' With the combo disabled the currency filter is left out entirely.
                    sqlString = sqlString & " AND (Divisa=" & CbDivises.SelectedValue & ") "

                End If
            End If
        Catch ex As Exception

        End Try
        ' Pendent takes null Xec as not emitted.
        Try
            'Xecs pagats
            If RbTots.Checked Then
                'Pagats i no pagats
            ElseIf RbPendent.Checked Then
                'No Pagats
                sqlString = sqlString & " AND (Xec IS NULL OR Xec=0)"
            ElseIf RbEmes.Checked Then
                'Pagats
                sqlString = sqlString & " AND (Xec=1)"
            End If
        Catch ex As Exception

        End Try

        ' A side counts as empty when it is null or 0.
        Try
            'Tipus de venciments
            If rbAmbdos.Checked Then
                'Ambdós
            ElseIf rbDebit.Checked Then
                'Debits
                sqlString = sqlString & " AND (Credit IS NULL OR Credit=0)"
            ElseIf rbCredit.Checked Then
                'Credits
                sqlString = sqlString & " AND (Debit IS NULL OR Debit=0)"
            End If
        Catch ex As Exception

        End Try


        ' The subquery limits accounts to the current company and exercise. In SQL a null
        ' formaPagament fails every <> test, so accounts without one do not appear under Altres.
        Try
            'Forma de pagament
            If rbFpTots.Checked Then
                'Totes
            ElseIf rbFpXec.Checked Then
                'Xec
                sqlString = sqlString & " AND (Compte in (Select compte From placompte Where (idempresa=" & GV.GVIdEmpresa & " and nomexercici='" & textSql(GV.GVNomExercici) & "') and formaPagament=10))"
            ElseIf rbFpTand.Checked Then
                'Transportat And
                sqlString = sqlString & " AND (Compte in (Select compte From placompte Where (idempresa=" & GV.GVIdEmpresa & " and nomexercici='" & textSql(GV.GVNomExercici) & "') and formaPagament=11))"
            ElseIf rbFpTestr.Checked Then
                'Transportat estranger
                sqlString = sqlString & " AND (Compte in (Select compte From placompte Where (idempresa=" & GV.GVIdEmpresa & " and nomexercici='" & textSql(GV.GVNomExercici) & "') and formaPagament=12))"
            ElseIf rbFpEfecte.Checked Then
                'Efectes
                sqlString = sqlString & " AND (Compte in (Select compte From placompte Where (idempresa=" & GV.GVIdEmpresa & " and nomexercici='" & textSql(GV.GVNomExercici) & "') and formaPagament=13))"
            ElseIf rbFpAltres.Checked Then
                'Altres
                sqlString = sqlString & " AND (Compte in (Select compte From placompte Where (idempresa=" & GV.GVIdEmpresa & " and nomexercici='" & textSql(GV.GVNomExercici) & "') and (formaPagament<>10 and formaPagament<>11 and formaPagament<>12 and formaPagament<>13)))"
            End If
        Catch ex As Exception

        End Try
        Return sqlString
    End Function

    Private Sub TxtDebit_KeyPress(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDebit.KeyPress
        ' Letters, spaces and the listed symbols are dropped before they reach the field.
        If Char.IsLetter(e.KeyChar) Or e.KeyChar = " " Or e.KeyChar = "*" Or e.KeyChar = "'" Or e.KeyChar = "/" Or e.KeyChar = "\" Then
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = "." Then
            ' The dot typed on the numeric keypad is turned into a comma, the decimal separator
            ' that CDbl expects here.
            e.KeyChar = ","c
        End If
    End Sub

    Private Sub TxtCredit_KeyPress(ByVal sender As Object, _
                                   ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCredit.KeyPress
        If Char.IsLetter(e.KeyChar) Or e.KeyChar = " " Or e.KeyChar = "*" Or e.KeyChar = "'" Or e.KeyChar = "/" Or e.KeyChar = "\" Then
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = "." Then
            e.KeyChar = ","c
        End If
    End Sub

    Private Sub TxtDebit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDebit.LostFocus
        If Not TxtDebit.Text = "" Then
            ' CDbl throws on text that is not a number, for example a lone "-".
            Dim sencer As Double = CDbl(TxtDebit.Text)
            If sencer < 0 Then
                ' Negatives go through CDbl and CStr after formatting. They lose grouping and
                ' trailing zeros: with a comma-decimal culture, "-1234,5" is shown again as
                ' "-1234,5", while 1234,5 becomes "1.234,50".
                TxtDebit.Text = CStr(-CDbl(Math.Abs(sencer).ToString("N")))
            Else
                TxtDebit.Text = Math.Abs(sencer).ToString("N")
            End If
        End If

    End Sub

    Private Sub TxtCredit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCredit.LostFocus
        If Not TxtCredit.Text = "" Then
            ' The same conversion as TxtDebit_LostFocus: positives are formatted with N, negatives
            ' pass back through CDbl and CStr.
            Dim sencer As Double = CDbl(TxtCredit.Text)
            If sencer > 0 Then
                TxtCredit.Text = Math.Abs(sencer).ToString("N")
            Else
                TxtCredit.Text = CStr(-CDbl(Math.Abs(sencer).ToString("N")))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Nou venciment
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtGuardar_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles BtGuardar.Click
        insertarDS()
        netejaTot()
    End Sub
    ''' <summary>
    ''' Asignar les dades
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DGVisor_CellClick(ByVal sender As System.Object, _
                            ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVisor.CellClick
        Dim plac As Fitxers.PlaComptes
        Try
            Dim nomColumna As String = DGVisor.Columns(e.ColumnIndex).Name
            Select Case nomColumna
                Case "DadesCompte"
                    If Not e.RowIndex < 0 Then
                        ' The chart entry can change in the dialog, so the lookups and the list
                        ' are reloaded afterwards.
                        plac = New Fitxers.PlaComptes(con, CInt(DGVisor.Rows(e.RowIndex).Cells("CompteDGV").Value), True)
                        plac.StartPosition = FormStartPosition.CenterParent
                        plac.ShowDialog()
                        omplirDs()
                        omplirDsVenciments()
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Assignar un venciment per a modificar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DGVisor_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGVisor.CellMouseDoubleClick
        Try
            ' A double-click outside any row leaves CurrentRow as Nothing, and that error is
            ' swallowed.
            PosarDades(CInt(DGVisor.CurrentRow.Cells("Id").Value))
        Catch ex As NullReferenceException

        End Try
        Try
            Dim nomColumna As String = DGVisor.Columns(e.ColumnIndex).Name
            Select Case nomColumna
                Case "CompteDGV"
                    If Not e.RowIndex < 0 Then
                        ' Same as the DadesCompte button, here opened from the account cell
                        ' itself.
                        Dim plac As Object = New Fitxers.PlaComptes(con, CInt(DGVisor.Rows(e.RowIndex).Cells(e.ColumnIndex).Value), True)
                        plac.StartPosition = FormStartPosition.CenterParent
                        plac.ShowDialog()
                        omplirDs()
                        omplirDsVenciments()
                    End If
            End Select
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PosarDades(ByVal id As Integer)
        If id > 0 Then
            Dim filtre As String = "Id=" & id
            ' Id selects at most one row. Fields that are null in it keep whatever the editor
            ' already held, except the amounts, which are cleared first.
            Dim filtres() As DataRow = DsGral.Venciments.Select(filtre, "Compte")
            For cnt As Integer = 0 To filtres.Length - 1
                With filtres(cnt)

                    If Not .Item("Compte") Is DBNull.Value Then
                        TxtCompte.Text = .Item("Compte")
                    End If
                    If Not .Item("DescCompte") Is DBNull.Value Then
                        TxtDescCompte.Text = .Item("DescCompte")
                    End If
                    If Not .Item("Clau") Is DBNull.Value Then
                        TxtClau.Text = .Item("Clau")
                    End If
                    If Not .Item("Concepte") Is DBNull.Value Then
                        TxtConcepte.Text = .Item("Concepte")
                    End If
                    If Not .Item("Divisa") Is DBNull.Value Then
                        CbDivises.SelectedValue = .Item("Divisa")
                    End If

                    If Not .Item("Data") Is DBNull.Value Then
                        DataVenciment.Value = .Item("Data")
                    End If
                    TxtDebit.Text = ""
                    TxtCredit.Text = ""
                    If Not .Item("Debit") Is DBNull.Value Then
                        If (.Item("Debit") <> 0) And Not String.IsNullOrEmpty(.Item("Debit").ToString) Then
                            ' Zero amounts are not shown, so the empty side stays blank and the
                            ' GotFocus skip rules apply.
                            TxtDebit.Text = CDec(.Item("Debit")).ToString("N2")
                        End If
                    End If
                    If Not .Item("Credit") Is DBNull.Value Then
                        If (.Item("Credit") <> 0) And Not String.IsNullOrEmpty(.Item("Credit").ToString) Then
                            TxtCredit.Text = CDec(.Item("Credit")).ToString("N2")
                        End If
                    End If
                    If Not .Item("Xec") Is DBNull.Value Then
                        If .Item("Xec") Then
                            rbPagatSi.Checked = True
                        Else
                            rbPagatNo.Checked = True
                        End If
                    Else
                        rbPagatNo.Checked = True
                    End If

                    If Not .Item("Operacio") Is DBNull.Value Then
                        Try
                            OpTemp = .Item("Operacio")
                        Catch ex As Exception
                            OpTemp = ""
                        End Try


                    Else
                        OpTemp = ""
                    End If
                    ' From here the next save updates this row instead of inserting a new one.
                    esModificacio = True

                    idVenciment = id
                End With
            Next

        End If
    End Sub
    ''' <summary>
    ''' Ajuda referent al formulari
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BTRefAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTRefAjuda.Click
        'creen el formulari de referencies
        Dim frmAjuda As New AjudaRef.ReferenciaAplicacio("MantenimentVenciment.rtf")
        frmAjuda.ShowDialog()
    End Sub

    ''' <summary>
    ''' Leaving the currency combo applies the chosen currency to the list, unless a row is being
    ''' edited: the reload would drop the row that agafarDades looks up by Id.
    ''' </summary>
    Private Sub CbDivises_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbDivises.LostFocus
        If Not esModificacio And idVenciment = 0 Then
            omplirDsVenciments()
        End If
    End Sub
    ''' <summary>
    ''' Obrir la calculadora
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TBTCalculadora_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBTCalculadora.Click
        obrirCalc()
    End Sub

    ''' <summary>
    ''' Column sort click handler
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DGVisor_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGVisor.ColumnHeaderMouseClick
        'Ordenem la columna FP per la forma de pagament
        If DGVisor.Columns.Item(e.ColumnIndex).Name = "FPInfo" Then
            ' FPInfo has programmatic sorting only, so the sort runs on the hidden FormaPagament
            ' column. The sort arrow is drawn on FPInfo, and clicking again flips the direction.
            If Not DGVisor.Columns("FormaPagament").HeaderCell.SortGlyphDirection = System.Windows.Forms.SortOrder.Ascending Then
                DGVisor.Sort(DGVisor.Columns("FormaPagament"), System.ComponentModel.ListSortDirection.Ascending)
                DGVisor.Columns("FPInfo").HeaderCell.SortGlyphDirection = System.Windows.Forms.SortOrder.Ascending
            Else
                DGVisor.Sort(DGVisor.Columns("FormaPagament"), System.ComponentModel.ListSortDirection.Descending)
                DGVisor.Columns("FPInfo").HeaderCell.SortGlyphDirection = System.Windows.Forms.SortOrder.Descending
            End If
        End If
    End Sub

    ''' <summary>
    ''' FPInfo is an unbound column, and its cell values do not follow rows on a sort of the bound
    ''' grid. It is recomputed after every sort.
    ''' </summary>
    Private Sub DGVisor_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVisor.Sorted
        omplirColFPInfo()
    End Sub

    Private Sub obrirCalc()
        'Creació de la calculadora
        Try
            ' On the first call Calculadora is Nothing. After it has been closed it is disposed.
            ' Either way the call throws and a new one is created.
            Calculadora.Hide()
            Calculadora.Show()

        Catch
            Calculadora = New Calculadora(Me)
            Calculadora.Show()
        End Try
    End Sub


    ''' <summary>
    ''' CheckedChanged fires on both the radio that loses the check and the one that gains it, so
    ''' one switch reloads the list twice.
    ''' </summary>
    Private Sub RbPendent_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbPendent.CheckedChanged
        If Not Inicialitzant Then
            omplirDsVenciments()
        End If
    End Sub

    Private Sub RbEmes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbEmes.CheckedChanged
        If Not Inicialitzant Then
            omplirDsVenciments()
        End If
    End Sub

    Private Sub RbTots_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbTots.CheckedChanged
        If Not Inicialitzant Then
            omplirDsVenciments()
        End If
    End Sub
    Private Sub rbAmbdos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAmbdos.CheckedChanged
        If Not Inicialitzant Then
            omplirDsVenciments()
        End If
    End Sub

    Private Sub rbDebit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDebit.CheckedChanged
        If Not Inicialitzant Then
            omplirDsVenciments()
        End If
    End Sub

    Private Sub rbCredit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCredit.CheckedChanged
        If Not Inicialitzant Then
            omplirDsVenciments()
        End If
    End Sub

    Private Sub rbFpTots_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFpTots.CheckedChanged
        If Not Inicialitzant Then
            omplirDsVenciments()
        End If
    End Sub

    Private Sub rbFpXec_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFpXec.CheckedChanged
        If Not Inicialitzant Then
            omplirDsVenciments()
        End If
    End Sub

    Private Sub rbFpTand_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFpTand.CheckedChanged
        If Not Inicialitzant Then
            omplirDsVenciments()
        End If
    End Sub
    Private Sub rbFpTestr_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFpTestr.CheckedChanged
        If Not Inicialitzant Then
            omplirDsVenciments()
        End If
    End Sub
    Private Sub rbFpEfecte_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFpEfecte.CheckedChanged
        If Not Inicialitzant Then
            omplirDsVenciments()
        End If
    End Sub

    Private Sub rbFpAltres_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFpAltres.CheckedChanged
        If Not Inicialitzant Then
            omplirDsVenciments()
        End If
    End Sub

    Private Sub TxtCompte_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TxtCompte.MouseDoubleClick
        ' An empty box passes 0, which PlaComptes takes as no account.
        Dim plac As New Fitxers.PlaComptes(con, If(TxtCompte.Text = "", 0, CInt(TxtCompte.Text)), True)
        plac.StartPosition = FormStartPosition.CenterParent
        plac.ShowDialog()
        omplirDs()
        If Not Inicialitzant Then
            omplirDsVenciments()
        End If

    End Sub

    ''' <summary>
    ''' The codes match btnGuardarFiltres. mvPendent is 1, 2 or 3, mvCostat is 1, 2 or 3, and
    ''' mvFPagament is 10 to 13, 20 for Altres and 1 for Tots.
    ''' </summary>
    Private Sub carregarFiltres()
        'Carreguem els filtres
        Try

            With My.Settings
                'Cas Pendents emesos o tots
                Select Case .mvPendent
                    Case 2
                        RbEmes.Checked = True
                    Case 3
                        RbTots.Checked = True
                    Case Else
                        'Si 1 o no hi ha valor
                        RbPendent.Checked = True
                End Select
                'Cas Debit o Credit
                Select Case .mvCostat
                    Case 2
                        rbDebit.Checked = True
                    Case 3
                        rbCredit.Checked = True
                    Case Else
                        'Si no hi ha valor
                        rbAmbdos.Checked = True
                End Select
                'Cas forma de pagament
                Select Case .mvFPagament
                    Case 10
                        rbFpXec.Checked = True
                    Case 11
                        rbFpTand.Checked = True
                    Case 12
                        rbFpTestr.Checked = True
                    Case 13
                        rbFpEfecte.Checked = True
                    Case 20
                        rbFpAltres.Checked = True
                    Case Else
                        'Qualsevol valor no processat o no hi ha
                        rbFpTots.Checked = True
                End Select
            End With
        Catch ex As Exception
            'Nomes passa quan hi ha algun problema greu de l'aplicació
            netejaTot()
        End Try
    End Sub

    Private Sub btnGuardarFiltres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarFiltres.Click
        ' What is saved here is applied by carregarFiltres on load and on every netejaTot.
        Dim _mySettings As My.MySettings = My.Settings
        'Assignem els valors
        If RbEmes.Checked Then
            _mySettings.mvPendent = 2
        ElseIf RbTots.Checked Then
            _mySettings.mvPendent = 3
        Else
            _mySettings.mvPendent = 1
        End If

        If rbDebit.Checked Then
            _mySettings.mvCostat = 2
        ElseIf rbCredit.Checked Then
            _mySettings.mvCostat = 3
        Else
            _mySettings.mvCostat = 1
        End If

        'Forma de pagament
        If rbFpXec.Checked Then
            _mySettings.mvFPagament = 10
        ElseIf rbFpTand.Checked Then
            _mySettings.mvFPagament = 11
        ElseIf rbFpTestr.Checked Then
            _mySettings.mvFPagament = 12
        ElseIf rbFpEfecte.Checked Then
            _mySettings.mvFPagament = 13
        ElseIf rbFpAltres.Checked Then
            _mySettings.mvFPagament = 20
        Else
            _mySettings.mvFPagament = 1
        End If

        'Desem els canvis
        _mySettings.Save()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bEsborraTotsVenciments.Click
        esborraTotsVenciments()
    End Sub

    Private Sub esborraTotsVenciments()
        Dim sqlDelete As String
        Dim formVal As New ValidacioUsrTasques.UsrValidacio(con)
        sqlDelete = ""
        ' Button2 makes No the default answer.
        If MessageBox.Show("Vol eliminar tots els venciments?", "Informació", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Dim resultFormVal As DialogResult = formVal.ShowDialog
            ' The delete runs only when the user validation dialog returns OK.
            If resultFormVal = DialogResult.OK Then
                ' This removes every venciment of the current company, whatever the filters show.
                sqlDelete = " delete from venciment where idempresa = " & GV.GVIdEmpresa
                Try
                    ' Errors are swallowed, and the list is reloaded only when the delete
                    ' succeeded.
                    con.ExecutaInsert(sqlDelete)
                    'Tornem a carregar el formulari
                    CarregaDades()
                Catch ex As Exception
                    ' No sempre es passa en el constructor de la clase la conexió
                End Try
            End If
        End If
    End Sub


End Class
