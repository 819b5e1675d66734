Imports ClassesBd.UtilitatsBD

Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports DataSetGeneral
Imports DataSetGeneral.DatasetGral
Imports ClassesBd
Imports System.Runtime.Remoting
Imports Log

Partial Public Class MenuPral
    Inherits System.Windows.Forms.Form

    'Per saber si ja s'ha obert un combobox de seleccio de origen empresa per pasar d'un a un altre
    Private banderaSeleccio As Integer
    'Index per controlar l'empresa actual de treball
    ''' <summary>Controla si s'esta obrint/tancant finestres des de al procediment de "canvi d'empresa"</summary>
    ''' <remarks>Marco "empIndexSel"si s'ha anat directament a un obrir/tancar, sino, l'actualitzara al principi metode</remarks>
    Private empIndexSel As Integer
    'Variable per recuperar la connexio
    'Lector de dades per cercar info
    'Menu dinamic
    'Variable per la validacio de l'usuari

    'Variable per tindre fet el proces de moure les galetes
    'Enters de la posicio actual

    ' Variables per poder obrir les pantalles  

    ' Variables per controlar els formularis de Tancament

    ''' <summary>
    ''' The label's Name must be numeric: CDbl and CInt throw InvalidCastException otherwise. The
    ''' option named 9 closes the main menu.
    ''' </summary>
    Private Sub Procedimiento(ByVal sender As Object, ByVal e As System.EventArgs)

        'Donem per fet que son numeros ja que main nomes passa aquests
        'tags Alerta perill d'error si el nom no es numeric ho petarà tot :-S

        If CDbl(DirectCast(sender, Label).Name) = 9 Then
            Me.Close()
            Exit Sub
        End If

        'Cream variables per entrarlos dins el Lpos
        LabPos = sender.tag
        'Posam salt per fixar el focus del teclat al subsubmenu
        DirectCast(sender, Label).Focus()
        ' The submenu position counters are reset so the new submenu is laid out from zero rather
        ' than after the previous one.
        SubOko = False 'Controla si al submenu hi ha algun item 
        xPosSub = 0
        LabPosSub = 0
        'Cridam al procediment per dibuixar el menu
        DibuixaMenu(CInt(DirectCast(sender, Label).Name))

    End Sub
    ''' <summary>Esborra els controls associats al SUBmenu</summary>
    ''' <param name="id">Identificador del item del menu pare del SUBitems </param>
    ''' <remarks>Hay que eliminar todos los hijos menos el padre</remarks>
    Public Sub BorrarControls(ByVal id As Integer)
        ' submen must already be allocated, or submen.Length throws. Disposed labels stay in their
        ' slots until DibuixaMenu overwrites them.
        Dim i, j As Integer
        ' Hay que eliminar todos los hijos menos el padre
        For i = 0 To submen.Length - 1
            If submen(i) IsNot Nothing Then
                If id <> j Then
                    submen(i).Dispose()
                End If
            End If
        Next i
        i = 0
    End Sub
    ''' <summary>Dibuixa les opcions principals del menu (NumOpcio=0) a la columna de l'esquerra.
    ''' Cada etiqueta porta al nom el seu IdOpc i al Tag la seva posició; el clic crida Procedimiento.
    ''' Una opció sense fila a menuempresausuari per a l'usuari i l'empresa queda inhabilitada, menys 9 Sortir.
    ''' </summary>
    Public Sub DibuMenupral()
        Dim top As Integer = 0
        ' The submenu and the options of the previous company go first.
        BorrarControls(0)
        For Each opcio As Label In prov
            If opcio IsNot Nothing Then opcio.Dispose()
        Next
        If lector IsNot Nothing Then
            lector.Close()
        End If
        Try
            Dim cmd As New MySqlCommand("Select IdOpc, " & MenuPral.ValidarUsuari.idioma & ", IdOpc In (Select IdOpc From menuempresausuari Where IdUsrEmp=@IdUsrEmp) From opcionsmenu Where NumOpcio=0 Order by IdOpc", con.myCon)
            cmd.Parameters.AddWithValue("@IdUsrEmp", MenuPral.ValidarUsuari.codiEmpUsr)
            lector = cmd.ExecuteReader()
            While lector.Read()
                prov(top) = New Label
                prov(top).Name = lector.GetInt32(0)
                If Not lector.IsDBNull(1) Then
                    prov(top).Text = lector.GetString(1)
                End If
                prov(top).Enabled = CInt(lector(2)) = 1 OrElse prov(top).Name = "9"
                prov(top).Tag = top
                prov(top).Left = 30
                prov(top).Top = AmuntLeft.Bottom + 30 + top * 30
                prov(top).Font = New Font("Swis721 BT", 12, FontStyle.Bold)
                prov(top).AutoSize = True
                prov(top).BackColor = Color.Transparent
                AddHandler prov(top).Click, AddressOf Procedimiento
                AddHandler prov(top).MouseEnter, AddressOf Me.resaltar
                AddHandler prov(top).MouseLeave, AddressOf Me.resaltarOff
                Me.Controls.Add(prov(top))
                prov(top).BringToFront()
                top = top + 1
            End While
        Catch ex As MySqlException
            MsgBox("Error en l'aplicació" & ex.Message)
        End Try
        lector.Close()
    End Sub
    ''' <summary>Títol de la finestra amb l'empresa i l'usuari actius.</summary>
    Private Sub dibuixaFons()
        Me.Text = "HermesG2 - " & con.getNomEmpresa() & " - " & MenuPral.ValidarUsuari.usuari
    End Sub
    ''' <summary>Dibuixa el menu , recordar que jo el menu que dibuixo y el submenu 
    ''' (fill del menu)que al guardarlo en el array (submen)tambien esto es el
    ''' menu que tenia ses cames 
    ''' </summary>
    ''' <param name="id">Identificador del item del menu pare</param>
    Public Sub DibuixaMenu(ByVal id As Integer)
        ' Each item is placed at Height/4 + mess, and mess grows by 30 per row. With Height 600
        ' the rows sit at 150+40=190, then 220, then 250.
        Dim top As Integer = 0
        Dim mess As Integer = 40
        Dim j As Integer = 0
        i = 0
        ' The previous reader is closed before executaSelect runs another query. Every method that
        ' queries through con follows this pattern.
        If lector IsNot Nothing Then
            lector.Close()
        End If

        ' borrar los items del submenu actives 
        BorrarControls(id)

        ' Esta es propia del item padre
        top = 0
        Try
            ' Column order matters. The reads below use ordinal 0 = IdOpc, 1 = NumOpcio, 2 = the
            ' text column named by ValidarUsuari.idioma, and 3 = NomForm.
            lector = con.executaSelect("Select IdOpc, NumOpcio, " & MenuPral.ValidarUsuari.idioma & ", NomForm From opcionsmenu where " _
                                       & " NumOpcio=" & id)


            ' With no rows this returns before lector.Close and ActSubMenu. The open reader is
            ' then closed by the next query's guard.
            If lector.HasRows = False Then
                SubOko = False
                Exit Sub
            Else
                SubOko = True
            End If
            While lector.Read()
                'Si troba opciones monta el submenu
                submen(top) = New Label
                submen(top).Visible = True
                If Not lector.IsDBNull(0) Then
                    ' The Name holds IdOpc. ActSubMenu matches permissions against it, and
                    ' obrirOpcions queries opcionsmenu with it.
                    submen(top).Name = lector.GetInt32(0)
                End If


                If Not lector.IsDBNull(2) Then

                    submen(top).Text = lector.GetString(2)
                End If
                submen(top).TextAlign = ContentAlignment.MiddleLeft
                submen(top).Top = CInt(Height / 4) + mess
                submen(top).Left = SotaRight.Left + 100
                submen(top).BringToFront()

                submen(top).Font = New Font("Swis721 BT", 11, FontStyle.Bold)
                submen(top).AutoSize = True
                submen(top).BackColor = Color.Transparent
                ' A null NomForm marks an option that opens a further submenu, so it gets an
                ' arrow. obrirOpcions redraws the menu for such rows instead of opening a form.
                If lector.IsDBNull(3) And Not String.IsNullOrEmpty(submen(top).Text) Then
                    submen(top).Text = submen(top).Text & " -->"
                End If
                AddHandler submen(top).click, AddressOf obrirOpcions

                AddHandler submen(top).MouseEnter, AddressOf Me.resaltar
                AddHandler submen(top).MouseLeave, AddressOf Me.resaltarOff

                AddHandler submen(top).PreviewKeyDown, AddressOf Me.obrirFinestra

                Me.Controls.Add(submen(top))

                ' Items that would fall below SotaRight's top are moved into SotaRight, so their
                ' coordinates become relative to it. For example, with SotaRight.Top 400, an item
                ' at 430 ends up at Top 30 and Left 100 inside the picture box.
                If submen(top).Top >= SotaRight.Top Then
                    submen(top).Left = 100
                    submen(top).Top = submen(top).Top - SotaRight.Top
                    SotaRight.Controls.Add(submen(top))
                End If


                ' Every item starts disabled. ActSubMenu later enables only the options granted to
                ' the user and allowed by the installation type.
                submen(top).Enabled = False
                submen(top).BringToFront()
                top = top + 1
                mess = mess + 30

            End While

            mess = 0

        Catch ex As MySqlException
            MsgBox("Error en l'aplicació" & ex.Message)

        End Try
        lector.Close()
        y = top
        'funcio que activa les opcions autoritzades per les galetes
        ActSubMenu(top - 1)
        resaltar(submen(Me.FocusSubMen()), Nothing)
        j = id
    End Sub
    ''' <summary>Si el contador es pasa dona error d'index
    ''' per aixó pillam l'error i l'ignoram
    ''' </summary>
    ''' <remarks>Retorna l'index de la posició del focus </remarks>
    Function FocusSubMen() As Integer
        ' Returns the index of the first enabled item and focuses it. If the scan runs past the
        ' array or reaches an empty slot, the exception is swallowed and the default 0 is returned
        ' without focusing anything.
        Dim i As Integer
        Try
            While Not submen(i).Enabled OrElse submen(i).IsDisposed
                i = i + 1
            End While
        Catch ex As Exception

            Exit Function
        End Try
        submen(i).Select()
        submen(i).Focus()
        Return i
    End Function
    Public Sub obrirFinestra(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
    End Sub

    ''' <summary>
    ''' Any red item is cleared first, so at most one item is highlighted. A Nothing sender, as from
    ''' a failed FocusSubMen lookup, is absorbed by the NullReferenceException handler.
    ''' </summary>
    Public Sub resaltar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ResaltarOffRato()
            sender.forecolor = Color.Red
            DirectCast(sender, Label).Select()
            If Me.Focused Then
                DirectCast(sender, Label).Focus()
            End If
        Catch ex As NullReferenceException
        End Try
    End Sub
    ''' <summary> Esborra el focus de les opciones del menú</summary>
    ''' <remarks>Ha d'haver alguna opcio per canviar el resaltat </remarks>
    Public Sub ResaltarOffRato()
        ' Stops at the first red item, relying on at most one being red. It also stops when the
        ' index leaves the array or hits an empty slot, because the exception exits the sub.
        Dim x As Integer = 0
        Dim bandera As Boolean = False

        While bandera = False

            Try
                If submen(x).ForeColor = Color.Red Then
                    submen(x).ForeColor = Color.Black
                    bandera = True
                End If

            Catch ex As Exception
                Exit Sub
            End Try

            x = x + 1


        End While

    End Sub

    Public Sub resaltarOff(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.forecolor = Color.Black
    End Sub

    ''' <summary>
    ''' n is the last submenu index to check. For each option granted to ValidarUsuari.codiEmpUsr in
    ''' menuempresausuari, the loop enables the matching label. PermisPoS can disable it again
    ''' according to GVTipusInstal.
    ''' </summary>
    Public Sub ActSubMenu(ByVal n As Integer)
        Dim i, j As Integer

        i = 0
        If lector IsNot Nothing Then
            lector.Close()
        End If
        lector = con.executaSelect("Select IdOpc From  menuempresausuari Where " _
                                   & " IdUsrEmp=" & ValidarUsuari.codiEmpUsr)

        Try
            While lector.Read()
                For i = 0 To n
                    If submen(i).Name = lector.GetInt32(0) Then
                        submen(i).Enabled = True
                        If GlobalVars.PremiumVsStandard.PermisPoS(GlobalVars.GV.GVTipusInstal, Integer.Parse(submen(i).Name), True) = False Then
                            submen(i).Enabled = False
                        End If
                    End If
                Next
            End While
            lector.Close()
        Catch ex As NullReferenceException
            If lector IsNot Nothing Then
                lector.Close()
            End If
        End Try

    End Sub
    ''' <summary>Obre el formulari depenent de la selecció </summary>
    ''' <remarks>S'obre ahi on haurá la funcionalitat </remarks>
    Private Sub obrirOpcions(ByVal sender As Object, ByVal e As System.EventArgs)
        ' NomForm picks the window to open. When NumOpcio is 0, the type is looked up only as
        ' HermesComptable.NomForm in this assembly, and no connection is passed. When NumOpcio is
        ' 1 or more, the same lookup is tried first, then the assembly named by the text before
        ' the first dot. An empty or null NomForm redraws the submenu instead.
        Dim frm As Object ' Creamos el nuevo formulario que queremos abrir


        Me.Cursor = Cursors.WaitCursor


        Log.Log.escriuLiniaLog("MENUP", "obrirOpcions" & vbTab & sender.name)

        i = 0
        If lector IsNot Nothing Then
            lector.Close()
        End If
        lector = con.executaSelect("Select NomForm,NumOpcio From opcionsmenu Where IdOpc=" & sender.name)

        If lector.HasRows Then
            If lector.Read() Then
                Try
                    If Not lector.IsDBNull(0) Then

                        ' For the windows listed in ComprovarFinestresOpen, a second one is
                        ' refused here, before any instance is created.
                        If ComprovarFinestresOpen(lector.GetString(0)) = False Then

                            If lector IsNot Nothing Then
                                lector.Close()
                            End If
                            i = i + 1
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End If

                        If lector.GetString(0) <> "" And lector.GetInt32(1) = 0 Then
                            ' Ha de ser el formulari que executa el main

                            Formularis = System.Reflection.Assembly.GetExecutingAssembly()
                            ObjForm = AppDomain.CurrentDomain.CreateInstance(Formularis.FullName, "HermesComptable." _
                                                                             & lector.GetString(0))
                            Try
                                Cursor.Current = Cursors.WaitCursor
                                frm = ObjForm.Unwrap

                                frm.Show()
                                Cursor.Current = Cursors.Default
                                i = i + 1
                            Catch ex As NullReferenceException
                                MsgBox("No es pot obrir la finestra.")
                                If lector IsNot Nothing Then
                                    lector.Close()
                                End If
                            End Try
                        ElseIf lector.GetInt32(1) >= 1 Then
                            Dim carpeta As String

                            If lector.GetString(0) <> "" Then
                                ' Ha de ser el formulari que executa el main

                                Formularis = System.Reflection.Assembly.GetExecutingAssembly()
                                Try
                                    ObjForm = AppDomain.CurrentDomain.CreateInstance(Formularis.FullName, "HermesComptable." _
                                                                                     & lector.GetString(0))
                                Catch ex As Exception
                                    Try
                                        ' ''''''-------------------------------
                                        'Utilitzada per formularis que no estan a la mateixa dll execució. 
                                        'Si es compila per separat a partir del progconfig,compres o similar.
                                        ' ''''''-------------------------------
                                        If lector.GetString(0).Contains(".") Then
                                            If lector.GetString(0).IndexOf(".") > 0 Then
                                                ' For example, "Tancament.Tancament" is loaded from
                                                ' assembly "Tancament" as type
                                                ' "Tancament.Tancament". Without a dot, or with a
                                                ' leading dot, the last character of the name is
                                                ' dropped to form the assembly name.
                                                carpeta = lector.GetString(0).Substring(0, lector.GetString(0).IndexOf("."))
                                            Else
                                                carpeta = lector.GetString(0).Substring(0, lector.GetString(0).Length - 1)
                                            End If
                                        Else
                                            carpeta = lector.GetString(0).Substring(0, lector.GetString(0).Length - 1)
                                        End If


                                        ObjForm = AppDomain.CurrentDomain.CreateInstance(carpeta, lector.GetString(0))
                                    Catch ex2 As Exception
                                        Me.Cursor = Cursors.Default
                                        MsgBox("Opció no activa: " & ex2.Message)
                                        Exit Sub
                                    End Try

                                End Try

                                ' The form's first queries run on this same connection, so the
                                ' reader is closed before passarCon shows it.
                                lector.Close()
                                Try
                                    Cursor.Current = Cursors.WaitCursor
                                    Dim f As Object
                                    f = ObjForm.Unwrap

                                    ' These two forms are kept in WithEvents fields so this form
                                    ' can handle their events. TancarAplicacio is set to False for
                                    ' both before they are shown.
                                    If f.Name = "Tancament" Then ' Form Tancament és especial
                                        f.passarCon(con)
                                        Me.fTancament = f
                                        Me.fTancament.TancarAplicacio = False
                                        Me.fTancament.Show()


                                    ElseIf f.Name = "MantenimentExercicis" Then

                                        f.passarCon(con)
                                        Me.fMantExercicis = f
                                        Me.fMantExercicis.TancarAplicacio = False
                                        Me.fMantExercicis.Show()

                                    Else
                                        Try
                                            f.passarCon(con)
                                            ' A passarCon that shows the form may have closed it already (Mono runs Shown inside Show).
                                            If Not f.IsDisposed Then f.Show()

                                        Catch ex As Exception
                                            MsgBox("Error al accedir al mòdul per connexió. Detall tècnic: " & ex.Message, MsgBoxStyle.Critical)
                                        End Try
                                    End If
                                    Cursor.Current = Cursors.Default
                                    i = i + 1
                                Catch ex As NullReferenceException
                                    Me.Cursor = Cursors.Default
                                    MsgBox("No es pot obrir la finestra")
                                    Exit Sub
                                End Try
                            Else
                                DibuixaMenu(sender.name)
                            End If
                        End If
                    Else
                        DibuixaMenu(sender.name)
                    End If
                Catch ex As NullReferenceException
                    MsgBox("Falta mòdul.")
                End Try
            End If
        Else
            lector.Close()
        End If
        If lector IsNot Nothing Then
            lector.Close()
        End If

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Treats the six listed forms as mutually exclusive: if any one of them is open, none can be
    ''' opened. Forms not listed are always allowed. The case labels use "Namespace.Class", while
    ''' OpenForms is searched by Form.Name, the class name only.
    ''' </summary>
    Public Function ComprovarFinestresOpen(ByVal NomForm As String) As Boolean
        Dim Fnom As Integer
        Dim bandera As Boolean = False

        '''''''''Comprovem que el formulari no existeixi encara. Ja que nomes permetrem obertura 
        '''' d'un formulari alhora''''''''''

        Select Case NomForm
            Case "EntradaApunts.EntradaDades"
                Fnom = 1
            Case "EntradaApunts.OperacionsPredef"
                Fnom = 1
            Case "EntradaApunts.RecuperacioPredefinida"
                Fnom = 1
            Case "Importacio.ImportacioHermes"
                Fnom = 1
            Case "Importacio.ImportacioExterior"
                Fnom = 1
            Case "ProgConf.ProgConfig"
                Fnom = 1
            Case Else
                Fnom = 0
        End Select

        If Fnom <> 0 Then
            ''Comptables''
            If My.Application.OpenForms.Item("OperacionsPredef") Is Nothing And _
                         My.Application.OpenForms.Item("RecuperacioPredefinida") Is Nothing And _
                         My.Application.OpenForms.Item("EntradaDades") Is Nothing And _
                         My.Application.OpenForms.Item("ImportacioHermes") Is Nothing And _
                         My.Application.OpenForms.Item("ImportacioExterior") Is Nothing And _
                         My.Application.OpenForms.Item("ProgConfig") Is Nothing Then
                bandera = True
            Else
                MsgBox("La finestra ja està operativa, no es pot tornar a obrir.")
                bandera = False
            End If
        Else
            bandera = True
        End If
        Return bandera
    End Function
    ''' <summary>Proces al canviar de empresa 
    ''' 1. Tanca els formularis
    ''' 2. Canvia el CBEmpreses
    ''' 3. Deshabilita el menu anterior i habilita el nou
    ''' 4. Actualiza els exercicis de la empresa
    ''' 5. Dibuixa el fons</summary>
    Private Sub LlEmpresa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LlEmpresa.SelectedIndexChanged
        ' Setting SelectedIndex at 482 raises this event again, and banderaSeleccio makes that
        ' second call return at once.
        Dim opcio As Integer
        If banderaSeleccio <> 0 Then
            banderaSeleccio = 0
            Exit Sub
        End If
        'Tenemos que hacer una comprobación de que no hay ningun formulario de la empresa anterior que permanezca abierto. 
        'Si hay formularios activos, cerraremos todo e informaremos previamente del proceso
        GaletaActiva = False
        LabPos = 0
        xPos = 0
        LabPosSub = 0
        xPosSub = 0
        SubOko = False
        opcio = 0
        ' A count above 1 means windows other than this one are open. MsgBox returns 6 for Yes and
        ' 7 for No.
        If My.Application.OpenForms.Count > 1 Then
            opcio = MsgBox("Es tancaran tots els formularis oberts, per a la empresa actual, desitja continuar?", MsgBoxStyle.YesNo)
            If opcio = 7 Then
                banderaSeleccio = 1
                LlEmpresa.SelectedIndex = empIndexSel
                Exit Sub
            End If

        End If

        ' The accepted index is stored so that a later "No" can restore it.
        empIndexSel = LlEmpresa.SelectedIndex

        ' opcio stays 0 when only this form was open, so the closing loop is skipped.
        If opcio = 6 Then
            'Tenemos que hacer una comprobación de que no hay ningun formulario de la empresa anterior 
            'que permanezca abierto. 
            'Si hay formularios activos, cerraremos todo e informaremos previamente del proceso
            Dim i As Integer
            i = 0
            '''''''''' Nou procediment , Cridem al procediment per tancar tots els formularis oberts
            'ja no obre més menus fins que es tanqui un.''''''''''''''''
            i = Application.OpenForms.Count - 1
            ' The loop walks from the end because each Close removes the form from OpenForms.
            While i >= 0
                Try
                    If My.Application.OpenForms.Item(i).Name <> Me.Name Then
                        My.Application.OpenForms.Item(i).Close()
                    End If

                Catch ex As System.ArgumentOutOfRangeException

                Catch ex As System.IndexOutOfRangeException
                End Try
                i = i - 1

            End While
        End If

        ' If nothing is selected, the menu is not redrawn, but the fiscal years are still reloaded
        ' for the current GVIdEmpresa.
        If LlEmpresa.SelectedIndex >= 0 Then
            LlEmpresa.SelectAll()
            ' Actualizar cbempreses
            ValidarUsuari.CBEmpreses.SelectedIndex = LlEmpresa.SelectedIndex
            Try
                'aconseguir id empresa
                Dim idEmp = LlEmpresa.SelectedItem
                ' The item text is "id - name" or "name - id", depending on the setting. For
                ' example, "12 - Nom" gives 12 via the first hyphen, and "Nom - 12" gives 12 via
                ' the last one. Text without a hyphen throws, and the id falls back to 0.
                If My.Settings.ordenacióEmpreses = 1 Then
                    GlobalVars.GV.GVIdEmpresa = idEmp.Substring(idEmp.LastIndexOf("-") + 1).Trim()
                Else
                    GlobalVars.GV.GVIdEmpresa = idEmp.Substring(0, idEmp.IndexOf("-")).Trim()
                End If

                idEmp = Nothing
            Catch ex As Exception

                GlobalVars.GV.GVIdEmpresa = 0
                GlobalVars.GV.GVNomExercici = ""
            End Try


            Try
                ' The loop bound is x, not submen.Length. The catch absorbs an x beyond the array.
                For i = 0 To (x)
                    If submen(i) IsNot Nothing Then
                        submen(i).Visible = False
                        submen(i).Dispose()
                    End If
                Next
            Catch ex As System.IndexOutOfRangeException
            End Try

            i = 0
            DibuMenupral()
            dibuixaFons()

        End If
        ' This runs even when no company is selected.
        actualitzaExercicisEmpresa(GlobalVars.GV.GVIdEmpresa)
        activarIconesBanc()

    End Sub
    Private Sub actualitzaExercicisEmpresa(ByVal idempresa As Integer)

        If lector IsNot Nothing Then
            lector.Close()
        End If

        ' Only fiscal years of type 'Complert' for the current company are loaded.
        omplirDsExercicis("Select* From exercicis Where Tipus='Complert' And " &
                          "IdEmpresa=" & GlobalVars.GV.GVIdEmpresa)
        PosarExercici()

        Try
            If CBSELExercicis.Items.Count > 0 Then

                ' If nothing is selected, the first fiscal year is selected.
                If CBSELExercicis.SelectedValue Is Nothing Then
                    CBSELExercicis.SelectedIndex = 0
                    CBSELExercicis.SelectAll()
                End If
            Else
                GlobalVars.GV.GVNomExercici = ""
            End If

            ' If SelectedValue is 0 or the lookup fails, for example when FindByIdExercici finds
            ' no row, GVNomExercici is left empty.
            If CBSELExercicis.SelectedValue <> 0 Then
                GlobalVars.GV.GVNomExercici = DatasetGral.Exercicis.Select("IdExercici=" & _
                        DatasetGral.Exercicis.FindByIdExercici(CBSELExercicis.SelectedValue).IdExercici)(0)("NomExercici")
            Else
                GlobalVars.GV.GVNomExercici = ""
            End If
        Catch ex As Exception
            GlobalVars.GV.GVNomExercici = ""
        End Try
        verificaDataMenu()
    End Sub

    Private Sub BtSortir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtSortir.Click
        Me.Close()
    End Sub

    Private Sub BtSortir_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtSortir.MouseEnter
        ' MouseEnter and MouseHover set the same pressed image, and MouseLeave restores the normal
        ' one.
        BtSortir.Image = My.Resources.Botoapretat
    End Sub

    Private Sub BtSortir_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtSortir.MouseHover
        BtSortir.Image = My.Resources.Botoapretat
    End Sub

    Private Sub BtSortir_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtSortir.MouseLeave
        BtSortir.Image = My.Resources.BotoNormal
    End Sub


End Class
