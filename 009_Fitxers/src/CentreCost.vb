' Maintains the current company's cost centres in the centrecostos table through a form: a grid
' lists them, two text boxes edit one record, and buttons save, clear, delete, print and open
' help. The caller must hand over the connection with passarCon before the form is shown, because
' the Shown handler fills the grid from it and reads the company name. Double-clicking a grid row
' loads that record into the boxes. Saving updates or inserts by code and then reloads the grid.
' The cost-centre queries are limited to GV.GVIdEmpresa, and the shared reader field is closed
' around the database steps.
Imports ClassesBd
Imports ClassesBd.ClFiltraSql
Imports MySql.Data.MySqlClient
Imports AjudaRef
Imports GlobalVars


Public Class CentreCost
    ''' <summary>
    ''' Connection wrapper supplied through passarCon; every query in the form goes through it.
    ''' </summary>
    Private con As UtilitatsBD
    ''' <summary>
    ''' Data adapter that omplirGrid rebuilds for each table it loads.
    ''' </summary>
    Private dt As MySql.Data.MySqlClient.MySqlDataAdapter
    ''' <summary>
    ''' Reader shared by the form's queries, closed before and after each database step.
    ''' </summary>
    Private lector As MySqlDataReader
    'Aquesta variable ens ajuda a filtrar els caracters que no són desitjats en el filtratge de cadenes CARACTERS PROBLEMÀTICS QUE ENS PODEN DONAR PROBLEMES PERQUÈ SÓN COMANDES EN SQL!!!
    Dim caracterErroni As Boolean = False

#Region "Funcions Inicials"
    Public Sub New()

        ' Aquesta crida és obligatòria per al disseny de Windows Form.
        InitializeComponent()

        ' Afegiu qualsevol inicialització després de la crida a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Must run before the form is shown, since the Shown handler uses con at once.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As UtilitatsBD)
        con = connectar
    End Sub
    ''' <summary>
    ''' Loads the grid on first display and appends the company name to the title.
    ''' </summary>
    Private Sub CentreCost_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        omplirGrid()
        Me.Text = Me.Text + " - " & con.getNomEmpresa
    End Sub
#End Region



#Region "Eventes Del Formulari"
    Private Sub CentreCost_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Forces a garbage collection; any exception it raises is swallowed.
            GC.Collect()
        Catch ex As Exception

        End Try
    End Sub
#End Region

    Private Sub CentreCost_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+S saves the record and Ctrl+N clears the boxes for a new one.
        If e.Control = True Then
            If e.KeyCode = Keys.S Then
                guarda()
            ElseIf e.KeyCode = Keys.N Then
                netejaTot()
            End If
        End If
    End Sub

    Private Sub CentreCost_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            GC.Collect()
        Catch ex As Exception

        End Try
    End Sub

