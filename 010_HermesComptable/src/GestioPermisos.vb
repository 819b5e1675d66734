' Lets an administrator grant or revoke, per user and company, which menu options are enabled, and
' edit an accounts-privilege string stored with them. When shown, the form loads user levels,
' users, the session user's companies, the menu options and the company-user links into DsGral.
' Choosing a user row or a company calls posarPermisos, which finds that link's
' IdOpcions_Prohibides id, loads its menuempresausuari rows into DsEditable and has marcaOKO paint
' each menu grid row with image 3 or 4. A right click records the clicked option in CodiOpc and
' CodiOpcPare. Habilitar or Deshabilitar then add or delete DsEditable rows, GuardarCanvis writes
' them back through DTE, and the view is repainted.
Imports ClassesBd
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Public Class GestioPermisos
    'Variables de connexio amb la base de dades
    Dim con As ClassesBd.UtilitatsBD
    Dim rutina As ClassesBd.RutinesUtilitaris
    ''' <summary>
    ''' Reused adapter for read-only fills of menu options and company-user links.
    ''' </summary>
    Dim Dt As MySqlDataAdapter
    ''' <summary>
    ''' Adapter reused for the Usuaris and Empreses fills.
    ''' </summary>
    Dim DTS As MySqlDataAdapter
    ''' <summary>
    ''' Kept as a field because GuardarCanvis calls Update on it, so omplirMenuEmpresaUsuari must
    ''' have run at least once before any save.
    ''' </summary>
    Dim DTE As MySqlDataAdapter
    Dim CB As MySqlCommandBuilder
    ''' <summary>
    ''' Set True by omplirTreeUsr for "1-Normal" session users; MenMouse_Opening reads it to disable
    ''' the context menu.
    ''' </summary>
    Dim block As Boolean = False
    ''' <summary>
    ''' User of the active grid row; 0 means no user chosen yet, which
    ''' CBSeleEmpresa_SelectedValueChanged checks before repainting.
    ''' </summary>
    Dim CodiUsr As Integer = 0
    ''' <summary>
    ''' Option id and parent (NumOpcio) of the row last right-clicked; a parent of 0 marks a
    ''' top-level option.
    ''' </summary>
    Dim CodiOpc As Integer = 0
    Dim CodiOpcPare As Integer = 0
    ''' <summary>
    ''' IdOpcions_Prohibides value of the current company-user link, used as IdUsrEmp in DsEditable;
    ''' reset to 0 when the user has no link, which makes Habilitar and Deshabilitar change nothing.
    ''' </summary>
    Dim CodiUsrEmp As Integer = 0

    ''' <summary>
    ''' Must be called to open the form, because the Shown handler and every fill use con.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As ClassesBd.UtilitatsBD)
        con = connectar
        rutina = New ClassesBd.RutinesUtilitaris(connectar)
        Me.Show()
    End Sub

    Private Sub GestioPermisos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Order matters: omplirTreeUsr looks up the session user in the Usuaris rows loaded just
    ''' before, then may reload them with a narrower query.
    ''' </summary>
    Private Sub GestioPermisos_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Text = Me.Text + " - " & con.getNomEmpresa()

        ' Constraints are switched off so the fills below don't raise constraint errors while
        ' tables are loaded separately.
        DsGral.EnforceConstraints = False
        omplirDsNivell()
        OmplirDsUsuaris("Select * From usuaris")
        omplirTreeUsr()
        OmplirDsUsrEmp()
        OmplirTree("Select * From opcionsmenu Where NumOpcio=0 Order by IdOpc")
        omplirDsTaulaEmpUsr()


    End Sub

    ''' <summary>
    ''' txtSQL supplies the top-level rows for OpcionsMenu; an empty txtSQL leaves the menu tables
    ''' cleared. Only MySqlException is caught, with a message.
    ''' </summary>
    Public Sub OmplirTree(ByVal txtSQL As String)

        'Esborrem les opcions del Menu
        DsGral.OpcionsMenu.Clear()
        DsGral.OpcionsMenu1.Clear()
        DsGral.EnforceConstraints = False
        Try
            If txtSQL <> "" Then
                Dt = New MySqlDataAdapter(txtSQL, con.myCon)
                Dt.Fill(DsGral, "OpcionsMenu")
                ' The self-join keeps every option whose NumOpcio equals some option's IdOpc; for
                ' example, if option 5 has NumOpcio 0 and option 12 has NumOpcio 5, row 12 lands
                ' here, and Habilitar later finds it by NumOpcio=5.
                Dt = New MySqlDataAdapter("Select b.* From opcionsmenu a ,opcionsmenu b Where b.NumOpcio=a.IdOpc Order by b.Idopc", con.myCon)
                Dt.Fill(DsGral, "OpcionsMenu1")
                Dt = New MySqlDataAdapter("Select b.* From opcionsmenu a ,opcionsmenu b Where b.NumOpcio=a.IdOpc Order by b.Idopc", con.myCon)
                Dt.Fill(DsGral, "OpcionsMenu2")
            Else
                Exit Sub
            End If
        Catch ex As MySqlException
            MsgBox("Error al carregar el menú.")
        End Try

    End Sub

    ''' <summary>
    ''' Narrows the user list by the session user's level: an administrator gets every user except
    ''' code 53; a normal user gets only itself and block is set. Any other level, or a session user
    ''' missing from Usuaris, leaves the list and block as they were.
    ''' </summary>
    Public Sub omplirTreeUsr()
        If DsGral.Usuaris.FindByCodi_Usuari(GlobalVars.GV.GVIdUsuari) IsNot Nothing Then

            Select Case DsGral.Usuaris.FindByCodi_Usuari(GlobalVars.GV.GVIdUsuari).Nivell_Usuari
                Case DBNull.Value.ToString
                    'No fem res!!
                Case "2-Administrador"
                    OmplirDsUsuaris("Select * From usuaris Where Codi_Usuari<>53")
                    block = False
                Case "1-Normal"
                    OmplirDsUsuaris("Select * From usuaris Where Codi_Usuari=" & GlobalVars.GV.GVIdUsuari & " AND Codi_Usuari<>53")
                    block = True
                Case "3-Reservat G2"
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Levels are added in code, not loaded; their texts match the strings compared in
    ''' omplirTreeUsr.
    ''' </summary>
    Public Sub omplirDsNivell()
        DsGral.NivellUsuaris.Clear()
        DsGral.NivellUsuaris.Rows.Add(1, "1-Normal").EndEdit()
        DsGral.NivellUsuaris.Rows.Add(2, "2-Administrador").EndEdit()
        DsGral.NivellUsuaris.Rows.Add(3, "3-Reservat G2").EndEdit()
    End Sub

    ''' <summary>
    ''' Loads only the companies linked to the session user in empresausuari; unless the session
    ''' user is 53, links of user 53 are excluded.
    ''' </summary>
    Public Sub OmplirDsUsrEmp()
        Dim where As String = ""
        'Esborrem les empreses que tenim
        DsGral.Empreses.Clear()
        Try
            Try
                If GlobalVars.GV.GVIdUsuari = 53 Then
                    where = ""
                Else
                    where = " AND empusr.Codi_Usuari<>53 "
                End If
            Catch ex As Exception

            End Try
            DTS = New MySqlDataAdapter("Select * From empreses emp, empresausuari empUsr Where (emp.Codi_Empresa=empusr.codi_empresa and empusr.Codi_Usuari=" & GlobalVars.GV.GVIdUsuari & ")" & where, con.myCon)
            DTS.Fill(DsGral, "Empreses")
            ' Selecting the first company fires SelectedValueChanged; on first load CodiUsr is
            ' still 0, so no repaint happens yet.
            If CBSeleEmpresa.Items.Count > 0 Then CBSeleEmpresa.SelectedIndex = 0
        Catch ex As MySqlException
            MsgBox("No s'ha pogut carregar la llista d'empreses per aquest usuari")
        End Try
    End Sub

    ''' <summary>
    ''' Loads every company-user link; posarPermisos filters them in memory.
    ''' </summary>
    Public Sub omplirDsTaulaEmpUsr()
        'Esborrem els usr i empreses permesos
        DsGral.empresausuari.Clear()
        Try
            Dt = New MySqlDataAdapter("Select * From empresausuari", con.myCon)
            Dt.Fill(DsGral, "EmpresaUsuari")
        Catch ex As MySqlException
            MsgBox("Error al carregar dades de la taula #EmpresaUsuari# de la base de dades")
        End Try
    End Sub

    Public Sub OmplirDsUsuaris(ByVal txtSql As String)
        DsGral.Usuaris.Clear()
        DsGral.EnforceConstraints = False
        Try
            DTS = New MySqlDataAdapter(txtSql, con.myCon)
            DTS.Fill(DsGral, "Usuaris")
        Catch ex As MySqlException
            MsgBox("No s'ha pogut carregar la llista de usuaris")
        End Try
    End Sub

    ''' <summary>
    ''' A fresh adapter and command builder are made for each load, so DTE's generated commands
    ''' always match the latest query. SetAllValues False makes generated UPDATEs set only changed
    ''' columns. Returns the row count, or 0 on a query error, which posarPermisos treats like no
    ''' granted options.
    ''' </summary>
    Public Function omplirMenuEmpresaUsuari(ByVal sql As String) As Integer
        DsEditable.MenuEmpresaUsuari.Clear()
        Try
            DsEditable.EnforceConstraints = False

            DTE = New MySqlDataAdapter(sql, con.myCon)
            CB = New MySqlCommandBuilder(DTE)
            CB.SetAllValues = False
            DTE.Fill(DsEditable, "MenuEmpresaUsuari")

            Return DsEditable.MenuEmpresaUsuari.Rows.Count

        Catch ex As MySqlException
            MsgBox("Consulta Erronea per aquest usuari i empresa")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Every typed key is replaced by Chr(0), so the company can only be changed by choosing from
    ''' the list.
    ''' </summary>
    Private Sub CBSeleEmpresa_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CBSeleEmpresa.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub MenMouse_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MenMouse.Opening
        If block = True Then
            MenMouse.Enabled = False
        Else
            MenMouse.Enabled = True
        End If
    End Sub

    Private Sub UGUsr_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UGUsr.AfterRowActivate
        If UGUsr.ActiveRow IsNot Nothing Then
            ' Only rows with more than three cells are treated as user rows.
            If UGUsr.ActiveRow.Cells.Count > 3 Then
                CodiUsr = UGUsr.ActiveRow.Cells("Codi_Usuari").Value
                posarPermisos(CodiUsr, CBSeleEmpresa.SelectedValue)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds the link for the user and company, e.g. usr 7 and emp 2 give the filter
    ''' "Codi_Empresa=2 AND Codi_Usuari=7". With no link, a message is shown, DsEditable is cleared
    ''' and all rows are painted as not granted with Cod 0. A link whose IdOpcions_Prohibides is
    ''' null repaints nothing and keeps the previous CodiUsrEmp.
    ''' </summary>
    Private Sub posarPermisos(ByVal usr As Integer, ByVal emp As Integer)
        Dim opciousmEmp As Integer = 0
        ' Expanding first makes the child band rows available for marcaOKO to walk.
        UGMenu.Rows.ExpandAll(True)

        If DsGral.empresausuari.Select("Codi_Empresa=" & emp & " AND Codi_Usuari=" & usr, "").Length > 0 Then
            If DsGral.empresausuari.Select("Codi_Empresa=" & emp & " AND Codi_Usuari=" & usr, "")(0) IsNot Nothing Then
                If DsGral.empresausuari.Select("Codi_Empresa=" & emp & " AND Codi_Usuari=" & usr, "")(0)("IdOpcions_Prohibides") IsNot DBNull.Value Then

                    'Per aquest usuari el seu identificador de menú per la empresa passada és:
                    opciousmEmp = DsGral.empresausuari.Select("Codi_Empresa=" & emp & " AND Codi_Usuari=" & usr, "")(0)("IdOpcions_Prohibides")

                    CodiUsrEmp = opciousmEmp
                    ' No rows for this id means nothing is granted, so everything is painted with
                    ' image 3.
                    If omplirMenuEmpresaUsuari("Select * From menuempresausuari Where IdUsrEmp=" & opciousmEmp) = 0 Then
                        marcaOKO(True, opciousmEmp)

                    Else
                        marcaOKO(False, opciousmEmp)
                    End If

                Else


                    'No fem res!!


                End If
            End If
        Else
            MsgBox("L'usuari seleccionat no esta donat d'alta a la empresa seleccionada.")
            CodiUsrEmp = 0
            DsEditable.MenuEmpresaUsuari.Clear()
            marcaOKO(True, opciousmEmp)
        End If


    End Sub

    ''' <summary>
    ''' With nou True, every row at all three levels gets image 3. Otherwise a top-level row without
    ''' a DsEditable row gets image 3 along with all its descendants, whatever their own rows say;
    ''' e.g. if parent 5 has no row but child 12 has one, 12 is still shown with image 3. A granted
    ''' parent gets image 4 and each child and grandchild is painted on its own row.
    ''' </summary>
    Private Sub marcaOKO(ByVal nou As Boolean, ByVal Cod As Integer)
        Dim i As Integer = 0
        Dim ii As Integer = 0
        Dim iii As Integer = 0
        Select Case nou
            Case True
                For i = 0 To UGMenu.Rows.Count - 1
                    For ii = 0 To UGMenu.Rows(i).ChildBands(0).Rows.Count - 1
                        UGMenu.Rows(i).ChildBands(0).Rows(ii).CellAppearance.Image = Imatges.Images(3)
                        ' Errors from rows without a child band are swallowed so the walk goes on.
                        Try
                            'SegonNivell
                            For iii = 0 To UGMenu.Rows(i).ChildBands(0).Rows(ii).ChildBands(0).Rows.Count - 1
                                UGMenu.Rows(i).ChildBands(0).Rows(ii).ChildBands(0).Rows(iii).CellAppearance.Image = Imatges.Images(3)
                            Next
                        Catch ex As Exception

                        End Try


                    Next
                    UGMenu.Rows(i).CellAppearance.Image = Imatges.Images(3)
                Next

            Case False
                For i = 0 To UGMenu.Rows.Count - 1
                    If DsEditable.MenuEmpresaUsuari.Select("IdUsrEmp=" & Cod & " AND IdOpc=" & UGMenu.Rows(i).Cells("IdOpc").Value, "").Length <= 0 Then 'If the Option does not exist is not editable
                        UGMenu.Rows(i).CellAppearance.Image = Imatges.Images(3)

                        For ii = 0 To UGMenu.Rows(i).ChildBands(0).Rows.Count - 1
                            UGMenu.Rows(i).ChildBands(0).Rows(ii).CellAppearance.Image = Imatges.Images(3)
                            Try
                                'SegonNivell
                                For iii = 0 To UGMenu.Rows(i).ChildBands(0).Rows(ii).ChildBands(0).Rows.Count - 1
                                    UGMenu.Rows(i).ChildBands(0).Rows(ii).ChildBands(0).Rows(iii).CellAppearance.Image = Imatges.Images(3)
                                Next
                            Catch ex As Exception

                            End Try


                        Next

                    Else    'If the Option exists is editable


                        UGMenu.Rows(i).CellAppearance.Image = Imatges.Images(4)
                        For ii = 0 To UGMenu.Rows(i).ChildBands(0).Rows.Count - 1
                            If DsEditable.MenuEmpresaUsuari.Select("IdUsrEmp=" & Cod & " AND IdOpc=" & UGMenu.Rows(i).ChildBands(0).Rows(ii).Cells("IdOpc").Value, "").Length > 0 Then
                                UGMenu.Rows(i).ChildBands(0).Rows(ii).CellAppearance.Image = Imatges.Images(4)

                            Else
                                UGMenu.Rows(i).ChildBands(0).Rows(ii).CellAppearance.Image = Imatges.Images(3)
                            End If


                            Try
                                'SegonNivell
                                For iii = 0 To UGMenu.Rows(i).ChildBands(0).Rows(ii).ChildBands(0).Rows.Count - 1
                                    If DsEditable.MenuEmpresaUsuari.Select("IdUsrEmp=" & Cod & " AND IdOpc=" & UGMenu.Rows(i).ChildBands(0).Rows(ii).ChildBands(0).Rows(iii).Cells("IdOpc").Value, "").Length > 0 Then
                                        UGMenu.Rows(i).ChildBands(0).Rows(ii).ChildBands(0).Rows(iii).CellAppearance.Image = Imatges.Images(4)

                                    Else
                                        UGMenu.Rows(i).ChildBands(0).Rows(ii).ChildBands(0).Rows(iii).CellAppearance.Image = Imatges.Images(3)
                                    End If


                                Next
                            Catch ex As Exception

                            End Try
                        Next
                    End If
                Next

        End Select

        ' Refreshes the privilege text for the same IdUsrEmp after painting.
        tbPrivilegiComptes.Text = donamPrivilegiComptes(Cod)

    End Sub

    ''' <summary>
    ''' Returns PrivilegiComptes from the IdOpc 999 row for this id, or an empty string when that
    ''' row isn't loaded.
    ''' </summary>
    Private Function donamPrivilegiComptes(ByVal idUsrEmp As Integer) As String
        Dim res As String = ""
        If DsEditable.MenuEmpresaUsuari.Select("IdUsrEmp=" & idUsrEmp & " AND IdOpc=999", "").Length > 0 Then
            res = DsEditable.MenuEmpresaUsuari.Select("IdUsrEmp=" & idUsrEmp & " AND IdOpc=999", "")(0)("PrivilegiComptes")
        End If
        Return res
    End Function

    ''' <summary>
    ''' Updates the IdOpc 999 row if DsEditable has it, otherwise inserts it directly through
    ''' ExecutaInsert, outside the adapter. The text is escaped with MySqlHelper.EscapeString before
    ''' being placed in the statement.
    ''' </summary>
    Private Sub guardaPrivilegiComptes(ByVal idUsrEmp As Integer)

        If DsEditable.MenuEmpresaUsuari.Select("IdUsrEmp=" & idUsrEmp & " AND IdOpc=999", "").Length > 0 Then
            Try
                con.ExecutaInsert("UPDATE menuempresausuari SET PrivilegiComptes='" & MySqlHelper.EscapeString(tbPrivilegiComptes.Text.Trim) & "' WHERE idUsrEmp=" & idUsrEmp & " AND idOpc=999")
                MsgBox("Dades actualitzades correctament")
            Catch ex As Exception
                MsgBox("Error al actualitzar el privilegi dels comptes, comprovi els comptes")
            End Try
        Else
            Try
                con.ExecutaInsert("INSERT INTO menuempresausuari (idUsrEmp,IdOpc,PrivilegiComptes) VALUES (" & idUsrEmp & ",999,'" & MySqlHelper.EscapeString(tbPrivilegiComptes.Text.Trim) & "')")
                ' Reloading puts the new row into DsEditable, so a later save takes the update
                ' branch and donamPrivilegiComptes can read it.
                omplirMenuEmpresaUsuari("Select * From menuempresausuari Where IdUsrEmp=" & idUsrEmp)
                MsgBox("Dades inserides correctament")
            Catch ex As Exception
                MsgBox("Error al guardar el privilegi dels comptes, comprovi els comptes")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Adds an in-memory grant row for a child option unless one exists; the first column is left
    ''' as Nothing and the row is only written by GuardarCanvis.
    ''' </summary>
    Sub activarFills(ByVal opcFill As Integer)
        If DsEditable.MenuEmpresaUsuari.Select("IdUsrEmp=" & CodiUsrEmp & " AND IdOpc=" & opcFill, "").Length <= 0 Then
            DsEditable.MenuEmpresaUsuari.Rows.Add(Nothing, CodiUsrEmp, opcFill, DBNull.Value).EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Marks the first matching grant row deleted; the database delete happens on the next
    ''' GuardarCanvis.
    ''' </summary>
    Sub DesactivarFills(ByVal opcFill As Integer)
        If DsEditable.MenuEmpresaUsuari.Select("IdUsrEmp=" & CodiUsrEmp & " AND IdOpc=" & opcFill, "").Length > 0 Then
            DsEditable.MenuEmpresaUsuari.Select("IdUsrEmp=" & CodiUsrEmp & " AND IdOpc=" & opcFill, "")(0).Delete()
        End If
    End Sub

    ''' <summary>
    ''' Needs an active menu row, a current link (CodiUsrEmp &gt; 0) and a right-clicked option. A
    ''' child option gets only its own row. A top-level option also grants every child found in
    ''' OpcionsMenu1, but only when the parent wasn't granted already. Save and repaint run even
    ''' when nothing changed.
    ''' </summary>
    Private Sub Habilitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Habilitar.Click
        Dim i As Integer = False
        If UGMenu.ActiveRow IsNot Nothing Then
            If CodiUsrEmp > 0 And CodiOpc > 0 Then
                If CodiOpcPare <> 0 Then
                    If DsEditable.MenuEmpresaUsuari.Select("IdUsrEmp=" & CodiUsrEmp & " AND IdOpc=" & CodiOpc, "").Length <= 0 Then
                        DsEditable.MenuEmpresaUsuari.Rows.Add(Nothing, CodiUsrEmp, CodiOpc, DBNull.Value).EndEdit()
                    Else

                    End If
                Else
                    If DsEditable.MenuEmpresaUsuari.Select("IdUsrEmp=" & CodiUsrEmp & " AND IdOpc=" & CodiOpc, "").Length <= 0 Then
                        DsEditable.MenuEmpresaUsuari.Rows.Add(Nothing, CodiUsrEmp, CodiOpc, DBNull.Value).EndEdit()
                        For i = 0 To DsGral.OpcionsMenu1.Select("NumOpcio=" & CodiOpc, "").Length - 1
                            activarFills(DsGral.OpcionsMenu1.Select("NumOpcio=" & CodiOpc, "")(i)("IdOpc"))      'Hemos dado click al menú principal podemos activar los demas...
                        Next
                    End If
                End If
            End If
        End If
        GuardarCanvis()
        posarPermisos(CodiUsr, CBSeleEmpresa.SelectedValue)
    End Sub

    ''' <summary>
    ''' Mirrors Habilitar: a top-level option also revokes its children, but only when the parent
    ''' itself was granted.
    ''' </summary>
    Private Sub Deshabilitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Deshabilitar.Click
        Dim i As Integer = False
        If UGMenu.ActiveRow IsNot Nothing Then
            If CodiUsrEmp > 0 And CodiOpc > 0 Then
                If CodiOpcPare <> 0 Then
                    If DsEditable.MenuEmpresaUsuari.Select("IdUsrEmp=" & CodiUsrEmp & " AND IdOpc=" & CodiOpc, "").Length > 0 Then
                        DsEditable.MenuEmpresaUsuari.Select("IdUsrEmp=" & CodiUsrEmp & " AND IdOpc=" & CodiOpc, "")(0).Delete()
                    End If
                Else
                    If DsEditable.MenuEmpresaUsuari.Select("IdUsrEmp=" & CodiUsrEmp & " AND IdOpc=" & CodiOpc, "").Length > 0 Then
                        DsEditable.MenuEmpresaUsuari.Select("IdUsrEmp=" & CodiUsrEmp & " AND IdOpc=" & CodiOpc, "")(0).Delete()
                        For i = 0 To DsGral.OpcionsMenu1.Select("NumOpcio=" & CodiOpc, "").Length - 1
                            DesactivarFills(DsGral.OpcionsMenu1.Select("NumOpcio=" & CodiOpc, "")(i)("IdOpc"))      'Hemos dado click al menú principal podemos desactivar los demas...
                        Next
                    End If
                End If
            End If
        End If
        GuardarCanvis()
        posarPermisos(CodiUsr, CBSeleEmpresa.SelectedValue)
    End Sub

    ''' <summary>
    ''' Refuses for level-1 session users; their pending edits are then dropped by the posarPermisos
    ''' reload that follows in the click handlers.
    ''' </summary>
    Sub GuardarCanvis()
        If rutina.GetNvlUsr() = 1 Then
            MsgBox("L'usuari de l'actualt sessió no és un usuari administrador.")
            Exit Sub
        End If
        Dim i As Integer = 0
        ' EndEdit on each row commits open edits so HasChanges and Update see them.
        For i = 0 To DsEditable.MenuEmpresaUsuari.Rows.Count - 1
            DsEditable.MenuEmpresaUsuari.Rows(i).EndEdit()
        Next

        Try

            If DsEditable.HasChanges Then
                ' Update sends the added and deleted rows through the command builder's commands;
                ' any failure shows a message and closes the form.
                DTE.Update(DsEditable, "MenuEmpresaUsuari")
                DsEditable.AcceptChanges()
            End If


        Catch ex As Exception
            MsgBox("Error al guardar els permisos per el usuari actual i empresa seleccionada.")
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' On a right click, hit-tests the cell under the pointer, activates its row and stores its
    ''' IdOpc and NumOpcio for the context menu actions.
    ''' </summary>
    Private Sub UGMenu_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UGMenu.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim cell As Infragistics.Win.UltraWinGrid.UltraGridCell
            Try
                cell = CType(Me.UGMenu.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y)).GetContext(GetType(UltraGridCell)), UltraGridCell)

                If cell.Row.Index >= 0 Then
                    Me.UGMenu.ActiveRow = cell.Row
                End If

                CodiOpc = UGMenu.ActiveRow.Cells("IdOpc").Value
                CodiOpcPare = UGMenu.ActiveRow.Cells("NumOpcio").Value
            Catch ex As NullReferenceException
                Exit Sub
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Repaints for the new company only once a user has been chosen.
    ''' </summary>
    Private Sub CBSeleEmpresa_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBSeleEmpresa.SelectedValueChanged
        If CodiUsr > 0 Then
            posarPermisos(CodiUsr, CBSeleEmpresa.SelectedValue)
        End If
    End Sub

    ''' <summary>
    ''' Opens the help reference document "GPermisos.RTF" as a modal dialog.
    ''' </summary>
    Private Sub TBTAjudaREf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTAjudaREf.Click
        Dim referencia As New AjudaRef.ReferenciaAplicacio("GPermisos.RTF")
        referencia.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same level-1 refusal as GuardarCanvis; an empty text box is not saved, so this button cannot
    ''' clear a stored privilege.
    ''' </summary>
    Private Sub btnGuardarPrivCompt_Click(sender As Object, e As EventArgs) Handles btnGuardarPrivCompt.Click
        If rutina.GetNvlUsr() = 1 Then
            MsgBox("L'usuari de l'actualt sessió no és un usuari administrador.")
            Exit Sub
        End If
        If tbPrivilegiComptes.Text <> "" Then
            guardaPrivilegiComptes(CodiUsrEmp)
        End If
    End Sub
End Class
