' Backs the chart-of-accounts form with account lookup, help documents, payment-form mapping, IBAN
' and SWIFT handling, and saving a new account. Lookup and saving close the shared readers lector
' and lector2 before running their own queries on the connection. The payment combo's indices 0–3
' are stored as codes 10–13, and anything else is stored as 20; seleccionaFormaPagament and
' donamFormaPagament convert between the two. A save runs in a fixed order: insert into the
' current exercise, DuplicarCompte for later exercises, ActualitzaMajor to refresh descriptions,
' then it raises the form's flags.
Imports MySql.Data.MySqlClient
Imports AjudesPetites
Imports ClassesBd.ClFiltraSql
Imports GlobalVars.GV
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class PlaComptes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The designation takes priority over the account number: if TxtDesignacio has text,
    ''' TxtNumCompte is ignored. If both are empty, no dialog opens, but the readers are still
    ''' closed and Valors is still cleared.
    ''' </summary>
    Private Sub ajudaCompte()
        'Appel al formulari d'Ajuda del Compte
        Dim ajuda As AjudesPetites.AjudaCompte


        ' Open readers are closed first, because the dialog queries through the same connection
        ' and MySQL allows only one open reader on a connection.
        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()
        If Not String.IsNullOrEmpty(TxtDesignacio.Text) Then
            'Normal, caldria pensar en una consulta diferent que nomes retornarai el compte, pero
            ajuda = New AjudesPetites.AjudaCompte(con)
            'Primer omplim amb la consulta
            ajuda.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & fltrSql(If(GlobalVars.GV.GVNomExercici, "")) & "' and IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And Designacio" & " LIKE'%" & fltrSql(TxtDesignacio.Text.Trim(" "c)) & "%'")
            ajuda.ShowDialog()
            'Omplim els camps del formulari
            netejaTot(True)
            omplirDades(Valors.getCompte)

        Else
            If Not String.IsNullOrEmpty(TxtNumCompte.Text) Then
                ajuda = New AjudesPetites.AjudaCompte(con)
                'Primer omplim amb la consulta
                ajuda.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & fltrSql(If(GlobalVars.GV.GVNomExercici, "")) & "' and IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And Compte" & " LIKE'" & fltrSql(TxtNumCompte.Text) & "%'")
                ajuda.ShowDialog()
                'Omplim els camps del formulari
                netejaTot(True)
                omplirDades(Valors.getCompte)
            End If
        End If
        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()

        'Netegem la memoria dels Valors escollits
        Valors.natejarVars()
    End Sub

    Private Sub BTRefAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTRefAjuda.Click
        Dim refAplicacio As AjudaRef.ReferenciaAplicacio = New AjudaRef.ReferenciaAplicacio("PlaComptable.rtf")
        refAplicacio.ShowDialog()
    End Sub

    Private Sub TBTAdjuntaPlacompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTAdjuntaPlacompte.Click
        Try
            ' Process.Start hands the PDF to the shell's associated application. A missing file,
            ' or no application to open it, lands in the Catch.
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\DocsAjuda\PlaComptable.pdf", "")
        Catch ex As Exception
            MsgBox("Fitxer no trobat." & vbCrLf & "1. Revisar ruta del fitxer." & vbCrLf & "2. Revisar si el fitxer ha esta eliminat." & vbCrLf & "3. Revisar si hi ha alguna aplicació adequada per obrir el fitxer." & vbCrLf & _
                "El fitxer es poden trobar dins de la carpeta " & My.Application.Info.DirectoryPath & "\DocsAjuda\")
        End Try
    End Sub
    ''' <summary>
    ''' Every printable key is swallowed, so the payment form can be chosen from the list but never
    ''' typed.
    ''' </summary>
    Private Sub CBFormaPagament_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles CBFormaPagament.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub TBTLleiCompta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTLleiCompta.Click
        Try
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\DocsAjuda\LleiComptabilitat.pdf")
        Catch ex As Exception
            MsgBox("Fitxer no trobat." & vbCrLf & "1. Revisar ruta del fitxer." & vbCrLf & "2. Revisar si el fitxer ha esta eliminat." & vbCrLf & "3. Revisar si hi ha alguna aplicació adequada per obrir el fitxer." & vbCrLf & _
                "El fitxer es poden trobar dins de la carpeta " & My.Application.Info.DirectoryPath & "\DocsAjuda\")
        End Try
    End Sub
#Region "IBAN"

    Private Sub CBFormaPagament_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles CBFormaPagament.LostFocus

        ' Indices 1, 2 and 3 need an IBAN: leaving the combo with an empty IBAN sends focus to
        ' txtIBAN. Index 0 and the default do not.
        If CBFormaPagament.SelectedIndex = 1 Or CBFormaPagament.SelectedIndex = 2 Then
            If txtIBAN.Text = "" Then
                txtIBAN.Focus()
            End If
        ElseIf CBFormaPagament.SelectedIndex = 3 Then
            If txtIBAN.Text = "" Then
                txtIBAN.Focus()
            End If
        End If

    End Sub
#End Region

#Region "Control IBAN"
#Region "Forma pagament"
    Private Sub formaPagamentDefecte()
        ' The default is the last item. Unless it sits at index 0–3, donamFormaPagament stores it
        ' as 20.
        CBFormaPagament.SelectedIndex = CBFormaPagament.Items.Count - 1
    End Sub

    ''' <summary>
    ''' This is the inverse of donamFormaPagament: stored code 12 selects index 2. Any code outside
    ''' 10–13, including 20, falls back to the default item.
    ''' </summary>
    Private Sub seleccionaFormaPagament(ByVal val As Integer)
        Select Case val
            Case 10
                CBFormaPagament.SelectedIndex = 0
            Case 11
                CBFormaPagament.SelectedIndex = 1
            Case 12
                CBFormaPagament.SelectedIndex = 2
            Case 13
                CBFormaPagament.SelectedIndex = 3
            Case Else
                formaPagamentDefecte()
        End Select
    End Sub

    Private Function donamFormaPagament() As Integer
        ' No selection (index -1) also maps to 20. Indices 0–3 round-trip, e.g. index 3 → 13 →
        ' index 3.
        Select Case CBFormaPagament.SelectedIndex
            Case 0
                Return 10
            Case 1
                Return 11
            Case 2
                Return 12
            Case 3
                Return 13
            Case Else
                Return 20
        End Select
    End Function
#End Region

#Region "Control pais"
    Private Sub paisDefecte()
        cbPaís.SelectedValue = "376"
    End Sub
#End Region

    Private Sub ActualitzaMajor()
        Dim consulta As String
        ' For the current exercise and this form's idEmpresa, every major row takes the
        ' designation of the placompte row with the same account, company and exercise. Rows
        ' without a matching account keep their description.
        consulta = "UPDATE major m " + _
             "JOIN placompte p ON m.Compte = p.Compte AND m.IdEmpresa = p.IdEmpresa AND m.NomExercici = p.NomExercici " + _
             "SET m.descCompte = p.Designacio " + _
             "WHERE m.NomExercici='" & fltrSql(If(GlobalVars.GV.GVNomExercici, "")) & "' and m.idEmpresa=" & idEmpresa
        con.ExecutaInsert(consulta)
    End Sub
#End Region 'valors per defecte

#Region "Guardar"
    Private Sub BTGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTGuardar.Click
        ' Both save buttons go through the same guardar path.
        guardar()
    End Sub
    Private Sub btnMiniGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMiniGuardar.Click
        guardar()
    End Sub

    ''' <summary>
    ''' Inserts the new account Num for the current exercise and company from the form's fields, in
    ''' the table's column order. Its CompteSuperior is the longest existing account that Num begins
    ''' with (0 at the top). The same row goes to the later exercises that lack it (DuplicarCompte),
    ''' so the statement is split before the exercise name and after the payment form.
    ''' </summary>
    Private Sub GuardarDades(ByVal Num As String)
        Dim superior As Object
        Dim txtSql As String
        Dim txtSql2 As String
        If Not lector Is Nothing Then lector.Close()
        If Not lector2 Is Nothing Then lector2.Close()
        ' Defaulting the status to its first item keeps EstatCompte.SelectedItem.ToString below
        ' from running on Nothing.
        If EstatCompte.SelectedIndex = -1 Then EstatCompte.SelectedIndex = 0

        ' Example: saving 4300001 when 43 and 430 exist. Both satisfy the LIKE Concat(Compte,'%'),
        ' the length order puts 430 first, and Limit 1 returns it. Compte<> keeps the account from
        ' being its own parent.
        Using cmd As New MySqlCommand("Select Compte From placompte Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici And Compte<>@Compte And @Compte Like Concat(Compte,'%') Order By Length(Compte) Desc Limit 1", con.myCon)
            cmd.Parameters.AddWithValue("@IdEmpresa", idEmpresa)
            cmd.Parameters.AddWithValue("@NomExercici", GlobalVars.GV.GVNomExercici)
            cmd.Parameters.AddWithValue("@Compte", ValorCompte(Num))
            superior = cmd.ExecuteScalar()
        End Using
        ' ExecuteScalar gives Nothing when no row matches, so top-level accounts get 0.
        If superior Is Nothing OrElse IsDBNull(superior) Then superior = 0

        ' Multimoneda.Checked is concatenated as True or False, which MySQL reads as 1 and 0. The
        ' first part ends with an opening quote, so the exercise name is added later.
        txtSql = "Insert Into placompte Values(" & ValorCompte(Num) & "," & FltrNulls(fltrSql(TxtDesignacio.Text)) & "," & superior & _
                 "," & Multimoneda.Checked & "," & FltrNulls(EstatCompte.SelectedItem.ToString) & _
                 "," & FltrNulls(fltrSql(TxtAdreca.Text)) & "," & FltrNulls(fltrSql(TxtPoblacio.Text)) & _
                 "," & FltrNulls(fltrSql(cbPaís.SelectedValue)) & "," & FltrNulls(fltrSql(CbBanc.SelectedValue)) & "," & idEmpresa & _
                 "," & FltrNulls(fltrSql(txtIBAN.Text)) & "," & FltrNulls(fltrSql(txtSwift.Text)) & ",'"
        txtSql2 = "," & FltrNulls(fltrSql(TxtTelefon.Text)) & "," & FltrNulls(fltrSql(TxtMobil.Text)) & "," & FltrNulls(fltrSql(TxtFax.Text)) & _
                  "," & FltrNulls(fltrSql(TxtMail.Text)) & "," & FltrNulls(fltrSql(TxtComentari.Text)) & _
                  "," & FltrNulls(fltrSql(TxtNRT.Text)) & "," & FltrNulls(fltrSql(txtNomFiscal.Text)) & ")"
        ' The exercise name, closing quote, a null column and the payment code fill the gap
        ' between the two halves.
        con.ExecutaInsert(txtSql & fltrSql(GlobalVars.GV.GVNomExercici) & "',null," & donamFormaPagament() & txtSql2)

        ' Major descriptions are refreshed only after the row exists in the current exercise,
        ' since the UPDATE joins on placompte.
        DuplicarCompte(txtSql, txtSql2)
        ActualitzaMajor()
        marcaMajorSaveOK = True
        ActualitzaTree = True
    End Sub
#End Region 'Guardar

#Region "Control Designacio Provisional"
    Private Sub TxtDesignacio_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtDesignacio.LostFocus

        ' Leaving the designation always jumps to the second tab and the NRT field.
        Opcions.SelectTab(1)
        TxtNRT.Focus()


    End Sub
#End Region 'PROVISIONAL TITUL

#Region "Control IBAN"
    Private Sub txtIBAN_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtIBAN.KeyPress
        ' Only these punctuation keys are blocked. Letters, digits and spaces pass, so grouped
        ' input is still accepted.
        Dim invalidChars = "@|!#$%&/()=?»«@£§€{}.-;~`'<>_,"
        If invalidChars.Contains(e.KeyChar) Then
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub txtIBAN_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIBAN.LostFocus
        Dim missatge As String
        If saveing Then
            'no podem fer ajuda ja que s'ha premut el boto de guardar
        ElseIf txtIBAN.Text = "" Then
            'no fer res ja que es un camp obligatori, pasa al segent quan es guardi
        Else
            ' The text is validated only when it is neither empty nor mid-save. On any message
            ' other than "ok", focus returns to the field.
            missatge = formIBAN.checkIBAN(txtIBAN.Text)
            If missatge <> "ok" Then
                MsgBox(missatge, MsgBoxStyle.Critical, "Codi IBAN no vàlid")
                txtIBAN.Focus()
                chkSplitIBAN.Checked = False
            Else
                ' The formatted IBAN replaces the text first. If the split box was checked,
                ' clearing it raises CheckedChanged, which strips the spaces from that new text.
                ' If it was already clear, no event fires.
                txtIBAN.Text = formIBAN.getIBANformat()
                chkSplitIBAN.Checked = False
            End If
        End If
    End Sub

    Private Sub chkSplitIBAN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSplitIBAN.CheckedChanged
        Dim c = 4
        Dim cadena As String
        cadena = txtIBAN.Text
        If chkSplitIBAN.Checked = True Then
            ' Example with "ABCDEFGHIJKL" (12 chars): a space at 4 gives "ABCD EFGHIJKL", then one
            ' at 9 gives "ABCD EFGH IJKL". The next position is 14, which equals the length, so
            ' the loop stops. Stepping by 5 covers the four characters plus the space just
            ' inserted.
            While c < cadena.Length
                cadena = cadena.Insert(c, " ")
                c = c + 5
            End While
        Else
            ' Unchecking removes every space, whatever grouping the text had.
            cadena = cadena.Replace(" ", String.Empty)
        End If
        txtIBAN.Text = cadena
    End Sub
#End Region

#Region "Sleccionar Swift"
    Private Sub CbBanc_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbBanc.SelectionChangeCommitted
        ' Clearing first means no selection, no matching bank or a NULL swift all leave the field
        ' empty.
        txtSwift.Text = ""
        If CbBanc.SelectedIndex <> -1 Then
            If Not lector Is Nothing Then lector.Close()
            lector = con.executaSelect("SELECT swift FROM bancs WHERE CodiBanc=" & CbBanc.SelectedValue & " and IdEmpresa=" & idEmpresa)
            Try
                If lector.HasRows Then
                    ' Only the first row's swift is used.
                    If lector.Read Then
                        If Not lector.IsDBNull(0) Then txtSwift.Text = lector.GetString(0)
                    End If
                End If
            Catch ex As NullReferenceException
                ' A NullReferenceException, for example when executaSelect gives back Nothing,
                ' leaves the field empty.
                If Not lector Is Nothing Then lector.Close()

            End Try
            If Not lector Is Nothing Then lector.Close()
        End If
    End Sub
#End Region
End Class
