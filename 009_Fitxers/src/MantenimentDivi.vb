Imports System.Data.OleDb
Imports System.Data
Imports Ajudes
Imports ClassesBd
Imports MySql.Data.MySqlClient
Imports G2NETControls
Public Class MantenimentDivi

    ''' <summary>
    ''' Database helper supplied by passarCon. Its myCon connection is shared by the data adapters
    ''' in omplirGridDiv and CrearCompteMonedes and by executaAmbParametres, so passarCon must run
    ''' before any of them.
    ''' </summary>
    Private con As ClassesBd.UtilitatsBD
    Private Rutines As RutinesUtilitaris
    ''' <summary>
    ''' The one reader shared by the whole form. Methods close it before querying because a MySQL
    ''' connection allows only one open data reader at a time.
    ''' </summary>
    Private lector As MySqlDataReader
    Private DTEM, DTApl As MySql.Data.MySqlClient.MySqlDataAdapter
    Private CBEM As MySql.Data.MySqlClient.MySqlCommandBuilder
    Private cont As Integer = 0
    Private mon(3000) As ClMoneda
    Private cod As Integer
    ''' <summary>
    ''' Decides whether guardar updates or inserts. Code lookups and grid clicks set it to True and
    ''' netejar sets it to False, but guardar recomputes it from the database before using it.
    ''' </summary>
    Private actualitza As Boolean = True
    Private nou As Boolean = True
    Private mydt As MySqlDataAdapter
    Private idEmpresa As Integer

    'Omplir panell de divises.
    Public Sub passarCon(ByVal connectar As UtilitatsBD)
        ' Rutines is built here because the Shown handler calls Rutines.HiHaExercici. Building it
        ' before Me.Show ensures it exists by the time that handler runs.
        con = connectar
        Rutines = New ClassesBd.RutinesUtilitaris(connectar)
        Me.Show()
    End Sub

    ''' <summary>
    ''' Reloads the grid with the currencies of the current exercise and company whose DataActuaVal
    ''' is not the text 'null'. It then refills the Emp and Config tables, and those two fills sit
    ''' outside the Try.
    ''' </summary>
    Public Sub omplirGridDiv()
        If Not (lector Is Nothing) Then
            lector.Close()
        End If
        Try
            DsMon.Divises.Clear()

            ' The exercise name is sent as a parameter, while the company id is concatenated into
            ' the text.
            mydt = New MySqlDataAdapter("Select * From moneda Where NomExercici=@exercici" & _
 " And IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And DataActuaVal <> 'null'", con.myCon)
            mydt.SelectCommand.Parameters.AddWithValue("@exercici", GlobalVars.GV.GVNomExercici)
            mydt.Fill(Me.DsMon, "Divises")
            ' Mono's grid keeps the rows it bound while the table was empty, so it is bound again
            ' to the filled table.
            DGVDivisa.DataSource = New BindingSource(DsMon, "Divises")
            DGVDivisa.DataMember = ""

        Catch ex As MySql.Data.MySqlClient.MySqlException
            If Not (lector Is Nothing) Then
                lector.Close()
            End If
        End Try

        DsMon.Emp.Clear()
        mydt = New MySqlDataAdapter("Select * From empreses", con.myCon)
        mydt.Fill(DsMon, "Emp")
        DsMon.Config.Clear()
        mydt = New MySqlDataAdapter("Select * From configuracio Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa, con.myCon)
        mydt.Fill(DsMon, "Config")

        If Not (lector Is Nothing) Then
            lector.Close()
        End If
    End Sub

    ''' <summary>
    ''' Turns stored gender text, with or without accents, into a combo index. Any other text leaves
    ''' the current selection unchanged.
    ''' </summary>
    Public Sub selGenera(ByVal gen As String)
        Select Case gen
            Case "Masculí", "Masculi"
                CbGeneraDiv.SelectedIndex = 0
                CbGeneraDiv.SelectAll()
            Case "Femení", "Femeni"
                CbGeneraDiv.SelectedIndex = 1
                CbGeneraDiv.SelectAll()
        End Select
    End Sub

    'Retornar generde l'element.
    Public Function selGen() As String
        ' Index 0 gives "Masculi" and index 1 gives "Femeni". Any other index, including -1 when
        ' nothing is selected, falls back to "Masculi". The result is never accented, while
        ' selGenera accepts both spellings.
        selGen = ""
        Try
            Select Case CbGeneraDiv.SelectedIndex
                Case 0
                    selGen = "Masculi"
                Case 1
                    selGen = "Femeni"
                Case Else
                    selGen = "Masculi"
            End Select
        Catch ex As Exception
            selGen = "Masculi"
        End Try

        Return selGen
    End Function

    ''' <summary>
    ''' Fills the edit fields from one currency row. It reads columns by position: 0 is the code, 1
    ''' the symbol, 2 the name, 3 the exchange value, 4 the update date and 5 the gender. This
    ''' matches the value order of the insert in guardar.
    ''' </summary>
    Public Sub omplirDadesDiv(ByVal id As String)

        If Not (lector Is Nothing) Then
            lector.Close()
        End If
        ' If lector comes back as Nothing, lector.Read raises a NullReferenceException. The
        ' handler below catches it and reports that no currency has this code.
        lector = con.executaSelect("Select * from moneda where NomExercici='" & GlobalVars.GV.GVNomExercici & "' And idEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And id=" & id & " For update")
        Try
            While lector.Read()
                If Not lector.IsDBNull(0) Then
                    txtCodiDivisa.Text = lector.GetInt32(0)
                End If
                If Not lector.IsDBNull(2) Then
                    TxtNomDiv.Text = lector.GetString(2)
                End If
                If Not lector.IsDBNull(1) Then
                    TxtSimbol.Text = lector.GetString(1)
                End If
                If Not lector.IsDBNull(5) Then
                    selGenera(lector.GetString(5))
                End If
                If Not lector.IsDBNull(3) Then
                    ' The Single is turned into text implicitly using the current culture, so 1.5
                    ' can show as "1,5" under a Catalan locale.
                    TxtValorCanvi.Text = lector.GetFloat(3)
                End If
                If Not lector.IsDBNull(4) Then
                    ' #12:00:00 AM# is the zero date 0001-01-01 at midnight. Only that value is
                    ' skipped, which leaves the picker on whatever date it already showed.
                    If lector.GetDateTime(4) <> #12:00:00 AM# Then
                        SelDataAct.Value = lector.GetDateTime(4)
                    End If
                End If
            End While

            If Not (lector Is Nothing) Then
                lector.Close()
            End If
        Catch ex As NullReferenceException
            If Not (lector Is Nothing) Then
                lector.Close()
            End If
            MsgBox("No hi ha cap divisa amb aquest codi")
        End Try
    End Sub

    Private Sub LlDivisa_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        actualitza = True
    End Sub


    Private Sub MantenimentDivi_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            GC.Collect()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub MantenimentDivi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+S saves through the same path as the save buttons, and Ctrl+N starts a new record.
        If e.Control Then
            If e.KeyCode = Keys.S Then
                guardar()
            ElseIf e.KeyCode = Keys.N Then
                netejar()
            End If
        End If
    End Sub

    Private Sub MantenimentDivi_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' The gender combo defaults to the first entry before any record is loaded. Without an
        ' exercise the form closes at once and the grid is never filled.
        CbGeneraDiv.SelectedIndex = 0
        CbGeneraDiv.SelectAll()
        If Not Rutines.HiHaExercici Then
            MsgBox("No hi ha Exercicis.")
            Me.Close()
        Else
            omplirGridDiv()
            idEmpresa = GlobalVars.GV.GVIdEmpresa
            Me.Text = Me.Text + " - " & con.getNomEmpresa
        End If
    End Sub

    '-----------------------------------------------------------
    'Funcions base de dades
    '-----------------------------------------------------------
    Private Sub BorrarDivisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorrarDivisa.Click

        ' The shared reader is closed first so that the existence check can run its own query on
        ' the same connection.
        If Not (lector Is Nothing) Then
            lector.Close()
        End If

        If Not String.IsNullOrEmpty(txtCodiDivisa.Text) Then
            ' A currency can only be deleted when no ledger ("major") row of this company and
            ' exercise uses its code. Spaces are stripped first, so "1 2" is checked as 12.
            If Not con.Existeix("Select * From major Where idempresa=" & GlobalVars.GV.GVIdEmpresa & " And NomExercici='" & GlobalVars.GV.GVNomExercici & "' and moneda=" & CInt(txtCodiDivisa.Text.Replace(" ", ""))) Then
                If Not (lector Is Nothing) Then
                    lector.Close()
                End If
                If txtCodiDivisa.Text <> "" Then
                    'El codi es un numero de 3 xifres.
                    cod = txtCodiDivisa.Text.Replace(" ", "")
                    ' The delete is scoped by exercise and company, so the same code in other
                    ' exercises is not affected.
                    con.ExecutaInsert("Delete From Moneda where NomExercici='" & GlobalVars.GV.GVNomExercici & "' And idEmpresa=" & GlobalVars.GV.GVIdEmpresa & " and id=" & cod)
                    netejaTot()
                End If
                omplirGridDiv()
            Else
                MsgBox("Aquesta moneda no es pot eliminar per que te moviment dintre del major.")
            End If
        Else

        End If
        
        If Not (lector Is Nothing) Then
            lector.Close()
        End If
        ' The fields are cleared on every path, including after the refusal message.
        netejaTot()
    End Sub

    ''' <summary>
    ''' Resets the fields, the date and the active tab, and unlocks the code box. It does not touch
    ''' the gender combo or actualitza; netejar handles those.
    ''' </summary>
    Public Sub netejaTot()
        txtCodiDivisa.Text = ""
        txtCodiDivisa.ReadOnly = False
        TxtNomDiv.Text = ""
        TxtSimbol.Text = ""
        TxtValorCanvi.Text = ""
        SelDataAct.Value = Now.Date
        txtCodiDivisa.Focus()
        Pestanyes.SelectedTab = Pestanya1
    End Sub

    Private Sub GuardarDivisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuardarDivisa.Click, BtGuardarActual.Click
        guardar()
    End Sub


    ''' <summary>
    ''' Validation runs in this order: code present, then code and name present, then exchange value
    ''' and symbol present. Whatever the outcome, the fields are cleared at the end, so input that
    ''' fails validation is lost.
    ''' </summary>
    Private Sub guardar()
        If Not (lector Is Nothing) Then
            lector.Close()
        End If

        If Not String.IsNullOrEmpty(txtCodiDivisa.Text) Then

            cod = txtCodiDivisa.Text.Replace(" ", "")
            If String.IsNullOrEmpty(TxtSimbol.Text) Then
                ' A blank symbol becomes a single space, so it passes the non-empty test further
                ' down and is stored as " ".
                TxtSimbol.Text = " "
            End If
            If txtCodiDivisa.Text <> "" And TxtNomDiv.Text <> "" Then
                ' Whether the row exists is read again from the database here, overriding any flag
                ' left by earlier clicks.
                If con.Existeix("Select * From moneda Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And id=" & cod) Then
                    If Not (lector Is Nothing) Then
                        lector.Close()
                    End If
                    actualitza = True
                Else
                    If Not (lector Is Nothing) Then
                        lector.Close()
                    End If
                    actualitza = False
                End If

                If TxtValorCanvi.Text <> "" And TxtSimbol.Text <> "" Then
                    Dim valor As Double
                    ' Commas become dots and spaces are dropped before parsing with the invariant
                    ' culture. "1,25" parses as 1.25, but "1.234,5" becomes "1.234.5", which fails
                    ' and shows the message.
                    If Not Double.TryParse(TxtValorCanvi.Text.Replace(",", ".").Replace(" ", ""), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, valor) Then
                        MsgBox("El valor de canvi no és vàlid.")
                    ElseIf actualitza Then
                        CbGeneraDiv.SelectAll()
                        Try
                            ' executaAmbParametres binds values by position to @p0..@p7, so the
                            ' argument order must match the placeholder numbers. Only the date
                            ' part of the picker is stored.
                            executaAmbParametres("Update moneda set simbol=@p0, NomMoneda=@p1, Valor=@p2, DataActuaVal=@p3, GeneraDivisa=@p4 Where NomExercici=@p5 And idEmpresa=@p6 And id=@p7", _
                                TxtSimbol.Text, TxtNomDiv.Text, valor, SelDataAct.Value.Date, selGen(), GlobalVars.GV.GVNomExercici, GlobalVars.GV.GVIdEmpresa, cod)
                        Catch ex As MySqlException
                            MsgBox(ex.Message)
                        End Try
                    Else
                        CbGeneraDiv.SelectAll()
                        Try
                            ' This positional insert relies on the column order of moneda: id,
                            ' symbol, name, value, date, gender, company, exercise.
                            executaAmbParametres("Insert Into moneda Values(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7)", _
                                cod, TxtSimbol.Text, TxtNomDiv.Text, valor, SelDataAct.Value.Date, selGen(), GlobalVars.GV.GVIdEmpresa, GlobalVars.GV.GVNomExercici)
                        Catch ex As MySqlException
                            MsgBox(ex.Message)
                        End Try
                        ' For multi-currency companies, the accounts are created right after the
                        ' insert attempt. This also runs when the insert raised an error, because
                        ' the Catch only shows the message.
                        If Rutines.GetIsMultiMoneda Then
                            CrearCompteMonedes(Rutines.getComptePDC, "DIFERÈNCIES NEGATIVES DE CANVI")
                        End If
                    End If
                Else
                    MsgBox("El valor no pot estar vuit.")
                End If
                omplirGridDiv()
            Else
                MsgBox("Codi i Nom obligatoris.")
            End If
        Else
            MsgBox("Codi de divisa obligatori")
        End If


        If Not (lector Is Nothing) Then
            lector.Close()
        End If
        netejaTot()

    End Sub

    ''' <summary>
    ''' Builds a single multi-row insert into placompte, with one account for each currency of the
    ''' exercise that lacks one. The account number is c followed by "0" and the currency id, so c
    ''' "668" with id 5 gives "66805". The parent account is c, and the description is d plus the
    ''' currency name.
    ''' </summary>
    Private Sub CrearCompteMonedes(ByVal c As String, ByVal d As String)


        Dim dts As New DataSetGeneral.DatasetGral
        Dim mydt As MySqlDataAdapter
        Dim ss As String = ""
        Dim valors As New System.Collections.Generic.List(Of Object)

        Try
            mydt = New MySqlDataAdapter("Select * from moneda where idempresa=" + GlobalVars.GV.GVIdEmpresa.ToString + " and nomExercici=@exercici", con.myCon)
            mydt.SelectCommand.Parameters.AddWithValue("@exercici", GlobalVars.GV.GVNomExercici)
            If mydt.Fill(dts, "Moneda") < 0 Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try


        For Each row As DataRow In dts.Moneda.Rows
            Try
                If Not Me.con.Existeix("Select * from placompte Where (idempresa=" & GlobalVars.GV.GVIdEmpresa & " and NomExercici='" & GlobalVars.GV.GVNomExercici & "') and compte=" + c + "0" & row("Id")) Then
                    ' The parameter index equals the number of descriptions already collected. The
                    ' first row therefore uses @p0, the next @p1, and so on, matching the
                    ' positions in valors.
                    Dim nomParam As String = "@p" & valors.Count
                    If ss = "" Then
                        ' Each tuple holds 22 values that must match the placompte column order.
                        ' Only the description is parameterised; the first description gets a
                        ' trailing space and later ones do not.
                        ss = "(" + c + "0" & row("Id") & "," & nomParam & "," & c & ",1" & ",'Actiu',NULL,NULL,NULL,NULL," & GlobalVars.GV.GVIdEmpresa.ToString & ",NULL,NULL,'" & GlobalVars.GV.GVNomExercici & "',NULL,20,NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                        valors.Add(d & " " & row("NomMoneda") & " ")
                    Else
                        ss = ss + ",(" + c + "0" & row("Id") & "," & nomParam & "," & c & ",1" & ",'Actiu',NULL,NULL,NULL,NULL," & GlobalVars.GV.GVIdEmpresa.ToString & ",NULL,NULL,'" & GlobalVars.GV.GVNomExercici & "',NULL,20,NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                        valors.Add(d & " " & row("NomMoneda"))
                    End If
                End If
            Catch ex As Exception
                MsgBox("Error al verificar el compte de la moneda " & row("Id"))
                ' An error while checking any currency stops the whole method, so no accounts are
                ' inserted at all.
                Exit Sub
            End Try
        Next

        If ss <> "" Then
            Try
                executaAmbParametres("Insert into placompte VALUES" + ss, valors.ToArray())
            Catch ex As Exception
                MsgBox("Error al crear els comptes de moneda.")
            End Try
        End If

    End Sub

    Private Sub executaAmbParametres(ByVal sql As String, ByVal ParamArray valors() As Object)
        Dim da As New MySqlDataAdapter(sql, con.myCon)
        Dim cmd As MySqlCommand = da.SelectCommand
        For i As Integer = 0 To valors.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, valors(i))
        Next
        Dim obrir As Boolean = cmd.Connection.State <> ConnectionState.Open
        If obrir Then cmd.Connection.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            If obrir Then cmd.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Passes the SQL text unchanged to ExecutaInsert, exactly like GuardarMoneda.
    ''' </summary>
    Public Sub actualitzarMoneda(ByVal txt As String)
        con.ExecutaInsert(txt)
    End Sub

    Public Sub GuardarMoneda(ByVal txt As String)
        con.ExecutaInsert(txt)
    End Sub

    Private Sub NovaDivisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovaDivisa.Click
        netejar()
    End Sub

    'Netejar dades abans d'ingressar un nou registre de moneda.
    Private Sub netejar()
        ' Unlike netejaTot, this also resets the gender to its first entry and sets actualitza to
        ' False, so the next save is treated as an insert unless the code already exists.
        nou = True
        CbGeneraDiv.SelectedIndex = 0
        CbGeneraDiv.SelectAll()
        actualitza = False
        netejaTot()
    End Sub

    Private Sub txtCodiDivisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodiDivisa.KeyPress
        ' Once the code is five characters long, any further non-control key is cancelled by
        ' replacing it with Chr(0). Backspace still works because it is a control character.
        If (Me.txtCodiDivisa.Text.Length = 5) And (Not Char.IsControl(e.KeyChar)) Then
            e.KeyChar = Chr(0)
        End If
        'Només permet numero.
        If Char.IsLetter(e.KeyChar) Or Char.IsPunctuation(e.KeyChar) Or Char.IsSeparator(e.KeyChar) Or Char.IsSurrogate(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    'Verificar si existeix el codi de la moneda a la base de dades.
    Private Sub txtCodiDivisa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodiDivisa.LostFocus
        ' When the code already exists, its stored data is loaded. When it does not, actualitza
        ' becomes False and the typed fields are kept for a new record.
        If txtCodiDivisa.Text <> "" Then
            cod = txtCodiDivisa.Text.Replace(" ", "")
            actualitza = con.Existeix("Select * From moneda Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' And IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And id=" & cod & " Order By NomMoneda FOR UPDATE")
            If actualitza Then
                omplirDadesDiv(cod)
            End If
        End If
    End Sub

    Private Sub txtValorCanvi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtValorCanvi.KeyPress
        ' Only digits, comma, dot and control keys get through these three filters. The minus sign
        ' is blocked, so a negative exchange value cannot be typed.
        If Char.IsSymbol(e.KeyChar) Or Char.IsLetter(e.KeyChar) Then
            e.KeyChar = Chr(0)
        End If
        If Char.IsPunctuation(e.KeyChar) And Not (e.KeyChar = ",") And Not (e.KeyChar = ".") Then
            e.KeyChar = Chr(0)
        End If
        If caracterErroni(e.KeyChar) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' The key arrives as a one-character string. "*" appears in two Case lists, and the first
    ''' matching list returns.
    ''' </summary>
    Private Function caracterErroni(ByVal car As String) As Boolean
        Select Case car
            Case """", "'", "@", "*", "-", "_", "#", "¬", "|", "\", "º", "ª", "(", ")", "$", "%"
                Return True
            Case "·", "!", "¡", "?", "¿", "&", "/", "=", "+", "^", "`", "´", "{", "}", "[", "]"
                Return True
            Case "*", ";", ":" 'Obligatori d'aixo a la taula de divises.
                Return True
            Case Else
                Return False
        End Select
    End Function

   

    Private Sub TBTRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTRestaurar.Click
        If txtCodiDivisa.Text <> "" Then
            ' The code is used as typed, without removing spaces, and reloading it discards any
            ' unsaved edits.
            cod = txtCodiDivisa.Text
            actualitza = con.Existeix("Select * From moneda Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' And IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And id=" & cod & " Order By NomMoneda")

            If actualitza Then
                netejaTot()
                omplirDadesDiv(cod)
            End If
        End If
    End Sub

    Private Sub DGVDivisa_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVDivisa.CellContentClick
        Try
            ' Column 0 holds the currency id. A click on the header row gives RowIndex -1, and the
            ' resulting exception is ignored.
            omplirDadesDiv(DGVDivisa.Rows(e.RowIndex).Cells(0).Value)
            actualitza = True
        Catch ex As Exception
        End Try

    End Sub

    Private Sub TBTImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTImprimir.Click
        Dim LL As New VisorDivises(con)
        LL.Show()

    End Sub

    Private Sub DGVDivisa_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGVDivisa.CellMouseClick
        Try
            ' Same loading as the content-click handler, so one click on a cell can load the row
            ' twice.
            omplirDadesDiv(DGVDivisa.Rows(e.RowIndex).Cells(0).Value)
            actualitza = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BTRefAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTRefAjuda.Click
        Dim AjREF As New AjudaRef.ReferenciaAplicacio("Moneda.rtf")
        AjREF.ShowDialog()
    End Sub

    Private Sub TxtValorCanvi_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtValorCanvi.LostFocus
        Try
            If Not String.IsNullOrEmpty(TxtValorCanvi.Text.Replace(" ", "")) Then
                ' Both tests run, because Or does not short-circuit. Dots are removed in one test
                ' and commas in the other, and each result is compared with 0 by implicit
                ' conversion. "0.00" becomes "000", equals 0, and keeps the focus in the box.
                If (TxtValorCanvi.Text.Replace(".", "") = 0) Or (TxtValorCanvi.Text.Replace(",", "") = 0) Then
                    TxtValorCanvi.Focus()
                End If
            End If
        Catch ex As Exception
            Try
                ' Text that cannot be converted to a number raises an exception, and the box is
                ' then emptied.
                TxtValorCanvi.Text = Nothing
            Catch ex2 As Exception

            End Try
        End Try
    End Sub
End Class
