' Lists a company's open maturities, either to collect or to pay, filtered by account and date
' range, and builds the debit and credit totals of the entry that settles them. The form must get
' inicialitza after construction: it sets tipus, loads the bank list and bank account, adapts the
' visible rows to the mode, then queries maturities and resets totals. seleccionarVenciments fills
' DsMajor.SeleccioVenciments. reiniciarTotals and actualitzaTotals turn the shared fields
' importVenciments, numVencimentsSeleccionats and the expense and IGI values into text boxes and a
' concept. ajuda_Compte opens an account lookup that fills the account filter.
Imports ClassesBd
Imports AjudesPetites
Imports GlobalVars
Imports DataSetGeneral.DataSetGeneral

Partial Public Class frmPagCobr
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Gross sum of the selected maturities, shown in both modes and zeroed by reiniciarTotals.
    ''' </summary>
    Dim importVenciments As Decimal = 0
    ''' <summary>
    ''' Bank expense charged per collected maturity; multiplied by the number selected in
    ''' actualitzaTotals.
    ''' </summary>
    Dim importDespesesUnitaria As Decimal = 0
    Dim importIGIUnitari As Decimal = 0
    ''' <summary>
    ''' Total expenses of a collection, recomputed only when actualitzaTotals gets reiniciaDespeses
    ''' True, so passing False keeps a value set elsewhere.
    ''' </summary>
    Dim importDespeses As Decimal = 0
    Dim importIGI As Decimal = 0
    Dim importBanc As Decimal = 0
    ''' <summary>
    ''' IGI percentage applied to the expenses, so 9.5 means 9.5% of them.
    ''' </summary>
    Dim IGIBanc As Decimal = 9.5D
    ''' <summary>
    ''' When False, the IGI row of a collection is neither filled nor recalculated.
    ''' </summary>
    Dim aplicaIGI As Boolean = False

    Public Sub New(ByVal connexio As ClassesBd.UtilitatsBD)
        InitializeComponent()
        ' The bank list is read before the form is shown, so it needs its binding context now.
        BindingContext = New BindingContext()
        ' Rutina is built on the same connection the form keeps in con.
        con = connexio
        Rutina = New ClassesBd.RutinesUtilitaris(con)
    End Sub

    ''' <summary>
    ''' tipus must be set before seleccionarVenciments and actualitzaTotals run, because both branch
    ''' on it.
    ''' </summary>
    Public Sub inicialitza(ByVal aTipus As eTipus)

        Dim compte As String = ""
        Dim desc_compte As String = ""
        llistaBancs()
        cbBancs.Refresh()
        Dim num1 = BancsBindingSource.List.Count
        ' Index 0 needs at least one bank loaded by llistaBancs, since setting it on an empty
        ' combo throws.
        cbBancs.SelectedIndex = 0
        ' The bank account boxes change only when getCompteBanc returns True; otherwise they keep
        ' their contents.
        If (getCompteBanc(compte, desc_compte)) Then
            txtCompteBanc.Text = compte
            txtCompteBancDesc.Text = desc_compte
        End If

        DtData.Value = GV.GVDates


        tipus = aTipus

        Select Case tipus

            ' Collections show the expense rows, fetch the expense and IGI settings and start with
            ' joining ticked.
            Case eTipus.Cobrament
                Me.Text = "Cobraments"
                Me.bPagCobr.Text = "Cobrar"

                lDespeses.Visible = True
                txtDespeses.Visible = True

                pPagar.Visible = False
                pCobrar.Visible = True

                getDespeses()
                getIGIDespeses()
                chAjuntar.Checked = True
                kConcepte = "Cobrament"

            ' Payments carry no expenses or bank IGI, so those rows are hidden.
            Case eTipus.Pagament
                Me.Text = "Pagaments"
                Me.bPagCobr.Text = "Pagar"

                'Amaguem les despeses
                lDespeses.Visible = False
                txtDespeses.Visible = False
                pPagar.Visible = True
                pCobrar.Visible = False


                txtCompteDespeses.Visible = False
                txtCompteDespesesDesc.Visible = False
                txtCreditDespeses.Visible = False
                txtDebitDespeses.Visible = False

                txtIGI3.Visible = False
                txtCompteIGIBanc.Visible = False
                txtCompteIGIBancDesc.Visible = False
                txtCreditIGIBanc.Visible = False
                txtDebitIGIBanc.Visible = False
                txtIGIBanc.Visible = False


                ' Shrinks the totals panel by the two hidden rows, then moves the concept box 5
                ' pixels below it with its label 3 pixels lower to line up with the text.
                pTotals.Height = pTotals.Height - txtCompteDespeses.Height - txtCompteIGIBanc.Height
                txtConcepte.Top = pTotals.Top + pTotals.Height + 5
                lConcepte.Top = txtConcepte.Top + 3

                chAjuntar.Checked = False
                kConcepte = "Pagament"


        End Select

        ajuntaPagamentsCobraments(chAjuntar.Checked)
        seleccionarVenciments()

        reiniciarTotals()
        actualitzaTotals()

    End Sub

    ''' <summary>
    ''' The expense total follows from the count, so zeroing the count also zeroes expenses when
    ''' actualitzaTotals recomputes them.
    ''' </summary>
    Private Sub reiniciarTotals()
        importVenciments = 0
        numVencimentsSeleccionats = 0
        actualitzaTotals()
    End Sub
    ''' <summary>
    ''' Every box is cleared first so figures from a previous selection never linger, and zero
    ''' amounts are left blank rather than printed.
    ''' </summary>
    Private Sub actualitzaTotals(Optional ByVal reiniciaDespeses As Boolean = True)
        txtIGI1.Text = ""
        txtIGI2.Text = ""
        txtIGI3.Text = ""
        txtIGIBanc.Text = ""

        txtDebitVenciments.Text = ""
        txtDebitBanc.Text = ""
        txtDebitDespeses.Text = ""
        txtDebitIGIBanc.Text = ""

        txtCreditVenciments.Text = ""
        txtCreditBanc.Text = ""
        txtCreditDespeses.Text = ""
        txtCreditIGIBanc.Text = ""


        tImportTotal.Text = ""

        Select Case tipus
            Case eTipus.Cobrament
                ' Vénen 100 Despeses 8 Total Banc 92

                If importVenciments <> 0 Then
                    txtCreditVenciments.Text = Format(importVenciments, "#,##0.00")
                End If
                If reiniciaDespeses Then
                    ' For example, a unit expense of 2.50 with 3 maturities selected gives 7.50,
                    ' rounded to cents.
                    importDespeses = (importDespesesUnitaria * numVencimentsSeleccionats)
                    importDespeses = Math.Round(importDespeses, 2)
                End If
                If importDespeses <> 0 Then
                    txtDebitDespeses.Text = Format(importDespeses, "#,##0.00")
                End If

                If aplicaIGI Then

                    txtIGIBanc.Text = Format(IGIBanc, "0.00")
                    ' For example, expenses of 8 at 9.5% give 0.76 IGI, so the bank receives 100 −
                    ' 8 − 0.76 = 91.24.
                    importIGI = ((importDespeses * IGIBanc) / 100)
                    importIGI = Math.Round(importIGI, 2)
                    If importIGI <> 0 Then
                        txtDebitIGIBanc.Text = Format(importIGI, "#,##0.00")
                    End If
                End If

                importBanc = importVenciments - importDespeses - importIGI
                If importBanc <> 0 Then
                    txtDebitBanc.Text = Format(importBanc, "#,##0.00")
                End If

            ' A payment debits the maturities and credits the bank with the same gross amount.
            Case eTipus.Pagament
                If importVenciments <> 0 Then
                    txtDebitVenciments.Text = Format(importVenciments, "#,##0.00")
                End If
                If importVenciments <> 0 Then
                    txtCreditBanc.Text = Format(importVenciments, "#,##0.00")
                End If

        End Select

        ' The total shows the gross sum even for collections, where the bank receives the net
        ' amount.
        tImportTotal.Text = Format(importVenciments, "#,##0.00")

        With gVenciments

            ' With one maturity, that row's concept is appended; with several, only the mode word
            ' is used; with none, the concept is empty.
            Select Case numVencimentsSeleccionats
                Case 0
                    txtConcepte.Text = ""

                Case 1
                    txtConcepte.Text = kConcepte & " " & .Rows(CercaFilaSeleccionada()).Cells("Concepte").Value
                Case Else
                    txtConcepte.Text = kConcepte

            End Select
        End With


    End Sub

    Private Sub seleccionarVenciments()
        Dim consulta As String = ""

        Cursor = Cursors.WaitCursor

        ' Seleccio starts False on every row so nothing arrives preselected.
        consulta = "SELECT id, compte, data, operacio, Apunt, Concepte, Debit, Credit, Xec, Clau, DescCompte,Divisa, Import, IdEmpresa, FormaPagament, NumXec, NomExercici, false as Seleccio from venciment where idEmpresa = " & GV.GVIdEmpresa


        Select Case tipus
            Case eTipus.Cobrament
                ' Collections take rows with a debit and no credit; payments below take the
                ' reverse.
                consulta += " and abs(debit) > 0 and (credit is null or credit = 0) "

            Case eTipus.Pagament
                consulta += " and abs(credit) > 0 and (debit is null or debit = 0) "

        End Select

        If Trim(TxtCompte.Text) <> "" Then
            ' The parameter is wrapped in % signs, so any account containing the typed text
            ' matches.
            consulta = consulta + " and compte like @compte "
        End If

        If dtInici.Checked And dtFi.Checked Then
            ' Dates are compared through str_to_Date. Comparing the raw strings would order them by
            ' day, not chronologically.
            consulta = consulta + "  and str_to_Date(data, '%d/%m/%Y') between str_to_Date(@dataInici, '%d/%m/%Y') and str_to_Date(@dataFi, '%d/%m/%Y')"
        Else
            If dtInici.Checked And Not dtFi.Checked Then
                consulta = consulta + "  and str_to_Date(data, '%d/%m/%Y') >= str_to_Date(@dataInici, '%d/%m/%Y')"
            Else
                If Not dtInici.Checked And dtFi.Checked Then
                    consulta = consulta + "  and str_to_Date(data, '%d/%m/%Y') <= str_to_Date(@dataFi, '%d/%m/%Y')"
                End If

            End If

        End If

        ' Rows are ordered by the parsed date for the same reason the filters parse it.
        consulta = consulta & " order by str_to_Date(data, '%d/%m/%Y') "

        DsMajor.SeleccioVenciments.Clear()
        ' Constraints are switched off so the partial column list can be filled into the typed
        ' table.
        DsMajor.EnforceConstraints = False

        dt = New MySql.Data.MySqlClient.MySqlDataAdapter(consulta, con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@compte", "%" & TxtCompte.Text & "%")
        ' Dates are bound as the pickers' text and parsed as day/month/year, so the pickers must
        ' display that format.
        dt.SelectCommand.Parameters.AddWithValue("@dataInici", dtInici.Text)
        dt.SelectCommand.Parameters.AddWithValue("@dataFi", dtFi.Text)
        cb = New MySql.Data.MySqlClient.MySqlCommandBuilder(dt)
        ' OverwriteChanges makes generated commands locate rows by key only, and SetAllValues
        ' False makes updates write only changed columns.
        cb.ConflictOption = ConflictOption.OverwriteChanges
        cb.SetAllValues = False
        Try
            ' Any exception from retyping the date column is discarded and the fill goes ahead.
            DsMajor.SeleccioVenciments.Columns("data").DataType = Date.Today.GetType
        Catch ex As Exception

        End Try
        Try
            ' If the fill throws, the exception is discarded and the table stays as cleared above.
            dt.Fill(DsMajor, "SeleccioVenciments")
        Catch ex As Exception

        End Try

        ' The previous selection's rows are gone, so select-all is unticked and totals restart
        ' from zero.
        CBSeleccionarTot.Checked = False
        reiniciarTotals()

        Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Searches by account prefix when an account is typed, otherwise by description substring,
    ''' otherwise lists the whole chart. The chosen account is looked up in the chart loaded at the
    ''' start, and both boxes are filled only if it is found there.
    ''' </summary>
    Private Sub ajuda_Compte()

        OmplirdsPlaCompte("")
        Dim ajudaCompte As AjudesPetites.AjudaCompte

        If Not String.IsNullOrEmpty(TxtCompte.Text.Replace(" ", "")) Then
            ' The typed account, spaces removed, also goes through CInt, so it must be numeric or
            ' this throws.
            ajudaCompte = New AjudesPetites.AjudaCompte(con, _
                                       "Select * From placompte Where NomExercici='" & GV.GVNomExercici & _
                                       "' and idEmpresa=" & GV.GVIdEmpresa & " And cast(Compte as char) like'" & _
                                       MySql.Data.MySqlClient.MySqlHelper.EscapeString(TxtCompte.Text.Replace(" ", "")) & "%'", CInt(TxtCompte.Text.Replace(" ", "")))
            ajudaCompte.ShowDialog()
            If Not DsMajor.placompte.FindByCompte(Valors.getCompte) Is Nothing Then
                TxtCompte.Text = DsMajor.placompte.FindByCompte(Valors.getCompte).Compte
                Try
                    TxtDescCompte.Text = DsMajor.placompte.FindByCompte(Valors.getCompte).Designacio
                Catch ex As Exception

                End Try

            End If
        Else
            If Not String.IsNullOrEmpty(TxtDescCompte.Text) Then
                ajudaCompte = New AjudesPetites.AjudaCompte(con)
                ajudaCompte.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & _
                                                  GV.GVNomExercici & "' and Designacio Like'%" & _
                                                  MySql.Data.MySqlClient.MySqlHelper.EscapeString(TxtDescCompte.Text) & "%' and idEmpresa=" & GV.GVIdEmpresa)
                ajudaCompte.ShowDialog()
                If Not DsMajor.placompte.FindByCompte(Valors.getCompte) Is Nothing Then
                    TxtCompte.Text = DsMajor.placompte.FindByCompte(Valors.getCompte).Compte
                    Try
                        TxtDescCompte.Text = DsMajor.placompte.FindByCompte(Valors.getCompte).Designacio
                    Catch ex As Exception

                    End Try

                End If

            Else
                ajudaCompte = New AjudesPetites.AjudaCompte(con)
                ajudaCompte.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GV.GVNomExercici & "' and idEmpresa=" & GV.GVIdEmpresa)
                ajudaCompte.ShowDialog()
                If Not DsMajor.placompte.FindByCompte(Valors.getCompte) Is Nothing Then
                    TxtCompte.Text = DsMajor.placompte.FindByCompte(Valors.getCompte).Compte
                    Try
                        TxtDescCompte.Text = DsMajor.placompte.FindByCompte(Valors.getCompte).Designacio
                    Catch ex As Exception

                    End Try

                End If

            End If
        End If
        ' Clears the shared lookup result so the next search starts empty.
        Valors.natejarVars()
    End Sub
    ''' <summary>
    ''' FiltreC is placed before the parenthesised company and year condition, so it must be empty
    ''' or end with a connector such as "and". Returns True when at least one row was loaded.
    ''' </summary>
    Private Function OmplirdsPlaCompte(ByVal FiltreC As String) As Boolean
        OmplirdsPlaCompte = False
        Cursor.Current = Cursors.WaitCursor
        DsMajor.placompte.Clear()

        dt = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From placompte Where " & FiltreC & "(NomExercici='" & _
                                                         GV.GVNomExercici & "' and IdEmpresa=" & GV.GVIdEmpresa & ") ", _
                                                         con.myCon)

        If dt.Fill(DsMajor, "PlaCompte") <= 0 Then
            OmplirdsPlaCompte = False
        Else
            OmplirdsPlaCompte = True
        End If
        Cursor.Current = Cursors.Default

    End Function


    Private Sub bSeleccionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSeleccionar.Click
        ' Re-running the query also resets the totals and the select-all box.
        seleccionarVenciments()
    End Sub
End Class
