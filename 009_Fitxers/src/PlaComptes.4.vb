' Saves, clears and places chart-of-accounts entries for this form, and lists the tables where an
' account is used. guardActua drives a save: it trims the account number, updates an existing
' account through ActualitzaDades or inserts it through GuardarDades, then reloads the grid. When
' a save has set ActualitzaTree, it builds a TreeGridNode from the placompte dataset row and hands
' it to InsertNou. InsertNou moves any old node's children under the new node and opens its
' ancestors through desplegarPare. The methods share the readers lector and lector2, which they
' close before and after use, and the flags act, ActualitzaTree and NodoTemporal; every query is
' limited to the current company, and most also to the current exercise name.
Imports System.Windows.Forms.DataGridView
Imports ClassesBd
Imports ClassesBd.ClFiltraSql
Imports MySql.Data.MySqlClient
Imports Ajudes
Imports AdvancedDataGridView


Partial Public Class PlaComptes
    Inherits System.Windows.Forms.Form

    'Subroutina que actualitza les dades d'un compte
    Private Sub ActualitzaDades(ByVal id As String)

        ' Both readers are closed before the updates run, so no earlier reader is still open while
        ' they execute.
        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()

        ' A blank state item is replaced by the first list entry, so the Actiu column always gets
        ' a value from the list.
        If EstatCompte.SelectedItem.ToString = "" Then
            EstatCompte.SelectedIndex = 0
            EstatCompte.SelectAll()
        End If

        ' Text fields go through fltrSql and then FltrNulls. Multi concatenates the Boolean
        ' directly, so it is written as its string form. FormaPagament comes from
        ' donamFormaPagament. The row is matched by the normalised account number, exercise name
        ' and company.
        con.ExecutaInsert("Update placompte Set Designacio=" & FltrNulls(ClFiltraSql.fltrSql(TxtDesignacio.Text)) & _
                           ",Multi=" & Multimoneda.Checked & _
                           ",Actiu=" & FltrNulls(EstatCompte.SelectedItem.ToString) & _
                           ",Adreca=" & FltrNulls(ClFiltraSql.fltrSql(TxtAdreca.Text)) & _
                           ",Poblacio=" & FltrNulls(ClFiltraSql.fltrSql(TxtPoblacio.Text)) & _
       ",Pais=" & FltrNulls(ClFiltraSql.fltrSql(cbPaís.SelectedValue)) & _
       ",Banc=" & FltrNulls(ClFiltraSql.fltrSql(CbBanc.SelectedValue)) & _
       ",CompteBanc=" & FltrNulls(ClFiltraSql.fltrSql(txtIBAN.Text)) & _
       ",FormaPagament=" & donamFormaPagament() & _
                           ",Telefon=" & FltrNulls(ClFiltraSql.fltrSql(TxtTelefon.Text)) & _
                           ",Mobil=" & FltrNulls(ClFiltraSql.fltrSql(TxtMobil.Text)) & _
                           ",Fax=" & FltrNulls(ClFiltraSql.fltrSql(TxtFax.Text)) & _
                           ",Mail=" & FltrNulls(ClFiltraSql.fltrSql(TxtMail.Text)) & _
                           ",Comentari=" & FltrNulls(ClFiltraSql.fltrSql(TxtComentari.Text)) & _
                           ",NRT=" & FltrNulls(ClFiltraSql.fltrSql(TxtNRT.Text)) & _
       ",NomFiscal=" & FltrNulls(ClFiltraSql.fltrSql(txtNomFiscal.Text)) & _
       ",Swift=" & FltrNulls(ClFiltraSql.fltrSql(txtSwift.Text)) & _
       " Where Compte=" & ValorCompte(id) & " And NomExercici='" & GlobalVars.GV.GVNomExercici & "' And IdEmpresa=" & idEmpresa)
        ' The account's description is copied to its major ledger rows. Any failure here is
        ' swallowed, so the flags below are still set once placompte has been updated.
        Try


            'Actualitzem també major
            con.ExecutaInsert("Update major set DescCompte=" & FltrNulls(ClFiltraSql.fltrSql(TxtDesignacio.Text)) & _
                            " Where compte=" & ValorCompte(id) & " and (NomExercici='" & GlobalVars.GV.GVNomExercici & "' and IdEmpresa=" & idEmpresa & ")")

        Catch ex As Exception

        End Try
        ' After an update, act is cleared because the form no longer edits an existing account.
        ' ActualitzaTree tells guardActua to rebuild this account's tree node.
        marcaMajorSaveOK = True

        act = False
        ActualitzaTree = True

        ' netejaTot empties the form after the save and clears act again.
        netejaTot()

        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()

    End Sub

    ' Retorna el número de compte en forma numèrica per a les consultes
    Private Function ValorCompte(ByVal id As String) As String
        ' Parsing with NumberStyles.Integer and the invariant culture allows surrounding spaces
        ' and a leading sign, and drops leading zeros. For example, " 0043 " becomes "43". Text
        ' that is not a whole number throws FormatException, and a value outside the Long range
        ' throws OverflowException.
        Return Long.Parse(id, System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Passing False keeps TxtNumCompte, so only the detail fields are reset. errNumIOF is declared
    ''' once so both catch clauses below can reuse it.
    ''' </summary>
    Private Sub netejaTot(Optional ByVal netejaNumCompte As Boolean = True)
        Dim errNumIOF As System.IndexOutOfRangeException
        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()

        ' The payment method is reset to its default before the text fields are cleared.
        formaPagamentDefecte()


        If netejaNumCompte Then TxtNumCompte.Text = ""
        TxtDesignacio.Text = ""
        TxtNRT.Text = ""
        EstatCompte.SelectedIndex = 0
        Multimoneda.Checked = False
        TxtAdreca.Text = ""
        txtNomFiscal.Text = ""
        TxtTelefon.Text = ""
        TxtMobil.Text = ""
        TxtFax.Text = ""
        TxtMail.Text = ""
        TxtComentari.Text = ""
        LCompte.Text = ""
        LCompteNom.Text = ""
        txtSwift.Text = ""
        txtIBAN.Text = ""
        chkSplitIBAN.Checked = False

        ' The first tab is shown again after the reset.
        Opcions.SelectTab(0)
        Try
            ' An index of -1 removes the country selection. Any IndexOutOfRangeException is
            ' ignored, and the bank combo below is handled the same way.
            cbPaís.SelectedIndex = -1
        Catch errNumIOF
        End Try
        Try
            CbBanc.SelectedIndex = -1
        Catch errNumIOF
        End Try
        TxtPoblacio.Text = ""
        act = False

        ' Focus returns to the account number, ready for the next entry.
        TxtNumCompte.Focus()
    End Sub


    ' Comprovem si un número de compte te moviment associat
    ' Retorna el nom de la taula associada on es troba el moviment
    Function TeMoviment(id As String) As String
        ' Each block below follows one pattern: query one table for the account, append an
        ' indented label if any row comes back, and close the reader. An empty result means no
        ' table references the account. For example, an account found in major and pressupost
        ' returns two lines, "-Major" and "-Pressupost", each indented and ending in a newline.
        Dim Moviments As String = ""
        ' Major
        If Not lector Is Nothing Then lector.Close()
        ' Major rows whose estatoperacio is 'Esborrany' are excluded, so only those rows are
        ' ignored when checking for entries.
        If id <> "" Then lector = con.executaSelect("Select Compte From major Where Compte=" & ValorCompte(id) & " And NomExercici='" & GlobalVars.GV.GVNomExercici & "' And IdEmpresa=" & idEmpresa & " And estatoperacio<>'Esborrany'")

        Try
            ' The query is repeated here when lector is still Nothing.
            If lector Is Nothing Then
                lector = con.executaSelect("Select Compte From major Where Compte=" & ValorCompte(id) & " And NomExercici='" & GlobalVars.GV.GVNomExercici & "' And IdEmpresa=" & idEmpresa & " And estatoperacio<>'Esborrany'")
            End If
            If lector.HasRows Then
                If Not lector Is Nothing Then lector.Close()
                Moviments += "       -Major" & vbNewLine
            Else
                If Not lector Is Nothing Then lector.Close()
            End If
        Catch ex As MySqlException
            If Not lector Is Nothing Then lector.Close()
        End Try
        If Not lector Is Nothing Then lector.Close()

        ' Amortitzacions
        If Not lector Is Nothing Then lector.Close()
        ' An amortitzacions row counts if the account appears in any of its three account columns.
        If id <> "" Then lector = con.executaSelect("Select Compte From amortitzacions Where (Compte=" & ValorCompte(id) & " or CompteAmortitzacio=" & ValorCompte(id) & " or CompteImmobilitzat=" & ValorCompte(id) & ") And NomExercici='" & GlobalVars.GV.GVNomExercici & "' And IdEmpresa=" & idEmpresa)

        Try
            If lector.HasRows Then
                If Not lector Is Nothing Then lector.Close()
                Moviments += "       -Amortitzacions" & vbNewLine
            Else
                If Not lector Is Nothing Then lector.Close()
            End If
        Catch ex As MySqlException
            If Not lector Is Nothing Then lector.Close()
        End Try
        If Not lector Is Nothing Then lector.Close()

        ' Operacions predefinides
        If Not lector Is Nothing Then lector.Close()
        If id <> "" Then lector = con.executaSelect("Select Compte From opepredefi Where Compte=" & ValorCompte(id) & " And NomExercici='" & GlobalVars.GV.GVNomExercici & "' And IdEmpresa=" & idEmpresa)

        Try
            If lector.HasRows Then
                If Not lector Is Nothing Then lector.Close()
                Moviments += "       -Operacions Predefinides" & vbNewLine
            Else
                If Not lector Is Nothing Then lector.Close()
            End If
        Catch ex As MySqlException
            If Not lector Is Nothing Then lector.Close()
        End Try
        If Not lector Is Nothing Then lector.Close()

        ' Pressupost
        If Not lector Is Nothing Then lector.Close()
        If id <> "" Then lector = con.executaSelect("Select Compte From pressupost Where Compte=" & ValorCompte(id) & " And NomExercici='" & GlobalVars.GV.GVNomExercici & "' And IdEmpresa=" & idEmpresa)

        Try
            If lector.HasRows Then
                If Not lector Is Nothing Then lector.Close()
                Moviments += "       -Pressupost" & vbNewLine
            Else
                If Not lector Is Nothing Then lector.Close()
            End If
        Catch ex As MySqlException
            If Not lector Is Nothing Then lector.Close()
        End Try
        If Not lector Is Nothing Then lector.Close()


        ' Venciments
        If Not lector Is Nothing Then lector.Close()
        ' Venciments are matched by company only, so due dates from any exercise count.
        If id <> "" Then lector = con.executaSelect("Select Compte From venciment Where Compte=" & ValorCompte(id) & " And IdEmpresa=" & idEmpresa)

        Try
            If lector.HasRows Then
                If Not lector Is Nothing Then lector.Close()
                Moviments += "       -Venciments" & vbNewLine
            Else
                If Not lector Is Nothing Then lector.Close()
            End If
        Catch ex As MySqlException
            If Not lector Is Nothing Then lector.Close()
        End Try
        If Not lector Is Nothing Then lector.Close()

        ' comptes resultats
        If Not lector Is Nothing Then lector.Close()
        ' The configuracio row is matched when the account is the one set as ComptesResultat.
        If id <> "" Then lector = con.executaSelect("Select id From configuracio Where (ComptesResultat=" & ValorCompte(id) & ") And IdEmpresa=" & idEmpresa)

        Try
            If lector.HasRows Then
                If Not lector Is Nothing Then lector.Close()
                Moviments += "       -Configuració" & vbNewLine
            Else
                If Not lector Is Nothing Then lector.Close()
            End If
        Catch ex As MySqlException
            If Not lector Is Nothing Then lector.Close()
        End Try
        If Not lector Is Nothing Then lector.Close()


        Return Moviments
    End Function

    ''' <summary>
    ''' A save only runs when the number is non-empty and does not start with "0". Otherwise only
    ''' ActualitzaTree is reset.
    ''' </summary>
    Private Sub guardActua()
        Dim Num As String = ""
        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()

        ' Si existeix el número de compte
        If Not String.IsNullOrEmpty(TxtNumCompte.Text) And Not TxtNumCompte.Text.StartsWith("0") Then
            If TxtNumCompte.Text.Length > 8 Then
                ' Numbers longer than 8 characters keep their first 8 characters. For example
                ' "123456789" becomes "12345678".
                TxtNumCompte.Text = TxtNumCompte.Text.Substring(0, 8)
            End If
            ' Num keeps the trimmed number for every step that follows, even after ActualitzaDades
            ' clears the text box through netejaTot.
            Num = TxtNumCompte.Text
            'validem el número i si ja existeix fem el update, si no, l''inserim
            If act And CompteExisteix(TxtNumCompte.Text) Then
                ActualitzaDades(Num)
            Else
                GuardarDades(Num)
            End If
                ' The tree is hidden while it is reloaded and the node is placed, then shown again
                ' below.
                TrComptes.Visible = False
                omplirGrid(Num)
                ' The node is added only when a save set ActualitzaTree (an edited account's node
                ' is replaced by InsertNou). The flag is reset on exit.
                If ActualitzaTree Then
                    Dim nouNode As New TreeGridNode
                    Dim rows(5) As Object
                    ' The saved row is read back from the dataset that omplirGrid(Num) has just
                    ' loaded. DR(0) assumes that row is present.
                    Dim DR() = DsMySql1.placompte.Select("Compte=" + Num, "Compte")
                    rows(0) = DR(0)("Compte")
                    rows(1) = DR(0)("Designacio")
                    rows(2) = DR(0)("Actiu")
                    rows(3) = DR(0)("NRT")
                    ' rows holds six cells in the tree's column order: number, designation, Actiu,
                    ' NRT, then the values from SelDiv and SelPag.
                    rows(4) = SelDiv(DR(0)("Multi"))
                    rows(5) = SelPag(DR(0)("FormaPagament"))

                    Try
                        ' Any error while creating the cells is swallowed, and the node is still
                        ' tagged and inserted.
                        nouNode.CreateCells(TrComptes, rows)
                    Catch ex As Exception

                    End Try

                    ' The Tag holds the account number. InsertNou casts it to Long to search the
                    ' tree with BuscarTag.
                    nouNode.Tag = DR(0)("Compte")
                    ' The node is placed under the row's CompteSuperior, which InsertNou uses as
                    ' the parent's tag.
                    InsertNou(nouNode, DR(0)("CompteSuperior"))
                End If

                ' The grid is loaded again with "0" after the node has been placed.
                omplirGrid("0")

                TrComptes.Refresh()
                TrComptes.Update()

                TrComptes.Visible = True
            ' NodoTemporal is tagged with the saved number whenever that account exists.
            If CompteExisteix(Num) Then
                NodoTemporal = New TreeGridNode
                NodoTemporal.Tag = Num.ToString
            End If
        End If

        ActualitzaTree = False

        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()
    End Sub

    Private Sub Multimoneda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Multimoneda.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub

    ''' <summary>
    ''' Superior is the parent account number. If no node with that tag is found, the code falls
    ''' back to the catch block and adds the node at the root.
    ''' </summary>
    Private Sub InsertNou(ByVal nouNode As TreeGridNode, ByVal Superior As Integer)
        Dim Limit As Integer = 0
        Dim cont2 As Integer = 0
        Dim cont3 As Integer = 0

        Dim codisuperior As String = ""
        ' NodoTemporal is reused here as the search key: its Tag is set to the parent number below
        ' and passed to Buscar.
        NodoTemporal = New TreeGridNode

        Dim Node3 As TreeGridNode

        Dim DR() As Data.DataRow = Nothing

        'Cancel·lar selecció de cel·les
        Try
            ' A NullReferenceException means there is no current cell, so there is nothing to
            ' deselect.
            TrComptes.CurrentCell.Selected = False
        Catch ex As NullReferenceException
        End Try
        NodoTemporal.Tag = Superior.ToString
        '  Consultes per buscar un node amb superior
        'si existeix el superior del compte a actualitzar en aquest node per la cerca (si existeix fés la cerca)
        Try
            ' If Buscar returns Nothing, reading Tag throws NullReferenceException, which sends
            ' control to the root-level branch below.
            If TrComptes.Nodes.Buscar(NodoTemporal, Nothing).Tag Is Nothing Then
                Node3 = CType(TrComptes.Nodes.Buscar(NodoTemporal, Nothing).Tag, TreeGridNode)
            Else
                Node3 = TrComptes.Nodes.Buscar(NodoTemporal, Nothing)
            End If
            ' Segona cerca per tag, si existeix amb tag posatr però no a la primera cerca, pot ser que aquest node sigui el pare d'un altre
            If Not Node3.Nodes.BuscarTag(CType(nouNode.Tag, Long), Nothing) Is Nothing Then ' Hem de traslladsr els nodes fills al node recent afegit
                Try
                    ' Inserim els nodes fills
                    For cont = 0 To Node3.Nodes.BuscarTag(CType(nouNode.Tag, Long), Nothing).Nodes.Count - 1
                        nouNode.Nodes.Add(Node3.Nodes.BuscarTag(CType(nouNode.Tag, Long), Nothing).Nodes(cont))
                    Next
                    If Not Node3.Parent Is Nothing Then
                        desplegarPare(Node3.Parent)

                    End If
                    Node3.Nodes.Remove(Node3.Nodes.BuscarTag(CType(nouNode.Tag, Long), Nothing))

                Catch ex As Exception

                End Try
            Else
                If Not Node3.Parent Is Nothing Then
                    desplegarPare(Node3.Parent)

                End If

            End If
            If Not Node3.Parent Is Nothing Then
                desplegarPare(Node3.Parent)
            End If

            ' The parent node is given image index 6 once it has a child.
            Node3.ImageIndex = 6


            ' When the parent already has children, the new node goes at position 1. For example,
            ' children A, B become A, new, B.
            If Node3.Nodes.Count = 0 Then
                Node3.Nodes.Add(nouNode)
            Else
                Node3.Nodes.Insert(1, nouNode)
            End If

        Catch ex As NullReferenceException
            ' This is the root-level path. As above, an existing node with the same tag gives its
            ' children to nouNode and is removed before nouNode is added to the top level.
            If Not TrComptes.Nodes.BuscarTag(CType(nouNode.Tag, Long), Nothing) Is Nothing Then
                Try
                    For cont = 0 To TrComptes.Nodes.BuscarTag(CType(nouNode.Tag, Long), Nothing).Nodes.Count - 1
                        nouNode.Nodes.Add(TrComptes.Nodes.BuscarTag(CType(nouNode.Tag, Long), Nothing).Nodes(cont))
                    Next
                    TrComptes.Nodes.Remove(TrComptes.Nodes.BuscarTag(CType(nouNode.Tag, Long), Nothing))

                Catch ex2 As Exception

                End Try
            End If
            TrComptes.Nodes.Add(nouNode)
        End Try

        TrComptes.Refresh()

        Try
            ' Nodes below the first level have their ancestors expanded so the new node is visible
            ' before it is selected.
            If nouNode.Level > 1 Then
                desplegarPare(nouNode.Parent)
            Else
            End If
        Catch ex As NullReferenceException
        End Try

        nouNode.Selected = True

    End Sub

    ' Rutina que desplega fins el pare
    Private Sub desplegarPare(ByVal nod As TreeGridNode)
        ' The exception variable is declared once for reuse in the catch clause below.
        Dim errNRE As NullReferenceException

        If nod Is Nothing Then
            Exit Sub
        End If

        ' For deeper nodes, both branches expand the parent and the node. Only the Else branch
        ' also calls this method again on the parent, so expansion can continue up the tree.
        If nod.Level > 1 Then
            If Not nod.Parent Is Nothing Then
                If nod.Parent.Expand = True Then
                    nod.Parent.Expand()
                    nod.Expand()
                Else
                    nod.Parent.Expand()
                    nod.Expand()
                    desplegarPare(nod.Parent)
                End If
            Else

            End If
        Else
            Try
                ' A node at level 1 or above the first level is found again by its tag and
                ' expanded. A NullReferenceException from the search or the cast is ignored.
                TrComptes.Nodes.BuscarTag(CType(nod.Tag, Long), CType(nod.Parent, TreeGridNode)).Expand()
            Catch errNRE
            End Try

        End If
    End Sub

    ''' <summary>
    ''' The form is cleared before the row's account is loaded, so no field keeps data from the
    ''' previous account.
    ''' </summary>
    Private Sub TrComptes_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles TrComptes.CellMouseDoubleClick
        ' D'aquesta manera ens assegurem de llevar tots els controls de la fitxa abans de posar dades

        Try
            netejaTot()
            ' The current row's Tag carries the account number that omplirDades loads.
            omplirDades(TrComptes.CurrentRow.Tag)
            BTGuardar.Visible = True
            ' After loading, the save button is shown and the second tab opens with the account's
            ' details.
            Opcions.SelectTab(1)
        Catch err As NullReferenceException
            ' En clicar a sobre del - no fem res
        End Try
    End Sub

    Private Sub EstatCompte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EstatCompte.KeyPress
        ' Printable characters are replaced with Chr(0), which blocks typing. Control keys such as
        ' Backspace and Tab still pass through.
        If Not Char.IsControl(e.KeyChar) Then 'Fem que no es pugui escriure al combo
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub Configuracio()
        ' Depenent de la configuració deshabilitem les opcions que no necessitem

        Dim contA2 As Object = DsMySql1.Config.Rows(0)("Multimoneda")

        ' The Multimoneda setting may be stored as a number or a Boolean. 1 or True shows both
        ' controls, 0 or False hides them, and any other value leaves them unchanged.
        If contA2 = 1 OrElse contA2 = True Then
            Multimoneda.Visible = True
            'Configurar dades de visibilitat
            Try
                ' Mon's visibility change is wrapped in Try, so an exception there does not stop
                ' the configuration.
                Mon.Visible = True
            Catch ex As Exception
            End Try
        ElseIf contA2 = 0 OrElse contA2 = False Then
            Multimoneda.Visible = False
            Try
                Mon.Visible = False
            Catch ex As Exception
            End Try
        Else
        End If
    End Sub

    Private Sub Opcions_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opcions.SelectedIndexChanged

    End Sub

    Private Sub BtAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAjuda.Click
        ' The help button only calls ajudaCompte.
        ajudaCompte()
    End Sub

End Class
