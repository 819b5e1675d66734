Imports MySql.Data.MySqlClient
Imports GlobalVars
Imports System.Globalization

Public Class MantenimentBancs

#Region "Declaracions"
    Private con As ClassesBd.UtilitatsBD
    Private cb As MySqlCommandBuilder
    Private dt As MySqlDataAdapter
    Private DtDades As MySqlDataAdapter
    Private contId As Integer = 0
#End Region

#Region "Inicialitzacions"
    ''' <summary>
    ''' Mètode que inicialitza el component MantenimentBancs
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' Crida necessària per al disseny del formulari.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Mètode que inicialitza el component MantenimentBancs passant per paràmetres un objecte de connexió
    ''' </summary>
    ''' <param name="connectar">(ClassesBd.UtilitatsBD) Objecte de connexió amb la base de dades'</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD)
        Me.New()
        con = connectar
    End Sub

    ''' <summary>
    ''' Mètode que passa les variables necessàries i obre el formulari
    ''' </summary>
    ''' <param name="connectar">ClassesBd.UtilitatsBD) Objecte de connexió amb la base de dades'</param>
    ''' <remarks></remarks>
    Public Sub passarCon(ByVal connectar As ClassesBd.UtilitatsBD)
        con = connectar
        Me.Show()
    End Sub


    ''' <summary>
    ''' Esdeveniment que carrega les dades en mostrar el formulari
    ''' </summary>
    ''' <param name="sender">Objecte que provoca l'event</param>
    ''' <param name="e">Variable pròpia de l'event</param>
    ''' <remarks></remarks>
    Private Sub MantenimentBancs_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        Try
            Me.Text &= " - " & con.getNomEmpresa
            If Not String.IsNullOrEmpty(GV.GVNomExercici) Then
                omplirDSDades()
            Else
                MsgBox("No hi ha cap exercici.")
                ' Exit Sub is needed so the banks are not loaded into a form that is closing.
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
        ' Runs even if the PlaCompte load failed, because that failure is swallowed inside the Try
        ' above.
        omplirDsBancs("Select * From bancs Where IdEmpresa=" & GV.GVIdEmpresa)
        canviarColorGridCelda()
    End Sub
#End Region


#Region "Subs i funcions"

    ''' <summary>
    ''' Procediment que controla les tecles especials per a executar accions rapidament
    ''' </summary>
    ''' <param name="sender">Objecte que provoca l'event</param>
    ''' <param name="e">Variable pròpia de l'event</param>
    ''' <remarks></remarks>
    Private Sub MantenimentBancs_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control Then

            If e.KeyCode = Keys.S Then
                ' Moving focus to the button takes the grid out of edit mode. Ctrl+S only reaches
                ' this handler because KeyPreview is True.
                BtGuardar.Focus()
                guardar()
            End If

        End If
    End Sub
    Private Sub MantenimentBancs_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim resp As Integer = 0
        ' A bank row still being edited in the grid holds its edits apart from the table until it is ended.
        Me.BindingContext(DGVisorBancs.DataSource, DGVisorBancs.DataMember).EndCurrentEdit()
        If DSGralpro.HasChanges Then
            resp = MsgBox("Guardar abans de sortir?", MsgBoxStyle.YesNo)
            ' If guardar rejects the data or the save fails, the changes stay pending and the form
            ' stays open with the edits.
            If resp = vbYes Then
                guardar()
                e.Cancel = DSGralpro.HasChanges
            End If
        End If
    End Sub

    ''' <summary>
    ''' Procediment per a omplir el Dataset general amb les dades necessàries
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub omplirDSDades()

        Try

            DSGralpro.PlaCompte.Clear()

            DtDades = New MySqlDataAdapter("Select * From placompte Where idempresa=" & GV.GVIdEmpresa & " and NomExercici=@NomExercici", con.myCon)
            DtDades.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)

            DtDades.Fill(DSGralpro, "PlaCompte")


        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Procediment per a omplir l'estructura del dataset i el datagridview de bancs
    ''' </summary>
    ''' <param name="SQLTxt">(String) Sentència SQL per a omplir el dataset i la taula del datagridview</param>
    ''' <remarks></remarks>
    Private Sub omplirDsBancs(ByVal SQLTxt As String)
        Try
            'L'instrucció següent exclou les validacions de les Columnes de relacions entre taules.
            DSGralpro.EnforceConstraints = False

            'S'esborra la taula de bancs per a què estigui inicialitzada
            DSGralpro.Bancs.Clear()

            'S'omple la taula de la consulta, cal indicar-li les dades de la connexió
            dt = New MySqlDataAdapter(SQLTxt, con.myCon)

            'S'inicialitza l'objecte  MySqlCommandBuilder  que s'utilitzarà en la resolució de conflictes
            '  de transaccions.
            cb = New MySqlCommandBuilder(dt)

            'S'aplica la resolució de conflictes.
            With cb
                ' OverwriteChanges makes the generated UPDATE and DELETE match on the key only, so
                ' the last save wins over concurrent edits. SetAllValues False writes only the
                ' changed columns.
                .ConflictOption = ConflictOption.OverwriteChanges
                .SetAllValues = False
            End With

            dt.Fill(DSGralpro, "Bancs")
            ' Mono's grid keeps the columns and rows it bound while the table was empty, so it is
            ' bound again to the filled table. Unbound first: Mono's grid still follows an earlier binding and
            ' one deleted bank would take two grid rows.
            DGVisorBancs.DataSource = Nothing
            DGVisorBancs.DataSource = New BindingSource(DSGralpro, "Bancs")
            DGVisorBancs.DataMember = ""
            ' Beside bound rows Mono's new row drops its table row and throws when left: there Nou banc adds the bank.
            DGVisorBancs.AllowUserToAddRows = DSGralpro.Bancs.Rows.Count = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Procediment que controla l'event de canvi de valor d'una cel·la. 
    ''' </summary>
    ''' <param name="sender">Objecte que provoca l'event</param>
    ''' <param name="e">Variable pròpia de l'event</param>
    ''' <remarks></remarks>
    Private Sub DGVisorBancs_CellValueChanged(ByVal sender As Object, _
                                              ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVisorBancs.CellValueChanged
        Dim cell As Object
        Dim ct As Object
        Try
            cell = DGVisorBancs.Item(e.ColumnIndex, e.RowIndex)

            ' Setting Value below raises this event again, but the new value has no dot or comma,
            ' so it stops after one pass. A DBNull or non-string value throws on Contains and is
            ' swallowed, leaving the cell as typed.
            If cell.value.contains(".") Or _
            cell.value.contains(",") Then

                If cell.OwningColumn.Name = "ComptePlaCompte" Or _
                    cell.OwningColumn.Name = "ComptePontDebit" Or _
                    cell.OwningColumn.Name = "ComptePontCredit" Then
                    ct = DGVisorBancs.Item(e.ColumnIndex, e.RowIndex).Value.ToString

                    ' A comma is turned into a dot first because establirZeros only replaces dots.
                    ' The bridge account columns have no key filter, so a comma can reach them
                    ' from the keyboard or a paste.
                    ct = ct.replace(",", ".")

                    DGVisorBancs.Item(e.ColumnIndex, e.RowIndex).Value = establirZeros(ct)

                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Procediment que controla si hi ha errors en el datagridview de bancs
    ''' </summary>
    ''' <param name="sender">Objecte que provoca l'event</param>
    ''' <param name="e">Variable pròpia de l'event</param>
    ''' <remarks></remarks>
    Private Sub DGVisorBancs_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGVisorBancs.DataError
    End Sub

    ''' <summary>
    ''' Procediment que controla quan el datagridview mostrarà un control
    ''' </summary>
    ''' <param name="sender">Objecte que provoca l'event</param>
    ''' <param name="e">Variable pròpia de l'event</param>
    ''' <remarks></remarks>
    Private Sub DGVisorBancs_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DGVisorBancs.EditingControlShowing
        Try
            ' The grid reuses one editing TextBox across columns. The handler is removed every
            ' time so the filter never stays on other columns or gets attached twice.
            RemoveHandler e.Control.KeyPress, AddressOf compteKeyPress
            If DGVisorBancs.Columns(DGVisorBancs.CurrentCell.ColumnIndex).Name = "ComptePlaCompte" Then

                AddHandler e.Control.KeyPress, AddressOf compteKeyPress

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Procediment que controla l'event de click sobre el datagridview de bancs
    ''' </summary>
    ''' <param name="sender">Objecte que provoca l'event</param>
    ''' <param name="e">Variable pròpia de l'event</param>
    ''' <remarks></remarks>
    Private Sub DGVisorBancs_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVisorBancs.CellClick
        Try


            'Evaluació de la columna actual
            Select Case DGVisorBancs.Columns(e.ColumnIndex).Name

                Case "Examinar"
                    If FDRutaFitxer.ShowDialog = Windows.Forms.DialogResult.OK Then
                        DGVisorBancs.Rows(e.RowIndex).Cells("Ruta").Value = FDRutaFitxer.SelectedPath
                        ' TAB moves off the button cell so the value written to Ruta is committed.
                        SendKeys.Send("{TAB}")
                    Else
                        SendKeys.Send("{TAB}")
                    End If

                Case "AjudaCompte"
                    ' A blank new row holds Nothing, not DBNull, so it passes this check.
                    ' AjudaPlaCompte then opens the help without a filter.
                    If DGVisorBancs.Rows(e.RowIndex).Cells("ComptePlaCompte").Value IsNot DBNull.Value Then

                        Dim resp As Boolean = AjudaPlaCompte(DGVisorBancs.Rows(e.RowIndex).Cells("ComptePlaCompte").Value, e.RowIndex)
                        If resp Then
                            SendKeys.Send("{TAB}")
                        End If
                    End If

                Case "btnLogo"

                    ' The folder is created so the dialog always opens there. The full file path
                    ' is stored, not a name relative to this folder.
                    If Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\Logos\Bancs\") Then
                        My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\Logos\Bancs\")
                    End If

                    ofdLogo.InitialDirectory = My.Application.Info.DirectoryPath & "\Logos\Bancs\"

                    If ofdLogo.ShowDialog = Windows.Forms.DialogResult.OK Then
                        DGVisorBancs.Rows(e.RowIndex).Cells("Logo").Value = ofdLogo.FileName
                        SendKeys.Send("{TAB}")
                    Else
                        SendKeys.Send("{TAB}")
                    End If
            End Select
            ' Under Mono a click on the new row moves the current cell to Def. of another row, where keys are lost or tick
            ' the box: the clicked cell becomes current, or its column in the current row where no table row is behind it.
            DGVisorBancs.CurrentCell = DGVisorBancs(e.ColumnIndex, If(DGVisorBancs.Rows(e.RowIndex).DataBoundItem Is Nothing, DGVisorBancs.CurrentCell.RowIndex, e.RowIndex))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Procediment que controla quan s'entra en una cel·la
    ''' </summary>
    ''' <param name="sender">Objecte que provoca l'event</param>
    ''' <param name="e">Variable pròpia de l'event</param>
    ''' <remarks></remarks>
    Private Sub DGVisorBancs_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVisorBancs.CellEnter
        Try
            'Evaluació de la columna actual
            Select Case DGVisorBancs.Columns(e.ColumnIndex).Name
                Case "AjudaCompte"
                    Try
                        ' Entering the help-button cell pads the account just typed. A DBNull
                        ' value fails the String conversion and is ignored.
                        DGVisorBancs.Rows(e.RowIndex).Cells("ComptePlaCompte").Value = establirZeros(DGVisorBancs.Rows(e.RowIndex).Cells("ComptePlaCompte").Value)
                        DGVisorBancs.EndEdit()
                    Catch ex As Exception

                    End Try

            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Procediment que controla que les dades entrades en el datagridview de bancs siguin correctes
    ''' </summary>
    ''' <param name="sender">Objecte que provoca l'event</param>
    ''' <param name="e">Variable pròpia de l'event</param>
    ''' <remarks></remarks>
    Private Sub compteKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ' Si el carácter pulsado es una letra...
        If Char.IsLetter(e.KeyChar) Then
            ' A KeyChar of Chr(0) inserts nothing. Letters, symbols, separators and all
            ' punctuation except "." are dropped, so the account column takes digits and the dot
            ' shorthand.
            e.KeyChar = Chr(0)
        End If
        If Char.IsSymbol(e.KeyChar) Then
            e.KeyChar = Chr(0)
        End If
        If Char.IsPunctuation(e.KeyChar) And e.KeyChar <> "." Then
            e.KeyChar = Chr(0)
        End If
        If Char.IsSeparator(e.KeyChar) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' Procediment per eliminar una fila de la taula bancs en cache
    ''' </summary>
    ''' <param name="sender">Objecte que provoca l'event</param>
    ''' <param name="e">Variable pròpia de l'event</param>
    ''' <remarks></remarks>
    Private Sub TBTBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTBorrar.Click
        Try
            If DGVisorBancs.SelectedRows.Item(0).Cells("CodiBanc").Value IsNot DBNull.Value Then
                If DGVisorBancs.SelectedRows.Item(0).Selected Then
                    ' This only deletes from the dataset; the database changes on the next
                    ' successful save. A new row with no CodiBanc is not removed, and having no
                    ' selected row throws and is ignored.
                    DSGralpro.Bancs.Select("CodiBanc='" & DGVisorBancs.SelectedRows.Item(0).Cells("CodiBanc").Value & "'", "")(0).Delete()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Afegeix un banc a la taula i posa la cel·la actual al seu nom; la fila nova de la graella queda treta.
    ''' </summary>
    Private Sub TbtNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbtNou.Click
        DGVisorBancs.AllowUserToAddRows = False
        DSGralpro.Bancs.Rows.Add(DSGralpro.Bancs.NewRow())
        ' Mono's grid shows the bound list's row i in its row i, before any rows its new row left with no table row.
        DGVisorBancs.CurrentCell = DGVisorBancs("DGVNomBanc", CType(DGVisorBancs.DataSource, BindingSource).Count - 1)
        DGVisorBancs.Focus()
    End Sub

    ''' <summary>
    ''' Procediment que mostra la referència del manteniment de bancs
    ''' </summary>
    ''' <param name="sender">Objecte que provoca l'event</param>
    ''' <param name="e">Variable pròpia de l'event</param>
    ''' <remarks></remarks>
    Private Sub BTRefAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTRefAjuda.Click
        Try
            Dim Ajuda As New AjudaRef.ReferenciaAplicacio("Bancs.rtf")
            Ajuda.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Procediment que crida el procediment de guardar dades de la taula bancs en cache i tanca el formulari
    ''' </summary>
    ''' <param name="sender">Objecte que provoca l'event</param>
    ''' <param name="e">Variable pròpia de l'event</param>
    ''' <remarks></remarks>
    Private Sub BtGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtGuardar.Click, TBTGuardar.Click
        BtGuardar.Focus()
        guardar()
        ' Close runs even when guardar rejects the default-bank check. FormClosing then asks
        ' again while changes are pending.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Procediment que obté el màxim identificador de la taula bancs
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub obtenirMaxId()
        Dim DSId As New DSMySql
        Try
            ' There is no IdEmpresa filter, so the maximum is taken over every company's banks. An
            ' empty table gives a NULL maximum, and the +1 then throws and falls back to 1.
            Dim ObtMaxId As New MySqlDataAdapter("Select Max(CodiBanc) from bancs", con.myCon)
            Dim nRows As Integer = ObtMaxId.Fill(DSId, "MaxIdBanc")
            If nRows > 0 Then
                Try
                    contId = DSId.Tables("MaxIdBanc").Rows(0).Item(0) + 1
                Catch ex As Exception
                    contId = 1
                End Try

            End If
            ObtMaxId.Dispose()
            DSId.Dispose()
        Catch ex As Exception
            contId = 1
        End Try
    End Sub


    ''' <summary>
    ''' Substitueix el punt del compte per zeros fins a completar la longitud del compte
    ''' </summary>
    ''' <param name="txt">String a completar amb 0-es</param>
    ''' <returns>String amb 0-es en lloc del punt</returns>
    ''' <remarks></remarks>
    Private Function establirZeros(ByVal txt As String) As String
        ' Pads an account typed with a dot to 8 characters: the dot becomes 9 - length zeros.
        ' Example: "57.1" has length 4, so the dot becomes "00000" and the result is "57000001".
        ' Only a single dot gives exactly 8 digits; at length 9 or more the loop never runs and
        ' the dot becomes one "0".
        Dim i As Integer
        Dim zeros As String = "0"
        For i = 0 To 7 - txt.Length
            zeros &= 0
        Next
        Return txt.Replace(".", zeros)
    End Function

    ''' <summary>
    ''' Procediment que controla el guardar dades de la taula bancs en cache
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub guardar()
        'Verificar que no hi hagi dos bancs marcats per defecte.
        'Verificar que hi hagi un banc marcat per defecte.
        Try
            DGVisorBancs.EndEdit()
            ' Fetched before the row loop so new rows can be numbered from contId.
            obtenirMaxId()
        Catch ex As Exception

        End Try
        Dim numPerDefecte As Integer = 0
        For Each fila As DataGridViewRow In DGVisorBancs.Rows
            ' A blank new row has Nothing rather than DBNull. CBool(Nothing) is False, so that row
            ' never counts as a default.
            If fila.Cells("PerDefecte").Value IsNot DBNull.Value Then
                If CBool(fila.Cells("PerDefecte").Value) Then
                    numPerDefecte += 1
                End If
            End If
        Next
        If numPerDefecte < 1 Then
            MessageBox.Show("Abans de desar ha de seleccionar un banc per defecte.", "Atenció", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf numPerDefecte > 1 Then
            MessageBox.Show("Hi ha més d'un banc seleccionat per defecte. Revisi la configuració abans de continuar.", "Atenció", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else 'Identificació del banc per defecte sense valors de null (SE).
            ' Rows Mono's grid added to the table that the user gave no name are no bank.
            For Each buida As DataRow In DSGralpro.Bancs.Select("IsNull(NomBanc, '') = ''", "", DataViewRowState.Added) : buida.Delete() : Next
            For I As Integer = 0 To DSGralpro.Bancs.Rows.Count - 1
                ' Reading a deleted row's Item throws. The per-row Try skips such rows so the rest
                ' still get their defaults.
                Try
                    If DSGralpro.Bancs.Rows(I).Item("PerDefecte") Is DBNull.Value Then
                        DSGralpro.Bancs.Rows(I).Item("PerDefecte") = False
                    End If
                    If DSGralpro.Bancs.Rows(I).Item("Despeses") Is DBNull.Value Then
                        DSGralpro.Bancs.Rows(I).Item("Despeses") = 0
                    End If
                    If DSGralpro.Bancs.Rows(I).Item("CodiBanc") Is DBNull.Value Then
                        ' A new row gets contId plus its table index, not a running count.
                        ' Example: with max CodiBanc 7, a new row at index 3 gets 11. Codes stay
                        ' distinct because indexes are, but they may skip numbers.
                        DSGralpro.Bancs.Rows(I).Item("CodiBanc") = contId + I
                    End If
                    If DSGralpro.Bancs.Rows(I).Item("IdEmpresa") Is DBNull.Value Then
                        DSGralpro.Bancs.Rows(I).Item("IdEmpresa") = GV.GVIdEmpresa
                    End If
                    DSGralpro.Bancs.Rows(I).EndEdit()
                Catch ex As Exception

                End Try
            Next
            If DSGralpro.HasChanges Then
                Try

                    ' Uses the adapter and command builder from omplirDsBancs. If Update throws,
                    ' AcceptChanges is skipped and the pending changes stay in the dataset.
                    dt.Update(DSGralpro, "Bancs")
                    DSGralpro.AcceptChanges()

                Catch ex As Exception
                    MsgBox("No s'han pogut desar els bancs: " & ex.Message)
                End Try
            End If
            canviarColorGridCelda()
        End If

    End Sub
    ''' <summary>
    ''' Procediment que controla la gestió de l'ajuda del pla de comptes
    ''' </summary>
    ''' <param name="Compte">(String) Compte seleccionat pèl filtre de l'ajuda</param>
    ''' <param name="rowX">(Integer) Fila de la cel·la del compte associat en el programa que crida a aquest procediment</param>
    ''' <returns>(Boolean) Variable que controla si s'ha rebut resposta del procediment per a utilitzar-ho en el programa que crida a aquest</returns>
    ''' <remarks></remarks>
    Private Function AjudaPlaCompte(ByVal Compte As String, rowX As Integer) As Boolean

        'Declaració de l'objecte de l'ajuda.
        Dim AjudaAc As AjudesPetites.AjudaCompte

        'Variable que controla el retorn del procediment.
        Dim ok As Boolean = False

        Try


            'Verificació que s'hagi entrat un compte en la cel·la.
            If Not String.IsNullOrEmpty(Compte) Then


                AjudaAc = New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "'" & _
                                                        " and idEmpresa=" & GV.GVIdEmpresa & _
                                                        " And cast(Compte as char) like'" & _
                                          MySqlHelper.EscapeString(Convert.ToString(DGVisorBancs.Rows(rowX).Cells("ComptePlaCompte").Value)) & "%'", _
                                          CInt(DGVisorBancs.Rows(rowX).Cells("ComptePlaCompte").Value))

                AjudaAc.ShowDialog()

                'Si es retorna un compte amb resultat de l'ajuda, es busca aquesta dada en el dataset de l'ajuda i
                'es mostra en la cel·la del compte. Aleshores es defineix la variable de retorn a TRUE.

                If DSGralpro.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                    DGVisorBancs.Rows(rowX).Cells("ComptePlaCompte").Value = DSGralpro.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                    ok = True
                    DGVisorBancs.EndEdit()
                End If
            Else

                'Si no hi ha un compte especificat, s'obre l'ajuda sense cap filtre.

                AjudaAc = New AjudesPetites.AjudaCompte(con)
                AjudaAc.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "'" & _
                                             " and idEmpresa=" & GV.GVIdEmpresa)

                AjudaAc.ShowDialog()

                'Es verifica que en el dataset s'hagi retornat un compte per a mostrar-ho en el datagridview
                If DSGralpro.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                    DGVisorBancs.Rows(rowX).Cells("ComptePlaCompte").Value = DSGralpro.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                    ok = True
                    DGVisorBancs.EndEdit()
                End If
            End If

        Catch ex As Exception

            'En cas d'error la variable de retorn pren el valor de FALSE per a indicar que el procediment no s'ha realitzat correctament.

            ok = False
        End Try
        AjudesPetites.Valors.natejarVars()

        'Es retorna el resultat de la funció.

        Return ok
    End Function

    Private Sub DGVisorBancs_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DGVisorBancs.CellBeginEdit
        ' Column index 4 is the IBAN column (Compte) in the designer order. Reordering the columns
        ' changes which column opens frmIBAN. A row with no bank behind it (a name of Nothing, not DBNull) opens
        ' none: frmIBAN could not write its code there.
        If e.ColumnIndex = 4 AndAlso DGVisorBancs.Rows(e.RowIndex).Cells("DGVNomBanc").Value IsNot Nothing Then : Dim f As New frmIBAN : f.preShow(DGVisorBancs.Rows(e.RowIndex).Cells("DGVNomBanc").Value.ToString, e.RowIndex, DGVisorBancs) : End If
    End Sub

    Private Sub DGVisorBancs_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVisorBancs.CellContentClick
        ' Same index-4 rule as CellBeginEdit: this is the IBAN column.
        If e.ColumnIndex = 4 Then
            Try
                Dim f As New frmIBAN
                f.preShow(DGVisorBancs.Rows(e.RowIndex).Cells("DGVNomBanc").Value, e.RowIndex, DGVisorBancs)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

        Dim fila As DataGridViewRow
        Select Case DGVisorBancs.Columns(e.ColumnIndex).Name
            Case "PerDefecte"
                ' Mono's rows with no bound row are no bank; writing to them fails.
                If DGVisorBancs.Rows(e.RowIndex).DataBoundItem Is Nothing Then Exit Sub

                ' The column is ReadOnly, so the toggle is done here. Checking one row clears all
                ' others, so at most one default remains. Unchecking can leave none, and guardar
                ' then refuses to save. A NULL PerDefecte counts as not default, as in canviarColorGridCelda.
                DGVisorBancs.Rows(e.RowIndex).Cells("PerDefecte").Value = Not (DGVisorBancs.Rows(e.RowIndex).Cells("PerDefecte").Value IsNot DBNull.Value AndAlso CBool(DGVisorBancs.Rows(e.RowIndex).Cells("PerDefecte").Value))

                If CBool(DGVisorBancs.Rows(e.RowIndex).Cells("PerDefecte").Value) Then

                    For Each fila In DGVisorBancs.Rows
                        ' Neither the new row nor Mono's rows with no bound row is a bank; writing to them fails.
                        If fila.Index <> e.RowIndex AndAlso fila.DataBoundItem IsNot Nothing Then
                            fila.Cells("PerDefecte").Value = False
                        End If
                    Next

                End If

                canviarColorGridCelda()
        End Select
    End Sub

    Private Sub canviarColorGridCelda()

        Dim fila As DataGridViewRow

        For Each fila In DGVisorBancs.Rows
            ' Exactly one highlighted row matches the rule that guardar enforces.
            ' A NULL PerDefecte, or the new row's DBNull under Mono, counts as not default.
            If fila.Cells("PerDefecte").Value IsNot DBNull.Value AndAlso CBool(fila.Cells("PerDefecte").Value) Then
                'Canviem el color a tota la fila per a que visualment es destaqui que el compte està per defecte.
                fila.DefaultCellStyle.BackColor = Color.FromArgb(255, 255, 192)
            Else
                fila.DefaultCellStyle.BackColor = Color.White
            End If
        Next

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Decimal Then
            ' The backspace removes the character the numpad key inserted, and the current
            ' culture's decimal separator is typed in its place.
            SendKeys.Send(Chr(8)) 'This seems to get around the keypress bug
            SendKeys.Send(NumberFormatInfo.CurrentInfo.NumberDecimalSeparator) 'This makes the numpad decimal key work with local regional settings
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

End Class