#Region "Funcions Propies Del Formulari Que Fan Operacions"
    ''' <summary>
    ''' Empties both boxes and returns focus to the code so the next record can be typed.
    ''' </summary>
    Public Sub netejaTot()
        TxtCodi.Text = ""
        TxtDesignacio.Text = ""
        TxtCodi.Focus()
    End Sub
    ''' <summary>
    ''' Saves by code. If a row already exists for this code and company, only its designation is
    ''' updated; otherwise a new row is inserted. The grid is then reloaded.
    ''' </summary>
    Private Sub guarda()
        If lector IsNot Nothing Then lector.Close()
        ' Declared as Object, so HasRows, Read, IsDBNull and Close are resolved at run time on
        ' whatever executaSelect returns.
        Dim req As Object
        Try
            If (String.IsNullOrEmpty(TxtCodi.Text)) Then
                MsgBox("Falta codi de centre de cost.")
                Exit Sub
            End If
            'Comprovem que l'element existeixi!
            req = con.executaSelect("Select * from centrecostos " + _
                                         "Where codi = '" + MySqlHelper.EscapeString(TxtCodi.Text) + "'" + _
                                         " And IdEmpresa=" + CStr(GV.GVIdEmpresa))

            If req.HasRows Then

                If req.Read Then

                    Try

                        ' The reader is closed before the update is sent, so the next statement
                        ' does not run with it still open.
                        If Not req.IsDBNull(0) Then
                            If req IsNot Nothing Then req.Close()

                            ' The designation goes through fltrSql and then fltrNulls. No quotes
                            ' are added here, so those helpers must yield the complete SQL value.
                            con.ExecutaInsert("Update centrecostos set " + _
                                              "Designacio=" + fltrNulls(fltrSql(TxtDesignacio.Text)) + _
                                              " Where codi = '" + MySqlHelper.EscapeString(TxtCodi.Text) + "'" + _
                                              " And IdEmpresa=" + CStr(GV.GVIdEmpresa))
                        End If

                    Catch ex As Exception
                        MsgBox("Error en l'aplicació")
                        Exit Sub
                    End Try

                End If

            Else

                If req IsNot Nothing Then req.Close()

                'Fem l'insert. EL codi del centre de cost ha de ser insert no automatic!!!
                con.ExecutaInsert("Insert Into centrecostos Values(null,'" + MySqlHelper.EscapeString(TxtCodi.Text) + "'," + _
                                  fltrNulls(fltrSql(TxtDesignacio.Text)) + "," + CStr(GV.GVIdEmpresa) + ")")

                If req IsNot Nothing Then req.Close()

                con.ExecutaInsert("Update centrecostos set " + _
                                  "Designacio=" + fltrNulls(fltrSql(TxtDesignacio.Text)) + _
                                  " Where codi = '" + MySqlHelper.EscapeString(TxtCodi.Text) + "'" + _
                                  " And IdEmpresa=" + CStr(GV.GVIdEmpresa))

                If req IsNot Nothing Then req.Close()

            End If

            omplirGrid()
            DGVisorCC.Refresh()

        Catch ex As MySqlException

            If lector IsNot Nothing Then lector.Close()
            MsgBox("Error en l'aplicació")

        End Try

        If lector IsNot Nothing Then lector.Close()
        ' The boxes are cleared after the save, and after a failed insert; a failed update keeps them.
        netejaTot()

    End Sub

    ''' <summary>
    ''' Per tal de controlar els caracters que escriu l'usuari i evitem problemes. 
    ''' </summary>
    ''' <param name="x"></param>
    ''' <remarks></remarks>
    Public Sub FiltratgeTot(ByVal x As String)
        ' Only ever sets the flag to true. TxtCodi_KeyDown resets it on each key, so a listed
        ' character is dropped even when its key passed KeyDown. For example, on a layout where
        ' Shift+5 gives "%", KeyDown sees D5 and clears the flag, then "%" matches here and
        ' KeyPress discards it.
        Select Case x
            Case ",", """", "'", "@", "*", "-", "_", "#", "¬", "|", "\", "º", "ª", "(", ")", "$", "%"
                caracterErroni = True
            Case "·", "!", "¡", "?", "¿", "&", "/", "=", "+", "^", "`", "´", "{", "}", "[", "]"
                caracterErroni = True
            Case "*", ";", ":"
                caracterErroni = True
            Case "."
                caracterErroni = True
        End Select

    End Sub

#End Region

#Region "Funcions I Events Del Formulari Que Permeten Que Funcioni"


    ''' <summary>
    ''' Each DataSet table is cleared before Fill, so a reload replaces the earlier rows instead of
    ''' adding to them.
    ''' </summary>
    Public Sub omplirGrid()
        DsCCostos.CCostos.Clear()
        If lector IsNot Nothing Then lector.Close()

        'Primer agafar la nostra taula i ficarla en el Dataset!!!
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From centrecostos " + _
                                                         "Where IdEmpresa=" + CStr(GV.GVIdEmpresa) + _
                                                         " Order By codi", con.myCon)
        dt.Fill(Me.DsCCostos, "CCostos")

        DsCCostos.Emp.Clear()
        ' Loads every company with no filter, unlike the other two tables.
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From empreses", con.myCon)
        dt.Fill(Me.DsCCostos, "Emp")

        DsCCostos.Config.Clear()
        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From configuracio " + _
                                                         "Where IdEmpresa=" + CStr(GV.GVIdEmpresa), con.myCon)
        dt.Fill(Me.DsCCostos, "Config")

        If lector IsNot Nothing Then lector.Close()

    End Sub

    ''' <summary>
    ''' Loads one cost centre into the boxes by code, reading column 1 as the code and column 2 as
    ''' the designation. If no row matches, the boxes keep their previous text. If several match,
    ''' the last row wins. A MySQL error clears the boxes.
    ''' </summary>
    Public Sub omplirDades(ByVal id As String)
        If lector IsNot Nothing Then lector.Close()
        Try
            ' FOR UPDATE asks MySQL to lock the matched row for the rest of the current
            ' transaction.
            lector = con.executaSelect("Select * From centrecostos " + _
                                       "Where codi = '" + MySqlHelper.EscapeString(id) + "'" + _
                                       " And IdEmpresa=" + CStr(GV.GVIdEmpresa) + _
                                       " For Update") ' Emprem el blocatge
            While (lector.Read())
                If Not lector.IsDBNull(1) Then TxtCodi.Text = lector.GetString(1)
                If Not lector.IsDBNull(2) Then TxtDesignacio.Text = lector.GetString(2)

            End While
            If lector IsNot Nothing Then lector.Close()
        Catch ex As MySqlException
            If lector IsNot Nothing Then lector.Close()
            MsgBox("Error en l'aplicació")
            netejaTot()
        End Try
        If lector IsNot Nothing Then lector.Close()
    End Sub


    Private Sub DGVisor_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGVisorCC.CellMouseDoubleClick
        ' A negative row index means the header was clicked, so nothing is loaded.
        If e.RowIndex < 0 Then Exit Sub
        ' The first cell's text is used as the code to look up.
        omplirDades(Me.DGVisorCC.Rows(e.RowIndex).Cells(0).Value.ToString())
    End Sub


  
#End Region


    Private Sub NouConcepte_Click(sender As System.Object, e As System.EventArgs) Handles NouConcepte.Click
        netejaTot()
    End Sub

    Private Sub GuardarDiari_Click(sender As System.Object, e As System.EventArgs) Handles GuardarDiari.Click, BtGuardar.Click
        guarda()
    End Sub

    ''' <summary>
    ''' Deletes the cost centre named in the code box, but only if it exists for this company and no
    ''' entry in the major table for the current exercise uses it. On every path the grid is
    ''' reloaded and the boxes are cleared.
    ''' </summary>
    Private Sub BorrarConcepte_Click(sender As System.Object, e As System.EventArgs) Handles BorrarCentreCost.Click
        If lector IsNot Nothing Then lector.Close()

        If TxtCodi.Text <> "" Then

            If con.Existeix("Select * from centrecostos " + _
                            "Where Codi='" + MySqlHelper.EscapeString(TxtCodi.Text) + "' And IdEmpresa=" + CStr(GV.GVIdEmpresa)) Then

                If lector IsNot Nothing Then lector.Close()

                ' The ledger check compares GV.GVNomExercici as well, so only entries from the
                ' current exercise block the delete.
                If con.Existeix("Select * from major Where NomExercici='" + GV.GVNomExercici + "' and CentreCost='" + MySqlHelper.EscapeString(TxtCodi.Text) + "'" + _
                                " And IdEmpresa=" + CStr(GV.GVIdEmpresa)) Then

                    MsgBox("No es pot suprimir aquest Centre de Cost perque s'utilitza en el llibre major.")

                Else

                    If lector IsNot Nothing Then lector.Close()

                    con.ExecutaInsert("Delete From centrecostos Where codi='" + MySqlHelper.EscapeString(TxtCodi.Text) + "'" + _
                                      " And IdEmpresa=" + CStr(GV.GVIdEmpresa))

                End If

            Else

                MsgBox("Centre de Cost inexistent")

            End If

        Else

            MsgBox("El codi de centre de cost esta en blanc.")

        End If

        omplirGrid()

        If lector IsNot Nothing Then lector.Close()

        netejaTot()

    End Sub

    Private Sub TxtCodi_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtCodi.KeyDown
        ' The code box accepts only digits, from the top row or the keypad. Backspace and F16 are
        ' allowed too. Any other key sets the flag, and KeyPress then drops the character.
        If (e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9) Or (e.KeyCode = Keys.Back) Or (e.KeyCode = Keys.F16) Or (e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9) Then
            caracterErroni = False
        Else
            caracterErroni = True
        End If
    End Sub

    ''' <summary>
    ''' When the flag is set, the character is replaced with Chr(0) so the box does not insert it.
    ''' </summary>
    Private Sub TxtCodi_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCodi.KeyPress
        FiltratgeTot(e.KeyChar)
        If caracterErroni = True Then e.KeyChar = Chr(0)
    End Sub

    Private Sub TBTImprimir_Click(sender As System.Object, e As System.EventArgs) Handles TBTImprimir.Click
        ' Opens the print viewer without blocking this form, passing it the same connection.
        Dim visorCCs As New VisorCCostos(con)
        visorCCs.Show()
    End Sub

    Private Sub BTREfAjuda_Click(sender As System.Object, e As System.EventArgs) Handles BTREfAjuda.Click
        ' Shows the form's help document modally.
        Dim Ajuda As New ReferenciaAplicacio("CentreCost.rtf")
        Ajuda.ShowDialog()
    End Sub

    Private Sub TxtCodi_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtCodi.TextChanged

    End Sub

    Private Sub TBEines_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TBEines.ItemClicked

    End Sub

    Private Sub DGVisorCC_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVisorCC.CellContentClick

    End Sub
End Class
