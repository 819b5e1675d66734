' Partial code of a balance-definition form. Radio handlers turn the chosen report type and
' listing order into numeric codes in row 0 of DsGral.Balanc and in the Tipus4 field, while
' tractarBools and PosarEncadenat push a loaded row back into the controls, which fires those
' handlers again. Account-picker dialogs fill the lower and upper bounds of the account range.
' muntarSql turns the range, digit mask, description and cost centre into the SqlOk query of
' summed debits and credits per account. GuardaActuaDel copies the form's Tipus fields onto every
' Balanc row and writes the table through DTB, and natejaTot resets the form to a fresh single-row
' definition.
Imports System.Data.SqlClient
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports GlobalVars

Partial Public Class CreacioBalanc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckedChanged fires both when a radio gains its check and when it loses it, so afegirFila
    ''' runs both times but only the newly checked radio writes its code. Rows(0) is indexed
    ''' straight after afegirFila, so row 0 must exist by then. Code 1 goes into the row and into
    ''' the Tipus4 field, which GuardaActuaDel later copies onto every row.
    ''' </summary>
    Private Sub RdNomesSal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdNomesSal.CheckedChanged
        afegirFila()
        If RdNomesSal.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 1
            Tipus4 = 1
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the other type radios; code 3 is the value tractarBools maps back to
    ''' RBPressupost.
    ''' </summary>
    Private Sub RBPressupost_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBPressupost.CheckedChanged
        afegirFila()
        If RBPressupost.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 3
            Tipus4 = 3
        End If
    End Sub
    Private Sub RBComparatiu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBComparatiu.CheckedChanged
        afegirFila()
        If RBComparatiu.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 4
            Tipus4 = 4
        End If
    End Sub
    Private Sub RBEspecial_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBEspecial.CheckedChanged
        afegirFila()
        If RBEspecial.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 5
            Tipus4 = 5
        End If
    End Sub
    ''' <summary>
    ''' Besides writing code 0, this handler drives the cost-centre selector. NumericUpDownCC and
    ''' Label14 are shown while this radio is checked and hidden when another type is picked,
    ''' because the Else branch runs on the unchecking event.
    ''' </summary>
    Private Sub RBCentreCost_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBCentreCost.CheckedChanged
        afegirFila()
        If RBCentreCost.Checked Then
            NumericUpDownCC.Visible = True
            Label14.Visible = True
            DsGral.Balanc.Rows(0).Item("Tipus4") = 0
            Tipus4 = 0
        Else
            NumericUpDownCC.Visible = False
            Label14.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Codes 9 to 16 follow the radios RB9 through RB_805a4, and tractarBools holds the reverse
    ''' table. A new type needs a matching Case there, or a saved code falls to Case Else and
    ''' reloads as RdNomesSal.
    ''' </summary>
    Private Sub RB9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB9.CheckedChanged
        afegirFila()
        If RB9.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 9
            Tipus4 = 9
        End If
    End Sub
    Private Sub RB10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB10.CheckedChanged
        afegirFila()
        If RB10.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 10
            Tipus4 = 10
        End If
    End Sub

    Private Sub RB11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB11.CheckedChanged
        afegirFila()
        If RB11.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 11
            Tipus4 = 11
        End If
    End Sub

    Private Sub RB_805b1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB_805b1.CheckedChanged
        afegirFila()
        If RB_805b1.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 12
            Tipus4 = 12
        End If
    End Sub


    Private Sub RB_805b2_CheckedChanged(sender As Object, e As System.EventArgs) Handles RB_805b2.CheckedChanged
        afegirFila()
        If RB_805b2.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 13
            Tipus4 = 13
        End If
    End Sub

    Private Sub RB_805a1_CheckedChanged(sender As Object, e As System.EventArgs) Handles RB_805a1.CheckedChanged
        afegirFila()
        If RB_805a1.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 14
            Tipus4 = 14
        End If
    End Sub

    Private Sub RB_805a2_CheckedChanged(sender As Object, e As System.EventArgs) Handles RB_805a2.CheckedChanged
        afegirFila()
        If RB_805a2.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 15
            Tipus4 = 15
        End If
    End Sub

    Private Sub RB_805a4_CheckedChanged(sender As Object, e As System.EventArgs) Handles RB_805a4.CheckedChanged
        afegirFila()
        If RB_805a4.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 16
            Tipus4 = 16
        End If
    End Sub

    'cal omplir les dades del dataset
    Private Function omplirNomsFitxers(ByRef dsNomFitxer As DsGeneral) As Boolean
        ' Fills table Aux of the passed dataset with each distinct NomFitxer from balancap9, under
        ' the column name Valor.
        Dim DA As MySqlDataAdapter
        Dim cont As Integer = 0

        Try

            DA = New MySqlDataAdapter("SELECT DISTINCT NomFitxer AS Valor" _
                              & " FROM balancap9", con.myCon)


            ' True only when more than one name arrives: with 2 names Fill returns 2 and the
            ' function returns True, while 0 or 1 falls through.
            If DA.Fill(dsNomFitxer, "Aux") > 1 Then Return True


        Catch ex As Exception
            Return False
        End Try
        ' Reached for zero or one row; a Boolean function returns Nothing as False, the same
        ' result as the Catch.
        Return Nothing


    End Function

    ''' <summary>
    ''' Tipus5 holds the listing order: 1 for numeric, 0 for alphabetic. tractarBools treats any
    ''' value other than 1 as alphabetic, and GuardaActuaDel rewrites Tipus5 on every row from
    ''' RDAlfabetic.
    ''' </summary>
    Private Sub RdNumeric_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdNumeric.CheckedChanged
        afegirFila()
        If RdNumeric.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus5") = 1
        End If
    End Sub
    Private Sub RDAlfabetic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDAlfabetic.CheckedChanged
        afegirFila()
        If RDAlfabetic.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus5") = 0
        End If
    End Sub
    ''' <summary>
    ''' Picks the lower account of the range through the AjudaCompte dialog, choosing the search in
    ''' order. A typed account number wins and lists accounts starting with it. Failing that, a
    ''' typed description lists accounts whose Designacio contains it. With both empty, every
    ''' account of the current exercise and company is listed.
    ''' </summary>
    Private Sub ajudacompteMin()
        ' Spaces are removed before the test and the search; the cleaned text is also the account
        ' the list starts at.
        If Not String.IsNullOrEmpty(TxtCompteMin.Text.Replace(" ", "")) Then
            Dim compte As New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GV.GVNomExercici & "' And idEmpresa=" & GV.GVIdEmpresa & " And cast(Compte as char) like'" & MySqlHelper.EscapeString(TxtCompteMin.Text.Replace(" ", "")) & "%'", TxtCompteMin.Text.Replace(" ", ""))
            compte.ShowDialog()
            ' The choice is read from the shared AjudesPetites.Valors and looked up in
            ' DsGral.Placompte, not in the dialog's own result. An account missing from that local
            ' table therefore leaves both boxes untouched.
            If DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TxtCompteMin.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescComp1.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        ElseIf Not String.IsNullOrEmpty(TxtDescComp1.Text) Then
            Dim compte As New AjudesPetites.AjudaCompte(con, "Select * From placompte Where Designacio LIKE'%" & MySqlHelper.EscapeString(TxtDescComp1.Text) & "%' and NomExercici='" & GV.GVNomExercici & "' and idEmpresa=" & GV.GVIdEmpresa, 0)
            compte.ShowDialog()
            If DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TxtCompteMin.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescComp1.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        Else
            Dim compte As New AjudesPetites.AjudaCompte(con)
            compte.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GV.GVNomExercici & "' And idEmpresa=" & GV.GVIdEmpresa)

            compte.ShowDialog()
            If DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TxtCompteMin.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescComp1.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        End If

        ' Runs after whichever branch was taken, and only once the chosen account has been copied
        ' into the boxes, since the reads above depend on getCompte.
        AjudesPetites.Valors.natejarVars()
    End Sub
    ''' <summary>
    ''' Mirrors ajudacompteMin for the upper account and TxtDescComp2. The description branch
    ''' differs: it builds the dialog empty and loads its list through OmplirDsPlCompteTemp instead
    ''' of passing the query to the constructor.
    ''' </summary>
    Private Sub ajudacompteMax()
        If Not String.IsNullOrEmpty(TxtCompteMax.Text.Replace(" ", "")) Then
            Dim compte As New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GV.GVNomExercici & "' And idEmpresa=" & GV.GVIdEmpresa & " And cast(Compte as char) like'" & MySqlHelper.EscapeString(TxtCompteMax.Text.Replace(" ", "")) & "%'", TxtCompteMax.Text.Replace(" ", ""))
            compte.ShowDialog()
            If DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TxtCompteMax.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescComp2.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio

            End If
        ElseIf Not String.IsNullOrEmpty(TxtDescComp2.Text) Then
            Dim compte As New AjudesPetites.AjudaCompte(con)
            compte.OmplirDsPlCompteTemp("Select * From placompte Where Designacio LIKE'%" & MySqlHelper.EscapeString(TxtDescComp2.Text) & "%' and NomExercici='" & GV.GVNomExercici & "' And idEmpresa=" & GV.GVIdEmpresa)

            compte.ShowDialog()
            If DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TxtCompteMax.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescComp2.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        Else
            Dim compte As New AjudesPetites.AjudaCompte(con)
            compte.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GV.GVNomExercici & "' And idEmpresa=" & GV.GVIdEmpresa)

            compte.ShowDialog()
            If DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TxtCompteMax.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                TxtDescComp2.Text = DsGral.Placompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            End If
        End If

        AjudesPetites.Valors.natejarVars()

    End Sub
    ''' <summary>
    ''' Any error in the first Try is swallowed, so a failure there skips the remaining resets in
    ''' that block while the steps after it still run.
    ''' </summary>
    Private Sub natejaTot()

        Try
            txtNom.Text = ""
            TxtTitol.Text = ""
            TxtPeu.Text = ""
            TxtCompteMin.Text = ""
            TxtCompteMax.Text = ""
            TxtDescComp1.Text = ""
            TxtDescComp2.Text = ""
            txtMascara.Text = ""
            txtDesignacio.Text = ""
            TxtConcepte.Text = ""
            ' These assignments fire the handlers while the old Balanc rows are still loaded, so a
            ' handler such as RdNumeric's writes into the old row 0. The Clear below then discards
            ' that row.
            RdMov.Checked = False
            RdNumeric.Checked = True
            RdDiv.Checked = False

            RdConsolidat.Checked = True
            RdAmbdos.Checked = False
            RdCumSal.Checked = False
            RdCumSalOb.Checked = False
            RdNomesSal.Checked = False
            CBXSaltPagina.Checked = False
            RdSal.Checked = True
            Tipus2 = 2
            ' When the block above has unchecked RdNomesSal, the last line of the method fires its
            ' handler, which replaces this 0 with 1.
            Tipus4 = 0

            Sql = ""
            SqlOk = ""
            TXTCodiCCost.Text = ""
        Catch ex As Exception

        End Try

        ' omplirDs runs before Balanc is cleared, so whatever it leaves in that table is dropped,
        ' and the form starts from the single row that afegirFila adds afterwards.
        txtNom.Tag = GV.GVIdEmpresa
        omplirDs()
        DsGral.Balanc.Clear()

        Try
            CBBalancEncadenat.SelectedIndex = -1
        Catch ex As Exception

        End Try
        TxtCadena.Text = ""
        CbBalanc.Visible = False

        afegirFila()

        Try
            CbBalanc.SelectedIndex = -1
        Catch ex As Exception

        End Try
        ' Must stay last. Only after Clear and afegirFila does the handler find the new row 0 to
        ' stamp with Tipus4 = 1, and because RdNomesSal was unchecked above, this assignment is a
        ' real change and the event fires.
        RdNomesSal.Checked = True
    End Sub
    ''' <summary>
    ''' True only when the first Configuracio row has CentreCost not null and equal to 1; null, 0 or
    ''' any other value gives False. Row 0 is read without a count check, so Configuracio must
    ''' already hold a row.
    ''' </summary>
    Private Function OkCCost() As Boolean
        Dim resultat As Boolean = False
        If Not DsGral.Configuracio.Rows(0).Item("CentreCost") Is DBNull.Value Then
            If DsGral.Configuracio.Rows(0).Item("CentreCost") = 1 Then
                resultat = True
            Else
                resultat = False
            End If
        Else
            resultat = False
        End If
        Return resultat
    End Function
    ''' <summary>
    ''' Copies the saved settings of row 0 back into the controls. Each Checked assignment that
    ''' changes a radio fires its handler, which writes the same code back into row 0 and, for type
    ''' radios, refreshes the Tipus4 field, so loading a balance also syncs that field.
    ''' </summary>
    Public Sub tractarBools()
        If DsGral.Balanc.Rows.Count > 0 Then

            If Not DsGral.Balanc.Rows(0).Item("Tipus4") Is DBNull.Value Then

                ' Reverse of the type handlers: a stored 12 checks RB_805b1, whose handler writes
                ' 12 back. Codes 6 to 8 and anything above 17 match no Case and fall to Case Else,
                ' which reloads them as RdNomesSal with code 1.
                Select Case DsGral.Balanc.Rows(0).Item("Tipus4")
                    Case 0
                        RBCentreCost.Checked = True
                    Case 1
                        RdNomesSal.Checked = True
                    Case 2
                        RdCumSal.Checked = True
                    Case 3
                        RBPressupost.Checked = True
                    Case 4
                        RBComparatiu.Checked = True
                    Case 5
                        RBEspecial.Checked = True
                    Case 9
                        RB9.Checked = True
                    Case 10
                        RB10.Checked = True
                    Case 11
                        RB11.Checked = True
                    Case 12
                        RB_805b1.Checked = True
                    Case 13
                        RB_805b2.Checked = True
                    Case 14
                        RB_805a1.Checked = True
                    Case 15
                        RB_805a2.Checked = True
                    Case 16
                        RB_805a4.Checked = True
                    Case 17
                        RdCumSalOb.Checked = True

                    Case Else
                        RdNomesSal.Checked = True
                End Select
            Else
                RdNomesSal.Checked = True
            End If
            If Not DsGral.Balanc.Rows(0).Item("Tipus5") Is DBNull.Value Then
                If DsGral.Balanc.Rows(0).Item("Tipus5") = 1 Then
                    RdNumeric.Checked = True
                Else
                    RDAlfabetic.Checked = True
                End If
            Else
                RdNumeric.Checked = True
            End If
            If Not DsGral.Balanc.Rows(0).Item("Tipus3") Is DBNull.Value Then
                ' Values outside 1 to 3 match no Case and leave the scope radios as they were;
                ' only a null forces RdConsolidat.
                Select Case DsGral.Balanc.Rows(0).Item("Tipus3")
                    Case 1
                        RdDiv.Checked = True
                    Case 2
                        RdConsolidat.Checked = True
                    Case 3
                        RdAmbdos.Checked = True
                End Select
            Else
                RdConsolidat.Checked = True
            End If
            If Not DsGral.Balanc.Rows(0).Item("Tipus2") Is DBNull.Value Then
                ' Only this block sets the Tipus2 field, and only for codes 1 to 3. A null checks
                ' RdSal but leaves Tipus2 at whatever the form already held, and GuardaActuaDel
                ' writes that field back on save.
                Select Case DsGral.Balanc.Rows(0).Item("Tipus2")
                    Case 1
                        RdMov.Checked = True
                        Tipus2 = 1
                    Case 2
                        RdSal.Checked = True
                        Tipus2 = 2
                    Case 3
                        RdTots.Checked = True
                        Tipus2 = 3
                End Select
            Else
                RdSal.Checked = True
            End If
            If Not DsGral.Balanc.Rows(0).Item("SaltPagina") Is DBNull.Value Then
                ' Any non-zero SaltPagina counts as a page break, so 1 and 2 both tick
                ' CBXSaltPagina.
                If DsGral.Balanc.Rows(0).Item("SaltPagina") = 0 Then
                    CBXSaltPagina.Checked = False
                Else
                    CBXSaltPagina.Checked = True
                End If
            Else
                CBXSaltPagina.Checked = False
            End If

        Else
            ' With no Balanc row loaded, the controls get fixed defaults instead of stored values.
            RdSal.Checked = True
            RdAmbdos.Checked = True
            RdNumeric.Checked = True
            RdNomesSal.Checked = True
            CBXSaltPagina.Checked = False

        End If

    End Sub
    ''' <summary>
    ''' Selects the chained balance in CBBalancEncadenat from row 0's Cadena, or clears the
    ''' selection when Cadena is null. With no rows loaded, the combo is left as it is.
    ''' </summary>
    Public Sub PosarEncadenat()
        If DsGral.Balanc.Rows.Count > 0 Then
            If DsGral.Balanc.Rows(0).Item("Cadena") Is DBNull.Value Then
                CBBalancEncadenat.SelectedIndex = -1
            Else
                CBBalancEncadenat.SelectedValue = DsGral.Balanc.Rows(0).Item("Cadena")

            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves the whole Balanc table through DTB. EndEdit closes each row's edit so the new values
    ''' count as changes, and the database write runs only when the dataset has any.
    ''' </summary>
    Public Sub GuardaActuaDel()
        Dim contador As Integer = 0
        ' Every row gets the form's Tipus2, Tipus3 and Tipus4 fields, not the values held in the
        ' row. Tipus5 is set on every row from the ordering radios. contador and i always hold the same index.
        For i = 0 To DsGral.Balanc.Rows.Count - 1
            Try
                DsGral.Balanc.Rows(contador).Item("Tipus2") = Tipus2
                DsGral.Balanc.Rows(contador).Item("Tipus3") = Tipus3
                DsGral.Balanc.Rows(contador).Item("Tipus4") = Tipus4
                Try
                    ' An empty Cadena is stored as DBNull, so an unchained balance is saved as
                    ' null. Any error in this check is swallowed by the inner Catch, so Tipus5 is
                    ' still written.
                    If DsGral.Balanc.Rows(contador).Item("Cadena") Is DBNull.Value Then
                    ElseIf DsGral.Balanc.Rows(contador).Item("Cadena") = "" Then
                        DsGral.Balanc.Rows(contador).Item("Cadena") = DBNull.Value
                    End If
                Catch ex As Exception

                End Try
                DsGral.Balanc.Rows(contador).Item("Tipus5") = If(RDAlfabetic.Checked, 0, 1)
            Catch ex As Exception

            End Try

            DsGral.Balanc.Rows(contador).EndEdit()
            contador = contador + 1
        Next
        If DsGral.HasChanges Then
            Try
                If CbBalanc.Visible = True Then
                    If DsGral.Balanc.Rows.Count > 0 Then
                        Try
                            ' The cost-centre code in TXTCodiCCost goes onto the row whose Balanc
                            ' matches txtNom for the current company. Apostrophes are doubled for
                            ' the DataTable filter, so Venda'1 becomes 'Venda''1'. If no row
                            ' matches, indexing the empty result throws and the Catch skips the
                            ' assignment.
                            DsGral.Balanc.Select("Balanc='" & txtNom.Text.Replace("'", "''") & "' And idEmpresa=" & GV.GVIdEmpresa)(0).Item("CentreCost") = TXTCodiCCost.Text
                            DsGral.Balanc.Select("Balanc='" & txtNom.Text.Replace("'", "''") & "' And idEmpresa=" & GV.GVIdEmpresa)(0).EndEdit()
                        Catch ex As Exception

                        End Try
                    End If
                End If


                ' AcceptChanges follows Update, so rows are marked unchanged only after the write
                ' succeeded. A DBConcurrencyException skips it and shows the locked-record
                ' message, leaving the changes pending; a NullReferenceException is dropped
                ' silently, and other exception types leave the method.
                DTB.Update(DsGral, "Balanc")
                DsGral.AcceptChanges()
            Catch ex As NullReferenceException

            Catch ex As DBConcurrencyException

                MsgBox("Registre bloquejat per un altre usuari.")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Builds SqlOk. A subquery sums Debit and Credit per account from major for the current
    ''' exercise and company, and the outer query joins it to placompte for CompteSuperior and
    ''' Designacio. sql1 collects the mask conditions and Sql the range and description filter.
    ''' </summary>
    Public Sub muntarSql()
        Dim contadorCaracters As Integer = 0
        Dim contador As Integer = 0
        Dim sql1 As String = ""
        Dim cent As String = ""

        ' Added only when LCCost is shown and a centre is selected. It lands inside the
        ' parentheses after mj.idEmpresa, so it narrows the movements being summed.
        If LCCost.Visible And Not CbCentreCost.SelectedValue Is Nothing Then cent = " And CentreCost=" & CbCentreCost.SelectedValue
        SqlOk = "Select m.CompteSuperior, m.designacio,cl.Compte, cl.SD, cl.SC From placompte m, (Select mj.Compte, Sum(mj.Debit) as SD,Sum(mj.Credit) As SC From major mj Where mj.NomExercici='" & GV.GVNomExercici & "'And (mj.idEmpresa=" & GV.GVIdEmpresa & cent & ") "
        If Not txtMascara.Text.Replace(" ", "") = "" Then
            contadorCaracters = 0
            ' Each mask character other than ? fixes the account digit at that position, counted
            ' from 1 in SQL. Mask 43?1 gives conditions for position 1 = '4', 2 = '3' and 4 = '1',
            ' skipping 3. Spaces are removed first, and both branches emit the same leading and.
            For i = 0 To txtMascara.Text.Replace(" ", "").Length - 1
                If Not txtMascara.Text.Replace(" ", "").Substring(contador, 1) = "?" Then
                    If Not sql1 = "" Then
                        sql1 = sql1 & " and substring(Cast(cl.compte as char)," & contador + 1 & ",1)='" & MySqlHelper.EscapeString(txtMascara.Text.Replace(" ", "").Substring(contador, 1)) & "'"
                    Else
                        sql1 = " and substring(Cast(cl.compte as char)," & contador + 1 & ",1)='" & MySqlHelper.EscapeString(txtMascara.Text.Replace(" ", "").Substring(contador, 1)) & "'"
                    End If
                End If
                contador = contador + 1
            Next
        End If


        ' contadorCaracters is not changed after the reset above, so it is always 8 here, and the
        ' length filter keeps accounts of up to 8 characters.
        If contadorCaracters = 0 Then contadorCaracters = 8
        ' Accounts are compared as text, so the range is lexicographic: between '43' and '44'
        ' takes 4300 and 43999 but not 4400, which sorts after '44'. A lone minimum or a lone
        ' maximum becomes a range from that value to itself, matching one exact account.
        If Not TxtCompteMin.Text.Replace(" ", "") = "" Then
            Sql = " cast(cl.Compte as char) between '" & MySqlHelper.EscapeString(TxtCompteMin.Text.Replace(" ", "")) & "' And '"
            If Not TxtCompteMax.Text = "" Then
                Sql = Sql & MySqlHelper.EscapeString(TxtCompteMax.Text.Replace(" ", "")) & "' "
            Else
                Sql = Sql & MySqlHelper.EscapeString(TxtCompteMin.Text.Replace(" ", "")) & "' "
            End If
        Else
            If Not TxtCompteMax.Text = "" Then
                Sql = " cast(cl.Compte as char) between '" & MySqlHelper.EscapeString(TxtCompteMax.Text.Replace(" ", "")) & "' And '" & MySqlHelper.EscapeString(TxtCompteMax.Text.Replace(" ", "")) & "' "
            Else
                Sql = ""
            End If
        End If
        If Not txtDesignacio.Text = "" Then
            If Not Sql = "" Then
                Sql = Sql & " and m.Designacio Like'%" & MySqlHelper.EscapeString(txtDesignacio.Text) & "%' "
            Else
                Sql = " m.Designacio Like'%" & MySqlHelper.EscapeString(txtDesignacio.Text) & "%' "
            End If
        End If
        ' Only a non-empty filter gets the leading And, so with no range and no description
        ' nothing follows the mask conditions.
        If Not Sql = "" Then
            Sql = " And " & Sql
        End If
        ' The mask, range and description conditions sit in the outer WHERE against cl.compte and
        ' m.Designacio, so they pick accounts after the per-account sums are computed.
        SqlOk = SqlOk & " and (length(cast(mj.compte as char))between 0 and " &
            contadorCaracters & ") Group by mj.compte order by mj.compte) cl Where m.NomExercici='" & GV.GVNomExercici & "' And m.idEmpresa=" & GV.GVIdEmpresa & " and m.compte=cl.compte " & sql1 & Sql
    End Sub
    ''' <summary>
    ''' Opens the balance viewer modally on the shared connection and disposes it once it closes.
    ''' </summary>
    Public Sub Visualitzar()
        Dim llista As New VisorLlistatBalanc(con)
        llista.ShowDialog()
        llista.Dispose()
    End Sub

End Class
