Imports ClassesBd
Imports DataSetGeneral
Imports GlobalVars
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient
Imports G2NETControls
Imports ValidacioUsrTasques

''' <summary>
''' Loads, edits, creates and deletes rows of the usuaris table, together with each user's company
''' links in empresausuari and the per-company menu permission rows in menuempresausuari. passarCon
''' must run first, because it supplies the connection used by everything else. On Shown, the
''' company checklist is filled before any user is loaded. The emp array and the Llempreses items
''' share positions, so a ticked position maps to a company code. One reader field, Lector, is
''' reused across queries, and the Actual flag decides whether Save updates or inserts.
''' </summary>
Public Class GestioUsuaris

    ''' <summary>
    ''' Set by passarCon and used for every query, update and report in this form.
    ''' </summary>
    Private con As ClassesBD.UtilitatsBD
    Private rutines As ClassesBd.RutinesUtilitaris
    ''' <summary>
    ''' Reader shared by most query methods; they close it before starting another query, so at most
    ''' one result set from this form is read at a time.
    ''' </summary>
    Private Lector As MySqlDataReader
    ''' <summary>
    ''' Filled by OmplirDs into table "Usuaris" and by OmplirDsImatge into "Configuracio", then
    ''' handed to ImpVisorUsuaris for viewing, printing or exporting.
    ''' </summary>
    Private Ds As New DsGeneral
    Private Dt As MySqlDataAdapter
    Private IdiomaSel, NivellSel As String
    ''' <summary>
    ''' Code of the user being edited: starts as the session user, follows txtCodiUsr through
    ''' TextChanged (-1 when not numeric), and is also set from the LlUsr pick list.
    ''' </summary>
    Private cod As Integer
    ''' <summary>
    ''' True when cod names an existing user, so Save updates it; False makes Save insert. Set when
    ''' the code box loses focus and when a user is picked from LlUsr.
    ''' </summary>
    Private Actual As Boolean = True
    ''' <summary>
    ''' While True, leaving the code box looks the typed code up in usuaris; natejaTot, Save and the
    ''' new-user button set it.
    ''' </summary>
    Private nouAct As Boolean = False
    Private borrarAct As Boolean = False
    ''' <summary>
    ''' Company list in the same positions as Llempreses items. It grows by one slot before each
    ''' stored company, so two loaded companies leave a length of 3 with entries 0 and 1 filled.
    ''' </summary>
    Private emp(0) As Clempreses
    ''' <summary>
    ''' Users for the LlUsr pick list, stored by read position so a list index can be mapped back to
    ''' a user code.
    ''' </summary>
    Private users(3000) As ClUsr
    ''' <summary>
    ''' Text stored in usuaris.Idioma, computed by SelIdioNivell from the LlIdioma index.
    ''' </summary>
    Private idioma As String
    ''' <summary>
    ''' Text stored in usuaris.Nivell_Usuari, computed by SelIdioNivell from the LlNivell index.
    ''' </summary>
    Private lvl As String
    ''' <summary>
    ''' Loop counter shared by several methods; omplirLlistaEmpreses also uses it as the next free
    ''' position in emp.
    ''' </summary>
    Private cont As Integer = 0

    ''' <summary>
    ''' Entry point: stores the connection, builds the helper used for the session level checks, and
    ''' only then shows the form, so the Shown handler already has con.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As UtilitatsBD)

        con = connectar
        rutines = New ClassesBd.RutinesUtilitaris(Me.con)  '17-01-2014
        Me.Show()

    End Sub


    ''' <summary>
    ''' Errors from closing are ignored so that a reader in a bad state cannot block the form from
    ''' closing.
    ''' </summary>
    Private Sub GestioUsuaris_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        If Me.Lector IsNot Nothing Then
            Try
                Me.Lector.Close()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Session users with level "1-Normal" get the level and company controls disabled, so they
    ''' cannot change those fields.
    ''' </summary>
    Private Sub GestioUsuaris_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown

        Me.cod = GV.GVIdUsuari
        Me.Text = Me.Text & " - " & Me.con.getNomEmpresa

        If MenuPral.ValidarUsuari.nivellUsr = "1-Normal" Then
            Me.LlNivell.Enabled = False
            Me.Llempreses.Enabled = False
        End If

        ' The company list must be loaded first, because OmplirDadesUsr ends in
        ' verificarEmpUsrOpc, which ticks items by comparing against emp.
        If Not Me.omplirLlistaEmpreses("Select Codi_Empresa, Nom_Empresa From empreses") Then
        End If

        Me.OmplirDadesUsr("Select Codi_Usuari, Nom_Usuari, Pwd, Nivell_Usuari, Alies, Idioma From usuaris Where Codi_Usuari=" & cod)

        '18-01-2014
        Me.LblUsuari.Text = "Usuari Connectat: " & Me.cod & ", " & MenuPral.ValidarUsuari.usuari

        ' 17-01-2014
        txtCodiUsr.Focus()

    End Sub


    ''' <summary>
    ''' Expects a SELECT returning Codi_Usuari, Nom_Usuari, Pwd, Nivell_Usuari, Alies, Idioma in
    ''' that order, because columns are read by ordinal. If no row is returned, the fields keep
    ''' their current contents.
    ''' </summary>
    Public Sub OmplirDadesUsr(ByVal txt As String)

        If Not Lector Is Nothing Then
            Lector.Close()
        End If

        ' FOR UPDATE is appended to the caller's text, so txt must be a plain SELECT that still
        ' accepts that clause at its end.
        Lector = con.executaSelect(txt & " For update")

        If Lector.Read Then

            ' Clearing also unticks every company, so verificarEmpUsrOpc starts from an
            ' all-unticked list, and it sets nouAct.
            natejaTot()

            If Not Lector.IsDBNull(0) Then
                txtCodiUsr.Text = Lector.GetString(0)
            End If

            If Not Lector.IsDBNull(1) Then
                TxtNom.Text = Lector.GetString(1)
            End If

            If Not Lector.IsDBNull(4) Then
                TxtAlies.Text = Lector.GetString(4)
            End If

            ' The stored password fills both boxes, so the match check in Save passes without
            ' retyping.
            If Not Lector.IsDBNull(2) Then
                TxtPwd.Text = Lector.GetString(2)
                TxtVPwd.Text = Lector.GetString(2)
            End If

            ' Only the three known language texts move the combo; any other value leaves the
            ' current selection, which natejaTot does not reset.
            If Not Lector.IsDBNull(5) Then

                Dim l As String = Lector.GetString(5)

                If l = "Catala" Then
                    LlIdioma.SelectedIndex = 0
                ElseIf l = "Castella" Then
                    LlIdioma.SelectedIndex = 1
                ElseIf l = "Frances" Then
                    LlIdioma.SelectedIndex = 2
                End If

                LlIdioma.SelectAll()

            End If

            ' An unknown level text leaves index 0, which natejaTot has just set.
            If Not Lector.IsDBNull(3) Then

                Dim nvl As String = Lector.GetString(3)

                If nvl = "1-Normal" Then
                    LlNivell.SelectedIndex = 0
                ElseIf nvl = "2-Administrador" Then
                    LlNivell.SelectedIndex = 1
                ElseIf nvl = "3-Reservat G2" Then
                    LlNivell.SelectedIndex = 2
                End If

                LlNivell.SelectAll()

            End If

            ' This call closes Lector and runs its own query, so no further columns can be read
            ' from the current row after it.
            verificarEmpUsrOpc()

        End If

        If Not Lector Is Nothing Then
            Lector.Close()
        End If


    End Sub


    ''' <summary>
    ''' Reads code and name pairs, skipping rows where either is null. Each kept company is stored
    ''' in emp at position cont and added unticked to Llempreses at the same position.
    ''' </summary>
    Public Function omplirLlistaEmpreses(ByVal txt As String) As Boolean

        Dim teDades As Boolean = False
        cont = 0

        Try
            Lector = con.executaSelect(txt)
        Catch ex As NullReferenceException
            MsgBox("Error d'aplicació: " & ex.Message)
        End Try

        Try

            While Lector.Read

                If Not Lector.IsDBNull(0) And Not Lector.IsDBNull(1) Then

                    ' Company 153 never enters the list, so this form can neither link a user to
                    ' it nor unlink one from it.
                    If Lector.GetInt32(0) <> 153 Then
                        Array.Resize(emp, emp.Length + 1)
                        emp(cont) = New Clempreses(Lector.GetInt32(0), Lector.GetString(1))
                        Llempreses.Items.Add(emp(cont).getNom, False)
                        teDades = True 'verifica que tenqui dades.
                        cont += 1
                    Else

                    End If

                End If

            End While

            If Not Lector Is Nothing Then
                Lector.Close()
            End If

        Catch err As MySqlException
            teDades = False

            If Not Lector Is Nothing Then
                Lector.Close()
            End If

            MsgBox(err.Message)

        End Try

        teDades = False

    End Function


    ''' <summary>
    ''' For each company linked to cod, scans the checklist and ticks the item whose emp code
    ''' matches. Already ticked items are skipped, so later rows cannot untick them. Example: links
    ''' to 2 and 5 with emp codes [2,5,7] end as ticked, ticked, unticked, whatever the row order.
    ''' </summary>
    Public Sub verificarEmpUsrOpc()

        If Not Lector Is Nothing Then
            Lector.Close()
        End If

        Try
            Lector = con.executaSelect("Select empreses.Nom_Empresa,empreses.Codi_Empresa from empreses,empresausuari where empreses.Codi_empresa=empresausuari.Codi_empresa and empresausuari.Codi_Usuari=" & cod)

            While Lector.Read

                For cont = 0 To (Llempreses.Items.Count - 1)
                    ' An error on one item is ignored and the scan continues with the next.
                    Try
                        If Not Llempreses.GetItemChecked(cont) Then
                            If emp(cont).getCodi = Lector.GetInt32(1) Then
                                Llempreses.SetItemChecked(cont, True)
                            Else
                                Llempreses.SetItemChecked(cont, False)
                            End If
                        End If
                    Catch ex As Exception
                    End Try

                Next

            End While

            If Not Lector Is Nothing Then
                Lector.Close()
            End If

        Catch err As MySqlException
            MsgBox(err.Message)
        End Try

        If Not Lector Is Nothing Then
            Lector.Close()
        End If


    End Sub

    Private Sub Llempreses_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Llempreses.SelectedIndexChanged

        Try
            emp(Llempreses.SelectedIndex).ToString()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Refused when the session user's level from rutines is 1. Fields are cleared only when the
    ''' save succeeds, so a failed validation leaves the entries in place for correction.
    ''' </summary>
    Private Sub TBTGuardar_Click(sender As System.Object, e As System.EventArgs) Handles TBTGuardar.Click, BTGuardar.Click

        If Not Lector Is Nothing Then
            Lector.Close()
        End If

        '17-01-2014
        If rutines.GetNvlUsr = 1 Then
            MsgBox("L'usuari de l'actualt sessió no és un usuari administrador.")
            Exit Sub
        End If

        If Actual Then
            If ActualitzarUsr() Then
                natejaTot()
            End If
        Else
            If insertaNou() Then
                natejaTot()
            End If
        End If

        If Not Lector Is Nothing Then
            Lector.Close()
        End If

        nouAct = True


    End Sub

    ''' <summary>
    ''' If cod exists, validates the fields, rewrites the row and then syncs company links with the
    ''' checklist; otherwise it falls back to insertaNou. Returns True only after a completed
    ''' update; an empty name or password returns False without a message.
    ''' </summary>
    Private Function ActualitzarUsr() As Boolean

        ActualitzarUsr = False


        ' 17-01-2014
        If Not Lector Is Nothing Then
            Lector.Close()
        End If

        ' A non-numeric code keeps the previous cod, which TextChanged has already set to -1.
        If IsNumeric(txtCodiUsr.Text) Then
            Me.cod = CInt(txtCodiUsr.Text)
        End If

        If comprovarUsrExisteix(cod) Then

            If TxtPwd.Text <> "" And TxtNom.Text <> "" Then

                If TxtPwd.Text <> TxtVPwd.Text Then
                    MsgBox("Les contrasenyes no coincideixen.")
                    Exit Function
                End If

                ' Both branches issue the same update. Only when neither combo has highlighted
                ' text does an empty alias default to code-name; for example, code 7 and name
                ' Gestor give 7-Gestor.
                If LlNivell.SelectedText = "" And LlIdioma.SelectedText = "" Then

                    If TxtAlies.Text = "" Then
                        TxtAlies.Text = txtCodiUsr.Text & "-" & TxtNom.Text
                    End If

                    If Not Lector Is Nothing Then
                        Lector.Close()
                    End If

                    ' Must run before the update so that idioma and lvl hold the current combo
                    ' selections.
                    SelIdioNivell()
                    Me.con.ExecutaInsert("Update usuaris Set " & _
                                         "Codi_Usuari=" & CType(cod, String) & _
                                         ", Nom_Usuari=" & ClFiltraSql.FltrNulls(ClFiltraSql.fltrSql(TxtNom.Text)) & _
                                         ", Pwd=" & ClFiltraSql.FltrNulls(ClFiltraSql.fltrSql(TxtPwd.Text)) & _
                                         ", Nivell_Usuari=" & ClFiltraSql.FltrNulls(lvl) & _
                                         ", Alies=" & ClFiltraSql.FltrNulls(ClFiltraSql.fltrSql(TxtAlies.Text)) & _
                                         ", Idioma='" & idioma & _
                                         "' Where Codi_Usuari=" & CType(cod, String))

                    If Not Lector Is Nothing Then
                        Lector.Close()
                    End If
                Else

                    If Not Lector Is Nothing Then
                        Lector.Close()
                    End If

                    SelIdioNivell()
                    Me.con.ExecutaInsert("Update usuaris Set " & _
                                         "Codi_Usuari=" & CType(cod, String) & _
                                         ", Nom_Usuari=" & ClFiltraSql.FltrNulls(ClFiltraSql.fltrSql(TxtNom.Text)) & _
                                         ", Pwd=" & ClFiltraSql.FltrNulls(ClFiltraSql.fltrSql(TxtPwd.Text)) & _
                                         ", Nivell_Usuari=" & ClFiltraSql.FltrNulls(lvl) & _
                                         ", Alies=" & ClFiltraSql.FltrNulls(ClFiltraSql.fltrSql(TxtAlies.Text)) & _
                                         ", Idioma='" & idioma & _
                                         "' Where Codi_Usuari=" & CType(cod, String))

                    If Not Lector Is Nothing Then
                        Lector.Close()
                    End If
                End If


                ' Each checklist position is matched to its company code through emp at the same
                ' index.
                For cont = 0 To (Llempreses.Items.Count - 1)

                    '--------PART AFEXIT VARIAS EMPRESES CANVI
                    If Not Me.Llempreses.GetItemChecked(cont) Then

                        If Not Lector Is Nothing Then
                            Lector.Close()
                        End If


                        ' Permission rows are deleted first, because the subquery finds them
                        ' through the empresausuari row removed on the next line. If there is no
                        ' link row, nothing is deleted.
                        con.ExecutaInsert("Delete from menuempresausuari where IdUsrEmp=(select IdOpcions_Prohibides From empresausuari where Codi_Empresa=" & Me.emp(cont).getCodi & " And Codi_Usuari=" & Me.cod & ")")
                        con.ExecutaInsert("Delete from empresausuari where Codi_Empresa=" & Me.emp(cont).getCodi & " And Codi_Usuari=" & Me.cod)

                        If Not Lector Is Nothing Then
                            Lector.Close()
                        End If
                    Else

                        If Not Lector Is Nothing Then
                            Lector.Close()
                        End If

                        Try
                            ' Looking up the link first means a ticked company that is already
                            ' linked keeps its row and its existing permissions.
                            Lector = con.executaSelect("Select Codi_Empresa, Codi_usuari From empresausuari Where Codi_empresa=" & Me.emp(cont).getCodi & " And Codi_Usuari=" & Me.cod)
                            If Not Lector.Read Then
                                If Not Lector Is Nothing Then
                                    Lector.Close()
                                End If
                                ' donarPermis must follow this insert, because its subquery finds
                                ' the new link row for this company and user.
                                con.ExecutaInsert("Insert Into empresausuari Values(" & Me.emp(cont).getCodi & "," & Me.cod & ",null)")
                                donarPermis(cod, emp(cont).getCodi, con)
                            End If

                            If Not Lector Is Nothing Then
                                Lector.Close()
                            End If

                        Catch err As Exception
                            If Not Lector Is Nothing Then
                                Lector.Close()
                            End If
                        End Try

                    End If


                Next

                MsgBox("Usuari actualitzat correctament.")
                ActualitzarUsr = True
            Else
                ActualitzarUsr = False
            End If

        Else
            ActualitzarUsr = insertaNou()

        End If


    End Function


    ''' <summary>
    ''' Requires a name, a password and a numeric code, plus matching password boxes. It then
    ''' inserts positionally in the order code, name, password, level, alias, language, and links
    ''' each ticked company with default permissions.
    ''' </summary>
    Private Function insertaNou() As Boolean

        insertaNou = False
        LlNivell.SelectAll()

        If TxtNom.Text <> "" And TxtPwd.Text <> "" And IsNumeric(txtCodiUsr.Text) Then

            If TxtAlies.Text = "" Then
                TxtAlies.Text = txtCodiUsr.Text & "-" & TxtNom.Text
            End If

            If TxtPwd.Text = TxtVPwd.Text Then

                SelIdioNivell()
                ' The key comes from cod, which TextChanged keeps equal to the numeric text of
                ' txtCodiUsr.
                Me.con.ExecutaInsert("Insert Into usuaris Values(" & CType(cod, String) & "," & ClFiltraSql.FltrNulls(ClFiltraSql.fltrSql(TxtNom.Text)) & "," & ClFiltraSql.FltrNulls(ClFiltraSql.fltrSql(TxtPwd.Text)) & "," & ClFiltraSql.FltrNulls(lvl) & "," & ClFiltraSql.FltrNulls(ClFiltraSql.fltrSql(TxtAlies.Text)) & "," & ClFiltraSql.FltrNulls(idioma) & ")")

                For cont = 0 To (Llempreses.Items.Count - 1)

                    If Llempreses.GetItemChecked(cont) Then
                        con.ExecutaInsert("Insert Into empresausuari Values(" & emp(cont).getCodi & "," & cod & ",null)")
                        donarPermis(cod, emp(cont).getCodi, con)
                    End If

                Next

                MsgBox("Usuari guardat correctament.")
                insertaNou = True
            Else    'contrasenyes no coincideixen

                MsgBox("Les contrasenyes no coincideixen.")
                insertaNou = False

            End If

        Else        'codi, pwd i nom no es poden deixar buits
            MsgBox("Els camps de nom, codi, i contrasenya no es poden deixar sense omplir.")
            insertaNou = False
        End If

    End Function

    ''' <summary>
    ''' Loads every opcionsmenu row and inserts one menuempresausuari row per option. Each row
    ''' points, through a subquery, at the empresausuari link for this company and user, so that
    ''' link must already exist. For example, 12 options give 12 inserts. Constraint checks are off
    ''' so that Fill does not raise constraint errors. On any failure a message is shown, and rows
    ''' inserted before it remain.
    ''' </summary>
    Public Sub donarPermis(ByVal idUsr As Integer, ByVal idEmp As Integer, ByVal con As UtilitatsBD)

        Dim dsOpcionsVisibles As New DataSetGeneral.DatasetGral
        dsOpcionsVisibles.EnforceConstraints = False
        Dim dtOpcionsVisibles As MySqlDataAdapter

        Try

            dtOpcionsVisibles = New MySqlDataAdapter("Select * From opcionsmenu", con.myCon)

            If dtOpcionsVisibles.Fill(dsOpcionsVisibles, "OpcionsMenu") > 0 Then
                For Each Rw As DataRow In dsOpcionsVisibles.OpcionsMenu.Rows
                    con.ExecutaInsert("Insert Into menuempresausuari values(null,(Select idOpcions_Prohibides From empresausuari Where Codi_Empresa=" & idEmp & " And Codi_Usuari=" & idUsr & ")," & Rw("IdOpc") & ",null,null)")
                Next
            End If

        Catch ex As Exception
            MsgBox("No s'ha pogut crear els permisos per defecte per l'usuari selecciona i la empresa clicada.")
        End Try

    End Sub

    ''' <summary>
    ''' Maps combo positions to the stored texts that OmplirDadesUsr compares against. With no
    ''' language chosen, index 0 ("Catala") is selected first. A level index outside 0–2 leaves lvl
    ''' with its previous value.
    ''' </summary>
    Public Sub SelIdioNivell()

        If LlIdioma.SelectedIndex = -1 Then
            LlIdioma.SelectedIndex = 0
            LlIdioma.SelectAll()
        End If

        LlIdioma.SelectAll()

        Select Case LlIdioma.SelectedIndex
            Case 0
                idioma = "Catala"
            Case 1
                idioma = "Castella"
            Case 2
                idioma = "Frances"
        End Select

        LlNivell.SelectAll()

        Select Case LlNivell.SelectedIndex
            Case 0
                lvl = "1-Normal"
            Case 1
                lvl = "2-Administrador"
            Case 2
                lvl = "3-Reservat G2"

        End Select

    End Sub


    ''' <summary>
    ''' Resets the text fields, sets the level to its first entry and unticks every company; the
    ''' language combo and Actual are left as they are.
    ''' </summary>
    Public Sub natejaTot()

        txtCodiUsr.Text = ""
        TxtNom.Text = ""
        TxtAlies.Text = ""
        TxtPwd.Text = ""
        TxtVPwd.Text = ""
        LlNivell.SelectedIndex = 0

        For cont = 0 To (Llempreses.Items.Count - 1)
            Llempreses.SetItemChecked(cont, False)
        Next

        nouAct = True

    End Sub

    ''' <summary>
    ''' A MySQL error returns False, which makes ActualitzarUsr treat the code as new and attempt an
    ''' insert.
    ''' </summary>
    Public Function comprovarUsrExisteix(ByVal codi As Integer) As Boolean

        If Not Lector Is Nothing Then
            Lector.Close()
        End If

        Lector = con.executaSelect("Select Codi_Usuari From usuaris Where Codi_Usuari=" & codi)

        Try
            If Lector.Read Then
                If Not Lector Is Nothing Then
                    Lector.Close()
                End If
                Return True
            Else

                If Not Lector Is Nothing Then
                    Lector.Close()
                End If

                Return False
            End If


        Catch err As MySqlException
            If Not Lector Is Nothing Then
                Lector.Close()
            End If

            Return False
        End Try

    End Function

    ''' <summary>
    ''' Actual is not changed here; it is set again when the code box loses focus with a code in it.
    ''' </summary>
    Private Sub NouUsuari_Click(sender As System.Object, e As System.EventArgs) Handles NouUsuari.Click

        natejaTot()
        nouAct = True

    End Sub

    ''' <summary>
    ''' Requires an administrator session and an OK from the UsrValidacio dialog. Code 53 is
    ''' refused, and deleting an administrator asks for confirmation. Rows are removed in the order
    ''' permissions, links, user, because permissions are found through the links.
    ''' </summary>
    Private Sub TBTBorrar_Click(sender As System.Object, e As System.EventArgs) Handles TBTBorrar.Click

        Dim resp As Integer = 0

        '23-01-2014
        Dim vd = New UsrValidacio(con)

        If rutines.GetNvlUsr = 1 Then
            MsgBox("L'usuari de l'actualt sessió no és un usuari administrador.")
            Exit Sub
        End If

        '23-01-2014
        If vd.ShowDialog = Windows.Forms.DialogResult.OK Then
            borrarAct = True


            If IsNumeric(txtCodiUsr.Text) Then
                cod = CInt(Replace(txtCodiUsr.Text, " ", ""))
            End If

            If txtCodiUsr.Text = "53" Then
                MsgBox("Aquest Usuari no es pot suprimir.")
                Exit Sub
            End If

            If LlNivell.SelectedIndex = 1 Then
                resp = MsgBox("Suprimir l'usuari Administrador, amb el número de codi: " & cod & "?", MsgBoxStyle.YesNo)
                If resp = vbNo Then
                    Exit Sub
                End If
            End If

            ' A code of -1 from non-numeric text skips the deletion entirely.
            If cod >= 0 Then

                Try

                    If comprovarUsrExisteix(cod) Then

                        '16-05-2014
                        con.ExecutaInsert("Delete from menuempresausuari where IdUsrEmp In (select IdOpcions_Prohibides From empresausuari where Codi_Usuari=" & Me.cod & ")")

                        con.ExecutaInsert("Delete From empresausuari where codi_Usuari=" & cod)
                        con.ExecutaInsert("Delete From usuaris Where Codi_Usuari=" & cod)

                        Try
                            ' Deleting the logged-in user closes the main menu; any error here
                            ' exits before the fields are cleared.
                            If cod = MenuPral.ValidarUsuari.TxtNumUsr.Text Then
                                MenuPral.Close()
                            End If

                        Catch err As Exception
                            Exit Sub
                        End Try

                        natejaTot()

                    End If

                Catch err As MySqlException
                End Try

            End If

        End If

    End Sub

    Private Sub txtCodiUsr_GotFocus(sender As Object, e As System.EventArgs) Handles txtCodiUsr.GotFocus

        txtCodiUsr.BackColor = Color.FromArgb(255, 255, 192)

    End Sub

    Private Sub txtCodiUsr_LostFocus1(sender As Object, e As System.EventArgs) Handles txtCodiUsr.LostFocus

        txtCodiUsr.BackColor = Color.FromArgb(255, 255, 255)

        ' Loading an existing code sets Actual so that Save updates; an unknown code clears Actual
        ' so that Save inserts. OmplirDadesUsr clears and then refills this box.
        If nouAct And txtCodiUsr.Text <> "" Then

            If IsNumeric(txtCodiUsr.Text) Then
                cod = CInt(Replace(txtCodiUsr.Text, " ", ""))
            End If

            If comprovarUsrExisteix(cod) Then
                OmplirDadesUsr("Select Codi_Usuari, Nom_Usuari, Pwd, Nivell_Usuari, Alies, Idioma From usuaris Where Codi_Usuari=" & cod)
                Actual = True
            Else
                Actual = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds LlUsr with every user except code 53 as "code-name" entries, then shows and focuses
    ''' the list for picking.
    ''' </summary>
    Private Sub BTAjudaCodi_Click(sender As System.Object, e As System.EventArgs) Handles BTAjudaCodi.Click

        cont = 0

        For cont = 0 To (LlUsr.Items.Count - 1)
            LlUsr.Items.Clear()
            LlUsr.ResetText()
        Next

        cont = 0
        Lector = con.executaSelect("Select Codi_Usuari, Nom_Usuari From usuaris Where Codi_Usuari<>53")

        While Lector.Read

            If Not Lector.IsDBNull(0) And Not Lector.IsDBNull(1) Then
                ' LlUsr_MouseDoubleClick reads the code back through users at the list's selected
                ' index.
                users(cont) = New ClUsr(Lector.GetInt32(0), Lector.GetString(1))
                LlUsr.Items.Add(users(cont).getid & "-" & users(cont).getnom)
            End If

            cont += 1

        End While

        If Not Lector Is Nothing Then
            Lector.Close()
        End If

        LlUsr.Visible = True
        LlUsr.Focus()

    End Sub

    ''' <summary>
    ''' Keeps cod in step with the box: "12" gives 12, while empty or non-numeric text gives -1,
    ''' which the delete check cod &gt;= 0 rejects.
    ''' </summary>
    Private Sub txtCodiUsr_TextChanged(sender As Object, e As System.EventArgs) Handles txtCodiUsr.TextChanged

        If IsNumeric(txtCodiUsr.Text) Then
            cod = CInt(Replace(txtCodiUsr.Text, " ", ""))
        Else
            cod = -1
        End If

    End Sub

    Private Sub LlUsr_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles LlUsr.KeyDown

        If e.KeyCode = Keys.Escape Then
            LlUsr.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The pick list hides itself on focus loss as well as on Escape.
    ''' </summary>
    Private Sub LlUsr_LostFocus(sender As Object, e As System.EventArgs) Handles LlUsr.LostFocus

        LlUsr.Visible = False

    End Sub

    Private Sub LlUsr_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles LlUsr.MouseDoubleClick

        ' Clearing first also ticks nothing, so the loaded record starts from a clean checklist.
        natejaTot()

        If LlUsr.SelectedIndex > -1 Then
            cod = CInt(users(LlUsr.SelectedIndex).getid)
            If cod >= 0 Then
                OmplirDadesUsr("Select Codi_Usuari, Nom_Usuari, Pwd, Nivell_Usuari, Alies, Idioma From usuaris Where Codi_Usuari=" & cod)
                Actual = True
                LlUsr.Visible = False
            End If
        End If

        LlUsr.Visible = False

    End Sub

    ' 18-01-2014
    Public Function OmplirDs(ByVal Consulta As String) As Boolean

        ' OmplirDs fills table "Usuaris" of Ds from the query and returns True only when rows were
        ' read. After a MySQL error it shows the message and returns the default False.
        If Not Lector Is Nothing Then
            Lector.Close()
        End If

        Try
            Dt = New MySqlDataAdapter(Consulta, Me.con.myCon)
            If Me.Dt.Fill(Ds, "Usuaris") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch err As MySqlException
            MsgBox("Error MySql: " & err.Message)
        End Try

    End Function


    Public Sub OmplirDsImatge()

        ' OmplirDsImatge fills table "Configuracio" with the settings row for the company in
        ' GV.GVIdEmpresa.
        If Not Lector Is Nothing Then
            Lector.Close()
        End If


        Try
            Dt = New MySqlDataAdapter("Select * From configuracio Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa, Me.con.myCon)
            Me.Dt.Fill(Me.Ds, "Configuracio")
        Catch err As MySqlException
            MsgBox("Error SQL: " & err.Message)
        End Try

    End Sub


    Private Sub BtVisualitzar_Click(sender As System.Object, e As System.EventArgs) Handles BtVisualitzar.Click, TBTVisualitzar.Click

        ' The viewer is opened only when OmplirDs finds users.
        Visualitzar()

    End Sub

    Private Sub BtImprimir_Click(sender As System.Object, e As System.EventArgs) Handles BtImprimir.Click, TBTImprimir.Click
        Imprimir()
    End Sub

    Private Sub BtExportar_Click(sender As System.Object, e As System.EventArgs) Handles BtExportar.Click, TBTExportar.Click
        Exportar()
    End Sub

    Public Sub Visualitzar()

        If Me.OmplirDs("Select * From usuaris") Then

            Dim FVisor As New ImpVisorUsuaris(Me.con, Me.Ds)
            FVisor.Show()
        End If

    End Sub

    Public Sub Imprimir()

        If OmplirDs("Select * From usuaris") Then

            Try
                ' The viewer is built but not shown; it only supplies the report to ImprimirRPT,
                ' and errors are ignored.
                Dim FVisor As New ImpVisorUsuaris(Me.con, Me.Ds)
                ImprimirRPT(FVisor)
            Catch ex As Exception
            End Try

        End If

    End Sub

    Public Sub Exportar()

        If Me.OmplirDs("Select * From usuaris") Then

            Dim FVisor As New ImpVisorUsuaris(Me.con, Me.Ds)
            FVisor.CRVisor.ExportReport()

        End If

    End Sub

    '18-01-2014
    Private Sub ImprimirRPT(ByRef Visor As ImpVisorUsuaris)

        ' Takes the printer, page range, collation and copy count from the dialog and prints the
        ' report on A4 with automatic paper source; cancelling does nothing, and errors are
        ' ignored.
        Try
            If Me.PrintDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim Port As String = PrintDialog.PrinterSettings.PrinterName
                Dim pf, pt As Integer

                pf = PrintDialog.PrinterSettings.FromPage
                pt = PrintDialog.PrinterSettings.ToPage
                Dim cl As Boolean = PrintDialog.PrinterSettings.Collate
                Dim cp As Integer = PrintDialog.PrinterSettings.Copies

                Visor.ImpUsuaris1.PrintOptions.PrinterName = Port
                Visor.ImpUsuaris1.PrintOptions.PaperSize = PaperSize.PaperA4
                Visor.ImpUsuaris1.PrintOptions.PaperSource = PaperSource.Auto
                Visor.ImpUsuaris1.PrintToPrinter(cp, cl, pf, pt)

            End If

        Catch ex As Exception
        End Try

    End Sub

    '22-01-2014
    Private Sub BTAjudRef_Click(sender As System.Object, e As System.EventArgs) Handles BTAjudRef.Click
        ' Opens the help text for this form modally.
        Dim ajuda = New AjudaRef.ReferenciaAplicacio("GestioUsuaris.rtf")
        ajuda.ShowDialog()
    End Sub

    Private Sub TxtPwd_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPwd.KeyPress
        Try
            ' Typed characters from this set are replaced before they reach the password box;
            ' TxtVPwd filters the same set so that both boxes accept the same characters.
            Select Case e.KeyChar
                Case ","c, "."c, "'"c, ";"c, ":"c, "´"c, "`"c, "¨"c, _
                "º"c, "ª"c, "="c, "<"c, ">"c
                    e.KeyChar = CChar("")
            End Select

        Catch

        End Try

    End Sub

    Private Sub TxtVPwd_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtVPwd.KeyPress
        Try
            ' Same character filter as TxtPwd, so that a password typed in both boxes can match.
            Select Case e.KeyChar
                Case ","c, "."c, "'"c, ";"c, ":"c, "´"c, "`"c, "¨"c, _
                "º"c, "ª"c, "="c, "<"c, ">"c
                    e.KeyChar = CChar("")
            End Select

        Catch

        End Try
    End Sub
End Class
