' Maintains the chart of accounts (placompte) for the current company and exercise. It loads
' accounts into DsMySql1, builds the TrComptes tree from CompteSuperior links, fills the edit form
' from one row, deletes accounts after usage checks, and copies an account into later exercises.
' The methods share the connection con, the readers lector and lector2, the adapter dt and the
' dataset DsMySql1, and most of them close both readers on entry and exit. omplirGrid has to fill
' placompte before CrearNodosDelpadre can build nodes, and BorrarDades reloads the grid itself
' before it updates the tree.
Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports GlobalVars
Imports DataSetGeneral

Partial Public Class PlaComptes
    Inherits System.Windows.Forms.Form

#Region "Rutines i funcions"

    ''' <summary>
    ''' Nothing becomes an empty string, so callers can concatenate without a null check; other
    ''' values go through MySqlHelper.EscapeString so they fit inside a single-quoted SQL literal.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' An id of "0" or "" loads the whole plan; any other id loads only that account, and only when
    ''' CompteExisteix confirms it, otherwise the table stays empty and the progress bar maximum
    ''' becomes 0.
    ''' </summary>
    Private Sub omplirGrid(ByVal id As String)

        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()
        DsMySql1.placompte.Clear()
        ' Constraints are switched off so the rows that Fill loads are not checked against the
        ' typed dataset's constraints.
        DsMySql1.EnforceConstraints = False
        DsMySql1.placompte.AcceptChanges()
        If id = "0" Or id = "" Then
            DsMySql1.placompte.Clear()
            DsMySql1.placompte.AcceptChanges()
            ' Sorting on the account cast to text puts each account before the ones that start
            ' with its digits: 43, 430, 4300001, 44 instead of numeric order.
            dt = New MySqlDataAdapter("Select * From placompte Where (NomExercici='" & EscapaSql(GVNomExercici) & "' and IdEmpresa=" & GVIdEmpresa & ") Order By CAST(Compte AS CHAR)", con.myCon)
            dt.Fill(DsMySql1, "placompte")
        Else
            If CompteExisteix(id) Then
                DsMySql1.placompte.Clear()
                DsMySql1.placompte.AcceptChanges()
                ' id must parse as an Integer here; CInt throws for non-numeric text or for a
                ' value above 2147483647.
                dt = New MySqlDataAdapter("Select * From placompte  Where Compte=" & CInt(id) & " And (NomExercici='" & EscapaSql(GVNomExercici) & "' and IdEmpresa=" & GVIdEmpresa & ") Order By CAST(Compte AS CHAR)", con.myCon)
                dt.Fill(DsMySql1, "placompte")
            End If
        End If

        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()
        ' The progress bar maximum equals the number of rows just loaded.
        BarraPro.Maximum = DsMySql1.placompte.Rows.Count
    End Sub
    ''' <summary>
    ''' Builds the tree recursively from the placompte rows already in DsMySql1. Nothing starts from
    ''' the roots (CompteSuperior=0) in TrComptes; a node finds its children by the account number
    ''' held in its Tag, sorted by Compte.
    ''' </summary>
    Private Sub CrearNodosDelpadre(ByVal nodePare As AdvancedDataGridView.TreeGridNode)
        Dim i As Integer = 0
        Dim DrSubcomptes() As DataRow
        Dim Nsubcomptes() As AdvancedDataGridView.TreeGridNode

        If nodePare IsNot Nothing Then
            DrSubcomptes = DsMySql1.placompte.Select("CompteSuperior=" & nodePare.Tag, "Compte")
            If DrSubcomptes.Length > 0 Then
                ' ReDim with n gives n+1 slots; the Preserve after the loop trims the array back
                ' to n.
                ReDim Nsubcomptes(DrSubcomptes.Length)
                For i = 0 To DrSubcomptes.Length - 1
                    Nsubcomptes(i) = nodePare.Nodes.Add(DrSubcomptes(i)("Compte").ToString, DrSubcomptes(i)("Designacio").ToString, DrSubcomptes(i)("Actiu").ToString, DrSubcomptes(i)("NRT").ToString, SelDiv(DrSubcomptes(i)("Multi").ToString), SelPag(DrSubcomptes(i)("FormaPagament").ToString))
                    Nsubcomptes(i).ImageIndex = 6
                    ' The Tag is placed directly into the Select filter when the next level is
                    ' built, so it must stay the raw account value.
                    Nsubcomptes(i).Tag = DrSubcomptes(i)("Compte")
                    If nodePare.Nodes.Buscar(Nsubcomptes(i), Nothing) IsNot Nothing Then
                        ' Compute returns DBNull when no row has this account as its parent, so
                        ' leaves get no recursive call; for example, 4300001 with no children
                        ' stops here.
                        If DsMySql1.placompte.Compute("Max(Compte)", "CompteSuperior=" & DrSubcomptes(i)("Compte")) IsNot DBNull.Value Then
                            CrearNodosDelpadre(Nsubcomptes(i))
                        End If
                    End If
                Next
                If Nsubcomptes.Length > 0 Then ReDim Preserve Nsubcomptes(Nsubcomptes.Length - 2)
            End If
        Else
            DrSubcomptes = DsMySql1.placompte.Select("CompteSuperior=" & 0, "Compte")
            If DrSubcomptes.Length > 0 Then
                ReDim Nsubcomptes(DrSubcomptes.Length)
                For i = 0 To DrSubcomptes.Length - 1
                    Nsubcomptes(i) = TrComptes.Nodes.Add(DrSubcomptes(i)("Compte"), DrSubcomptes(i)("Designacio"), DrSubcomptes(i)("Actiu").ToString, DrSubcomptes(i)("NRT").ToString, SelDiv(DrSubcomptes(i)("Multi").ToString), SelPag(DrSubcomptes(i)("FormaPagament").ToString))
                    Nsubcomptes(i).ImageIndex = 6
                    Nsubcomptes(i).Tag = DrSubcomptes(i)("Compte")
                    ' Root nodes recurse without the leaf check; a root with no children just gets
                    ' an empty Select and returns.
                    If TrComptes.Nodes.Buscar(Nsubcomptes(i), Nothing) IsNot Nothing Then
                        CrearNodosDelpadre(Nsubcomptes(i))
                    End If
                Next
                If Nsubcomptes.Length > 0 Then ReDim Preserve Nsubcomptes(Nsubcomptes.Length - 2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads one account row into the edit controls by column position (0 account, 1 designation, 3
    ''' multicurrency, 4 state, 5 to 19 contact, bank and payment data, 20 NRT, 21 fiscal name), so
    ''' changing the column order of placompte shifts every field; FOR UPDATE asks MySQL to lock the
    ''' row.
    ''' </summary>
    Private Sub omplirDades(ByVal id As String)
        If lector IsNot Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()
        lector = con.executaSelect("Select * From placompte Where Compte='" & _
                                    EscapaSql(id) & "' And NomExercici='" & EscapaSql(GVNomExercici) & "' and IdEmpresa=" & GVIdEmpresa & " For Update")
        Dim iban As String
        ' A NullReferenceException anywhere in the loop ends the load silently and keeps the
        ' fields filled so far.
        Try
            BTGuardar.Visible = True
            Do While lector.Read

                ' The account box is only filled when it is empty, so a number already typed is
                ' kept.
                If TxtNumCompte.Text = "" Then If Not lector.IsDBNull(0) Then TxtNumCompte.Text = lector.GetInt32(0)

                If Not lector.IsDBNull(1) Then TxtDesignacio.Text = lector.GetString(1)
                If Not lector.IsDBNull(4) Then SelEstat(lector.GetString(4))

                If Not lector.IsDBNull(20) Then TxtNRT.Text = lector.GetString(20)
                Try
                    ' A value that cannot be read as a Boolean leaves the box unchecked instead of
                    ' stopping the load.
                    If Not lector.IsDBNull(3) Then Multimoneda.Checked = lector.GetBoolean(3) Else Multimoneda.Checked = False
                Catch ex As InvalidCastException
                    Multimoneda.Checked = False
                End Try
                If Not lector.IsDBNull(21) Then txtNomFiscal.Text = lector.GetString(21)
                If Not lector.IsDBNull(5) Then TxtAdreca.Text = lector.GetString(5)
                If Not lector.IsDBNull(6) Then TxtPoblacio.Text = lector.GetString(6)
                Try
                    ' A null country clears the selection; errors while setting SelectedValue are
                    ' ignored so the remaining fields still load.
                    If lector.IsDBNull(7) Then
                        cbPaís.SelectedIndex = -1
                    Else
                        cbPaís.SelectedValue = lector.GetInt64(7)
                    End If
                Catch ex As Exception

                End Try
                Try
                    If lector.IsDBNull(8) Then
                        CbBanc.SelectedIndex = -1
                    Else
                        CbBanc.SelectedValue = lector.GetInt64(8)
                    End If
                Catch ex As Exception

                End Try
                If Not lector.IsDBNull(10) Then
                    txtIBAN.Text = lector.GetString(10)
                    iban = txtIBAN.Text
                End If
                If Not lector.IsDBNull(11) Then txtSwift.Text = lector.GetString(11)
                ' A null payment method falls back to formaPagamentDefecte; an error while
                ' selecting a stored one is ignored.
                If Not lector.IsDBNull(14) Then
                    Try
                        seleccionaFormaPagament(lector.GetInt64(14))
                    Catch ex As Exception

                    End Try
                Else
                    formaPagamentDefecte()
                End If

                If Not lector.IsDBNull(15) Then TxtTelefon.Text = lector.GetString(15)
                If Not lector.IsDBNull(16) Then TxtMobil.Text = lector.GetString(16)
                If Not lector.IsDBNull(17) Then TxtFax.Text = lector.GetString(17)
                If Not lector.IsDBNull(18) Then TxtMail.Text = lector.GetString(18)

                If Not lector.IsDBNull(19) Then TxtComentari.Text = lector.GetString(19)
            Loop
        Catch ex As NullReferenceException

        End Try
        If Not lector Is Nothing Then lector.Close() 'Tanquem lector
        If Not lector2 Is Nothing Then lector2.Close() 'Tanquem lector
    End Sub
    ''' <summary>
    ''' Deletes an account after confirmation. Deletion is refused when TeMoviment reports a use of
    ''' the account or of a direct subaccount, or when the ledger has entries under its prefix;
    ''' afterwards the grid is reloaded, the tree updated and the form cleared.
    ''' </summary>
    Private Sub BorrarDades(ByVal id As String)

        Dim confirmacio As Integer
        Dim confirmacioFamilia As Integer
        Dim estic As String
        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()

        confirmacio = MsgBox("Supressió d'aquest Compte?", MsgBoxStyle.OkCancel)

        ' MsgBox returns 1 for OK and 2 for Cancel; confirmacio later decides whether the tree
        ' node is removed, so refusal paths set it to 2.
        If confirmacio = 1 Then
            If Not lector2 Is Nothing Then lector2.Close()
            If Not lector Is Nothing Then lector.Close()
            If id <> "" Then
                If CompteExisteix(id) Then
                    estic = TeMoviment(id)
                    ' A non-empty result from TeMoviment lists where the account is used and is
                    ' shown to the user.
                    If estic <> "" Then
                        MsgBox("Supressió prohibida, compte relacionat a: " & vbNewLine & vbNewLine & estic)
                        If Not lector Is Nothing Then lector.Close()
                        If Not lector2 Is Nothing Then lector2.Close()
                        Exit Sub
                    End If
                    lector2 = con.executaSelect("Select * From placompte Where CompteSuperior='" & EscapaSql(id) & "' And NomExercici='" & EscapaSql(GVNomExercici) & "' and IdEmpresa=" & idEmpresa)
                    ' The subaccounts are read first: TeMoviment runs its own queries on the same
                    ' connection, which allows one open reader.
                    Dim subcomptes As New List(Of String)
                    Do While lector2.Read
                        If Not lector2.IsDBNull(0) Then subcomptes.Add(lector2.GetString(0))
                    Loop
                    lector2.Close()
                    If subcomptes.Count > 0 Then
                        Try
                            ' Only direct subaccounts (CompteSuperior=id) are checked with
                            ' TeMoviment; deeper levels are not read here.
                            For Each subcompte As String In subcomptes
                                    estic = TeMoviment(subcompte)
                                    If estic <> "" Then
                                        MsgBox("Supressió prohibida, subcomptes relacionats a: " & vbNewLine & vbNewLine & estic)
                                        If Not lector Is Nothing Then lector.Close()
                                        If Not lector2 Is Nothing Then lector2.Close()
                                        confirmacio = 2
                                        Exit Sub
                                    End If
                            Next
                            ' The number in TxtNumCompte, with spaces, dots and commas removed, is
                            ' matched as a text prefix: "43" matches ledger entries for 430 and
                            ' 4300001.
                            If con.Existeix("Select * from major where (idempresa=" & GVIdEmpresa & " AND nomexercici='" & EscapaSql(GVNomExercici) & "') and cast(compte as char)LIKE'" & EscapaSql(TxtNumCompte.Text.Replace(" ", "").Replace(".", "").Replace(",", "")) & "%'") Then
                                MsgBox("Aquest Compte conté subcomptes, que es fan servir en el major. Supressió prohibida.")
                                confirmacio = 2
                            Else
                                confirmacioFamilia = MsgBox("Aquest Compte conté subcomptes, supressió de tota la familia d'aquest compte?", MsgBoxStyle.OkCancel)
                                If confirmacioFamilia = 1 Then
                                    ' The family is deleted by prefix, so deleting 43 removes 43,
                                    ' 430, 4300001 and any other account starting with 43 in this
                                    ' exercise and company.
                                    con.ExecutaInsert("delete from placompte where compte like '" & EscapaSql(id) & "%' and nomExercici='" & EscapaSql(GVNomExercici) & "' and IdEmpresa=" & idEmpresa)
                                Else
                                    confirmacio = 2
                                End If
                            End If
                        Catch ex As MySqlException
                            ' A database error here only closes the readers; confirmacio stays 1.
                            If Not lector Is Nothing Then lector.Close()
                            If Not lector2 Is Nothing Then lector2.Close()
                        End Try
                    Else
                        If Not lector2 Is Nothing Then lector2.Close()
                        If Not lector Is Nothing Then lector.Close()
                        ' With no subaccounts, only the row itself is deleted.
                        con.ExecutaInsert("Delete From placompte Where Compte='" & EscapaSql(id) & "' And NomExercici='" & EscapaSql(GVNomExercici) & "' and idEmpresa=" & idEmpresa)
                    End If
                Else
                    MsgBox("Compte inexistent.")
                    confirmacio = 2
                End If
            End If
        End If

        If Not lector2 Is Nothing Then lector2.Close()
        If Not lector Is Nothing Then lector.Close()
        ' The full plan is reloaded so the dataset reflects the database after the delete.
        Call omplirGrid("0")
        ' The tree is hidden while it changes and shown again after the refresh below.
        TrComptes.Visible = False
        If id.ToString <> "" And id.ToString <> "0" Then

            If confirmacio = 1 Then
                Try
                    ' If finding or removing the node raises a NullReferenceException, the tree is
                    ' rebuilt from the roots using the reloaded data.
                    TrComptes.Nodes.Remove(TrComptes.Nodes.BuscarTag(CLng(id.ToString), Nothing))
                Catch ex As NullReferenceException
                    CrearNodosDelpadre(Nothing)
                End Try
            End If
        End If
        TrComptes.Refresh()
        TrComptes.Visible = True
        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()
        netejaTot(True)
    End Sub

    ''' <summary>
    ''' Fills Exercicis1 with the company's exercises that start after Rutines.getDataFinal,
    ''' formatted as yyyy/MM/dd for the cast. It returns True only when this fill added rows, and
    ''' any error counts as none found. The table is not cleared first, so repeated calls add to
    ''' what it already holds.
    ''' </summary>
    Private Function OmplirDsExercicis() As Boolean
        Dim trobat As Boolean = False
        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()
        Try
            dt = New MySqlDataAdapter("Select * From exercicis Where cast(DataInici as date)>cast('" & Rutines.getDataFinal.ToString("yyyy/MM/dd") & "' as date) and IdEmpresa=" & idEmpresa, con.myCon)
            If dt.Fill(DsMySql1, "Exercicis1") > 0 Then
                trobat = True
            Else
                trobat = False
            End If
        Catch ex As Exception
            trobat = False
        End Try
        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()
        Return trobat
    End Function
    ''' <summary>
    ''' Same pattern for caller-supplied SQL into PlCompteTemp; True means this query returned rows,
    ''' which makes it usable as an existence test.
    ''' </summary>
    Private Function OmplirDsPlcompteTemp(ByVal TxtSql As String) As Boolean
        Dim trobat As Boolean = False
        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()
        Try
            dt = New MySqlDataAdapter(TxtSql, con.myCon)
            If dt.Fill(DsMySql1, "PlCompteTemp") > 0 Then
                trobat = True
            Else
                trobat = False
            End If
        Catch ex As Exception
            trobat = False
        End Try
        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()
        Return trobat
    End Function

    ''' <summary>
    ''' Copies the account in TxtNumCompte into each later exercise that lacks it. The insert is
    ''' built by concatenation: txtSql must end inside an open quote before the exercise name, then
    ''' come the name, a closing quote, null and the payment id from donamFormaPagament, and txtSql2
    ''' supplies the rest; with exercise EX2 and payment 3 the text is txtSql &amp; "EX2',null,3"
    ''' &amp; txtSql2.
    ''' </summary>
    Private Sub DuplicarCompte(ByVal txtSql As String, ByVal txtSql2 As String)
        Dim fila As DataRow
        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()

        If OmplirDsExercicis() Then
            For Each fila In DsMySql1.Tables("Exercicis1").Rows
                ' When the account already exists in that exercise the insert is skipped, so
                ' running this again does not add a second copy.
                If OmplirDsPlcompteTemp("Select * From placompte Where IdEmpresa=" & idEmpresa & " and NomExercici='" & _
                                        fila!NomExercici & "' And compte='" & EscapaSql(TxtNumCompte.Text) & "'") = False Then
                    con.ExecutaInsert(txtSql & fila!NomExercici & "',null," & donamFormaPagament() & txtSql2)
                End If
            Next
        End If
        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()
    End Sub
#End Region
End Class
