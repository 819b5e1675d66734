Imports System
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient

Public Class ValidarUsuari
    ''' <summary>
    ''' Connection helper passed in through the constructor; every lookup and the config file write
    ''' go through it.
    ''' </summary>
    Private con As ClassesBd.UtilitatsBD
    ''' <summary>
    ''' One reader shared by the focus handlers; each handler closes any open reader before issuing
    ''' a new select, and closing the form closes it again.
    ''' </summary>
    Private lector As MySqlDataReader
    ''' <summary>
    ''' Companies the user may enter. TxtPwd_LostFocus fills them in the same order it adds items to
    ''' CBEmpreses, so an item's SelectedIndex is also its slot here; slots 0 to 3000 exist.
    ''' </summary>
    Public xUsr(3000) As ClassesBd.EmpresaUsuari
    ''' <summary>
    ''' Shared counter: it is the loop variable of the list-clearing loops and the next free slot of
    ''' xUsr while companies load, and it is reset to 0 before and after loading.
    ''' </summary>
    Private compt As Integer = 0
    ''' <summary>
    ''' Set when the form closes, so a caller can tell a closed window from an accepted, hidden one.
    ''' </summary>
    Public tanca As Boolean = False
    Public codiUsr As Integer
    Public usuari As String
    Public nivellUsr As String
    Public pass As String
    Public empresa As String
    Public idioma As String
    ''' <summary>
    ''' Refreshed from xUsr whenever the selection changes, and written to the config file on
    ''' accept.
    ''' </summary>
    Public codiEmpUsr As Integer


    ''' <summary>
    ''' Returns the typed number as SQL text, or NULL when the text isn't an integer, so the
    ''' statement still parses; "42" gives 42, while "" or "4x" gives NULL, and Codi_Usuari=NULL
    ''' matches no row.
    ''' </summary>
    Private Function CodiUsuariSql() As String
        Dim codi As Integer
        If Integer.TryParse(TxtNumUsr.Text, codi) Then Return codi.ToString()
        Return "NULL"
    End Function

    Private Sub TxtNumUsr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNumUsr.GotFocus
        TxtNumUsr.BackColor = Color.FromArgb(255, 255, 192)

        ' Empties the company list and its text, so a change of user number drops companies loaded
        ' for the previous user.
        For compt = 0 To CBEmpreses.Items.Count - 1
            CBEmpreses.Items.Clear()
            CBEmpreses.ResetText()
        Next

        ' Clearing the name makes BtAceptar_Click refuse to accept until a new number has been
        ' looked up.
        TxtNomUsr.Text = ""

    End Sub
    Private Sub TxtNumUsr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNumUsr.KeyPress
        ' Letters, punctuation and symbols are swallowed by replacing the key with NUL; digits,
        ' control keys such as Backspace, and spaces still pass.
        If Char.IsLetter(e.KeyChar) Or Char.IsPunctuation(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Then
            e.KeyChar = ChrW(0)
        End If
    End Sub
    ''' <summary>
    ''' Looks up the typed user number. It fills the name, keeps the language and level, and
    ''' switches the UI culture by language, then enables the password box and focuses it. On a
    ''' query error it shows a message, clears the number and keeps focus there.
    ''' </summary>
    Private Sub TxtNumUsr_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNumUsr.LostFocus
        TxtNumUsr.BackColor = Color.FromArgb(255, 255, 255)
        Cursor.Current = Cursors.WaitCursor
        If lector IsNot Nothing Then lector.Close()
        For compt = 0 To CBEmpreses.Items.Count - 1
            CBEmpreses.Items.Clear()
            CBEmpreses.ResetText()
        Next

        ' An empty box takes focus back, so the user can't move on without a number.
        If TxtNumUsr.Text <> "" Then
            Try
                Try
                    lector = con.executaSelect("Select Nom_Usuari,Idioma,Nivell_Usuari,Codi_Usuari From usuaris Where Codi_Usuari=" & CodiUsuariSql())
                    While lector.Read
                        TxtNomUsr.Text = lector.GetString(0)
                        Cursor.Current = Cursors.Default
                    End While
                    idioma = lector.GetString(1)
                    nivellUsr = lector.GetString(2)
                    codiUsr = TxtNumUsr.Text

                    ' Only these three language values change the UI culture; any other value
                    ' leaves the current one.
                    Select Case idioma
                        Case "Catala"
                            My.Application.ChangeUICulture("ca")
                        Case "Castella"
                            My.Application.ChangeUICulture("es")
                        Case "Frances"
                            My.Application.ChangeUICulture("fr")
                    End Select
                Catch exBD As MySql.Data.MySqlClient.MySqlException
                    ' Returns before the password box is enabled, so no password can be typed for
                    ' a failed lookup.
                    MsgBox(My.Resources.VuCod)
                    TxtNumUsr.Text = ""
                    TxtNumUsr.Focus()
                    Exit Sub
                Finally
                    If lector IsNot Nothing Then lector.Close()
                End Try
                ' Reached only after the lookup; any earlier password is cleared so it is checked
                ' afresh.
                TxtPwd.Enabled = True
                TxtPwd.Text = ""
                TxtPwd.Focus()
            Catch exCon As MySql.Data.MySqlClient.MySqlException
                MsgBox(My.Resources.VuCon & exCon.Message)
                TxtNumUsr.Text = ""
                TxtNumUsr.Focus()
                Exit Sub
            End Try
        Else
            TxtNumUsr.Focus()
        End If
        If lector IsNot Nothing Then lector.Close()
    End Sub

    ''' <summary>
    ''' Entering the password box drops the old password and company list, so the list is rebuilt
    ''' from the new password when focus leaves.
    ''' </summary>
    Private Sub TxtPwd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPwd.GotFocus
        TxtPwd.BackColor = Color.FromArgb(255, 255, 192)
        TxtPwd.Text = ""

        For compt = 0 To CBEmpreses.Items.Count - 1
            CBEmpreses.Items.Clear()
            CBEmpreses.ResetText()
        Next

    End Sub
    Private Sub TxtPwd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPwd.KeyPress
        Try

            Dim codiTecla As Char
            codiTecla = e.KeyChar
            ' Blocks these punctuation characters, the single quote among them, from the password;
            ' every other key passes, and the empty catch ignores any error in the filter.
            Select Case codiTecla

                Case ",", ".", "'", ";", ":", "´", "`", "¨", "º", "ª", "=", "<", ">"
                    e.KeyChar = ChrW(0)
            End Select

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Checks the password against the usuaris row for the typed number. On a match it loads that
    ''' user's companies into xUsr and CBEmpreses, selects the first and shows the accept button.
    ''' With no match it shows a message, clears the box and keeps focus there.
    ''' </summary>
    Private Sub TxtPwd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPwd.LostFocus
        TxtPwd.BackColor = Color.FromArgb(255, 255, 255)
        Dim xaux As String
        ' Mono also raises LostFocus when the accepted, hidden window is destroyed: the pick stays.
        If Not Visible Then Exit Sub

        If lector IsNot Nothing Then lector.Close()
        For compt = 0 To CBEmpreses.Items.Count - 1
            CBEmpreses.Items.Clear()

        Next
        ' Companies are stored from slot 0 so that list indexes and xUsr slots line up.
        compt = 0
        If TxtPwd.Text <> "" Then
            Try
                ' The password is escaped with MySqlHelper.EscapeString and the number goes
                ' through CodiUsuariSql; only whether a row comes back is used.
                lector = con.executaSelect("Select Pwd from usuaris where (Pwd='" & MySqlHelper.EscapeString(TxtPwd.Text) & "' and Codi_Usuari=" & CodiUsuariSql() & ")")
                If lector.Read = True Then
                    ' Closed before lector is reassigned to the company select.
                    lector.Close()
                    Try
                        ' Setting 1 sorts by company name, then by code; any other value sorts by
                        ' code alone.
                        If My.Settings.ordenacióEmpreses = 1 Then
                            lector = con.executaSelect("Select empresausuari.Codi_Empresa,empresausuari.IdOpcions_Prohibides,empreses.Nom_empresa From empresausuari,empreses Where empresausuari.Codi_Usuari=" & CodiUsuariSql() & " and empreses.Codi_Empresa=empresausuari.Codi_Empresa Order by empreses.Nom_empresa, empresausuari.Codi_Empresa")
                        Else
                            lector = con.executaSelect("Select empresausuari.Codi_Empresa,empresausuari.IdOpcions_Prohibides,empreses.Nom_empresa From empresausuari,empreses Where empresausuari.Codi_Usuari=" & CodiUsuariSql() & " and empreses.Codi_Empresa=empresausuari.Codi_Empresa Order by empresausuari.Codi_Empresa")
                        End If

                        While lector.Read
                            ' Column 1, column 0 (the company code) and column 2 (the company
                            ' name) are passed in that order, with the looked-up user name.
                            xUsr(compt) = New ClassesBd.EmpresaUsuari(lector.GetInt32(1), lector.GetInt32(0), lector.GetString(2), TxtNomUsr.Text)

                            If My.Settings.ordenacióEmpreses = 1 Then
                                CBEmpreses.Font = New Font(CBEmpreses.Font.FontFamily, 9.0)
                                ' The name is padded to 32 characters, followed by the code as
                                ' three digits; name "Alfa" with code 7 gives "Alfa", 28 spaces,
                                ' then " - 007". The font is set to size 9 in the same family for
                                ' this layout.
                                CBEmpreses.Items.Add(xUsr(compt).getEmpresa().PadRight(32) + " - " + Format(xUsr(compt).getIdEmp, "000"))
                            Else
                                ' Code first, as three digits: code 7 with name "Alfa" gives "007
                                ' - Alfa".
                                CBEmpreses.Items.Add(Format(xUsr(compt).getIdEmp, "000") + " - " + xUsr(compt).getEmpresa())
                            End If
                            compt += 1
                        End While
                        If CBEmpreses.Items.Count > 0 Then
                            ' Setting SelectedIndex also raises SelectedIndexChanged, which
                            ' updates codiEmpUsr from the same slot.
                            CBEmpreses.SelectedIndex = 0
                            codiEmpUsr = xUsr(CBEmpreses.SelectedIndex).ToString
                            CBEmpreses.SelectAll()
                        End If
                    Catch exBdNull As System.NullReferenceException
                        MsgBox(exBdNull.Message)
                    Catch exBD As MySql.Data.MySqlClient.MySqlException
                        MsgBox(My.Resources.Gral1 & exBD.Message)
                        TxtPwd.Focus()
                    Finally
                        If lector IsNot Nothing Then lector.Close()
                    End Try

                    ' Reset so that a later pass fills xUsr from slot 0 again.
                    compt = 0
                    ' The accept button is shown here even when no company was loaded.
                    BtAceptar.Visible = True
                Else
                    MsgBox(My.Resources.VuVal)
                    TxtPwd.Text = ""
                    TxtPwd.Focus()
                End If
            Catch exBD As MySql.Data.MySqlClient.MySqlException
                MsgBox(My.Resources.Gral2)
                TxtPwd.Focus()
            End Try
        End If

        If lector IsNot Nothing Then lector.Close()
    End Sub
    Private Sub ValidarUsuari_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Marks the form closed, then closes any open reader, ignoring errors from the close.
        tanca = True
        If lector IsNot Nothing Then
            Try
                lector.Close()
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub ValidarUsuari_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The name and password boxes stay disabled until a user is found, and accept stays hidden
        ' until companies load. The controls are moved into fons, so the transparent labels show
        ' fons behind them.
        TxtNomUsr.Enabled = False
        TxtPwd.Enabled = False
        BtAceptar.Visible = False
        Label1.BackColor = Color.Transparent
        Label2.BackColor = Color.Transparent
        Label3.BackColor = Color.Transparent
        Label4.BackColor = Color.Transparent
        fons.Controls.Add(CBEmpreses)
        fons.Controls.Add(TxtNomUsr)
        fons.Controls.Add(TxtPwd)
        fons.Controls.Add(TxtNumUsr)
        fons.Controls.Add(DTData)
        fons.Controls.Add(Label1)
        fons.Controls.Add(Label2)
        fons.Controls.Add(Label3)
        fons.Controls.Add(Label4)
        fons.Controls.Add(Label5)

    End Sub
    Private Sub CBEmpreses_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBEmpreses.KeyDown
        ' Enter in the company list accepts, but only once the accept button is showing.
        If e.KeyValue = Keys.Enter Then
            If BtAceptar.Visible Then BtAceptar_Click(Nothing, Nothing)

        End If
    End Sub
    Private Sub CBEmpreses_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CBEmpreses.KeyPress

    End Sub
    Private Sub CBEmpreses_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBEmpreses.SelectedIndexChanged
        ' Keeps codiEmpUsr in step with the selection; the list index and the xUsr slot match
        ' because both were filled in the same order.
        codiEmpUsr = xUsr(CBEmpreses.SelectedIndex).ToString
    End Sub

    ''' <summary>
    ''' Accepts only when the password, the name and a company are all present. It stores the
    ''' credentials and company, sets the global date, user and company, writes the config file with
    ''' the date as yyyy/MM/dd, and hides the form instead of closing it, so tanca stays False.
    ''' Otherwise each missing field is marked red with its own message.
    ''' </summary>
    Private Sub BtAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAceptar.Click
        If TxtPwd.Text <> "" And TxtNomUsr.Text <> "" And CBEmpreses.SelectedItem <> "" Then
            pass = TxtPwd.Text
            usuari = TxtNomUsr.Text
            empresa = CBEmpreses.SelectedItem.ToString
            GlobalVars.GV.GVDates = DTData.Value
            GlobalVars.GV.GVIdUsuari = TxtNumUsr.Text
            GlobalVars.GV.GVIdEmpresa = xUsr(CBEmpreses.SelectedIndex).getIdEmp
            con.crearArxiuConfig(TxtNumUsr.Text, codiEmpUsr, DTData.Value.ToString("yyyy/MM/dd"))
            Me.Hide()
        Else
            If TxtPwd.Text = "" Then

                TxtPwd.BackColor = Color.Red
                MsgBox(My.Resources.VuPwd)
            End If
            ' An empty name means no number was looked up, so both the number and name boxes are
            ' marked.
            If TxtNomUsr.Text = "" Then
                TxtNomUsr.Text = ""
                TxtNomUsr.BackColor = Color.Red
                TxtNumUsr.BackColor = Color.Red
                MsgBox(My.Resources.r1)
            End If
            If CBEmpreses.SelectedItem = "" Then

                CBEmpreses.BackColor = Color.Red
                MsgBox(My.Resources.SelEmp)
            End If

        End If


    End Sub
    Private Sub BtAceptar_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtAceptar.GotFocus
        ' GotFocus and MouseHover show this image; LostFocus and MouseLeave restore the other one.
        BtAceptar.Image = My.Resources.PantallaoginBoto2
    End Sub
    Private Sub BtAceptar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtAceptar.KeyDown
        If e.KeyValue = Keys.Enter Then
            BtAceptar_Click(sender, e)
        End If
    End Sub
    Private Sub BtAceptar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtAceptar.LostFocus
        BtAceptar.Image = My.Resources.PantallaLoginBoto1
    End Sub
    Private Sub BtAceptar_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtAceptar.MouseHover
        BtAceptar.Image = My.Resources.PantallaoginBoto2
    End Sub
    Private Sub BtAceptar_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtAceptar.MouseLeave
        BtAceptar.Image = My.Resources.PantallaLoginBoto1
    End Sub
    ''' <summary>
    ''' Keeps the given connection helper in con for every lookup and for the config write.
    ''' </summary>
    Public Sub New(ByRef connexio As ClassesBd.UtilitatsBD)
        InitializeComponent()
        con = connexio
    End Sub
End Class
