' Builds account statement listings from the major table, checks the account and date ranges typed
' into the form, and saves the chosen presentation to My.Settings. llistar turns the account and
' operation range into a select that includes the condition MuntarSql leaves in sql, passes it to
' ImpVisorExtractes, and then shows, prints or exports the result. calculSaldoAnterior fills the
' Temporal table and the shared TotalDebit and TotalCredit fields; llistar clears Temporal and
' zeroes both fields after each run. The account boxes expand '.' and check the typed code against
' PlaCompte once OmplirdsPlaCompte has loaded the matching rows. The help dialog hands back its
' choice through AjudesPetites.Valors, which is cleared after every use.
Imports GlobalVars

Partial Public Class Extractes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Produces one listing; tipusVIE "v" shows the viewer, "i" prints, "e" exports and any other
    ''' value also shows it.
    ''' </summary>
    Private Sub llistar(ByVal tipusVIE As String)
        Dim operacions = False
        ' Nothing is listed only when both account boxes are blank after removing spaces; if just
        ' one is blank the listing still runs.
        If Me.TxtCompteMin.Text.Replace(" ", "") = "" And Me.TxtCompteMax.Text.Replace(" ", "") = "" Then
            Exit Sub
        End If
        Dim Visor As ImpVisorExtractes
        Dim OpEx1 As Integer
        ' operacions becomes True only when a minimum operation was typed and is passed to the
        ' viewer; when the box is blank, opeMin("") supplies the lower bound instead.
        If String.IsNullOrEmpty(Me.TxtOpMin.Text.Replace(" ", "")) Then
            operacions = False
            OpEx1 = opeMin("")
        Else
            operacions = True
            ' Spaces are removed before the text is converted implicitly to Integer, so "1 20"
            ' becomes 120.
            OpEx1 = Me.TxtOpMin.Text.Replace(" ", "")
        End If
        Dim OpEx2 As Integer
        ' The upper operation bound follows the same rule, with opeMax("") as the default, but it
        ' does not affect operacions.
        If String.IsNullOrEmpty(Me.TxtOpMax.Text.Replace(" ", "")) Then
            OpEx2 = opeMax("")
        Else
            OpEx2 = Me.TxtOpMax.Text.Replace(" ", "")
        End If

        ' MuntarSql is called before sql is read; a non-empty sql is joined with And into the
        ' Where clause, otherwise only the exercise, company and state filters apply.
        MuntarSql()
        If Not String.IsNullOrEmpty(sql) Then
            ' Only rows whose EstatOperacio is Diari or Tancat for the current exercise and
            ' company are selected, ordered by ordreSql(); the Like and account filters come from
            ' sql.
            Visor = New ImpVisorExtractes(con, "Select " & camps & " From major m" & SubConsulta & " Where (m.NomExercici='" & GV.GVNomExercici & "') and " & sql & " And m.IdEmpresa=" & GV.GVIdEmpresa & " And (m.EstatOperacio='Diari' or m.EstatOperacio='Tancat') and (m.NomExercici='" & GV.GVNomExercici & "') " & ordreSql(), Rutines.GetPeuLlistats(), opcComptes, DiarirTXT, RbSalSi.Checked, CBSalt.Checked, Me.donamTipusCCC)
        Else
            Visor = New ImpVisorExtractes(con, "Select " & camps & " From major m" & SubConsulta & " Where (m.NomExercici='" & GV.GVNomExercici & "') and m.IdEmpresa=" & GV.GVIdEmpresa & " And (m.EstatOperacio='Diari' or m.EstatOperacio='Tancat') and (m.NomExercici='" & GV.GVNomExercici & "') " & ordreSql(), Rutines.GetPeuLlistats(), opcComptes, DiarirTXT, RbSalSi.Checked, CBSalt.Checked, Me.donamTipusCCC)
        End If
        ' calculSal runs after the viewer is built but before parametresExtractes, which receives
        ' the current TotalDebit and TotalCredit.
        calculSal()
        ' The upper operation bound is passed before the lower one, and both dates go through
        ' DtesMin/DtesMax as dd/MM/yyyy strings.
        Visor.parametresExtractes(OpEx2, OpEx1, DtesMin(DataMinOp.Value.ToString("dd/MM/yyyy")), _
        DtesMax(DataMaxOp.Value.ToString("dd/MM/yyyy")), Me.RbSalSi.Checked, Me.TotalDebit, Me.TotalCredit, _
        Me.cbMovDates.Checked, operacions, Me.PresentacioColumnes, tipusVIE, Me.CbDivisa.SelectedValue, Me.CBCentreCost.Text, Me.CBComptApunts.Checked)
        ' A failure in show, print or export is reported to the user. Temporal is still cleared
        ' and the totals are reset.
        Try
            Select Case tipusVIE
                Case "v"
                    Visor.Show()
                Case "i"
                    Me.ImprimirRPT(Visor)
                Case "e"
                    Visor.CRVisor.ExportReport()
                Case Else
                    Visor.Show()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' An error while clearing Temporal is ignored so that the totals below are still reset.
        Try
            DsGeneral.Tables("Temporal").Clear()
        Catch ex As Exception
        End Try
        ' The totals are zeroed so the next listing does not start from this run's balance.
        TotalDebit = 0
        TotalCredit = 0
    End Sub
    ''' <summary>
    ''' Maps the column radio buttons to 2 for debit only, 3 for credit only and 1 otherwise, the
    ''' same codes BTGuardarPresentacio stores in SelColumEx.
    ''' </summary>
    Private Function PresentacioColumnes() As Integer
        Dim nValor As Integer = 1
        If RBColumnesDebit.Checked Then
            nValor = 2
        ElseIf RBColumnesCredit.Checked Then
            nValor = 3
        Else
            nValor = 1
        End If
        Return nValor
    End Function

    ''' <summary>
    ''' Returns the same three strings that BTGuardarPresentacio stores in ConciliacioEx, with
    ''' Complert as the fallback.
    ''' </summary>
    Private Function donamTipusCCC() As String
        If Me.RbCompost.Checked Then
            Return "Compost"
        ElseIf Me.RbConciliat.Checked Then
            Return "Conciliat"
        Else
            Return "Complert"
        End If
    End Function

    ''' <summary>
    ''' The printer, page range, collation and copies come from the dialog. Paper size and source
    ''' are forced to A4 and automatic whatever the dialog says. Any error is shown to the user.
    ''' </summary>
    Private Sub ImprimirRPT(ByRef Visor As ImpVisorExtractes)
        ' If the dialog is cancelled, nothing is printed and no error is raised.
        Try
            If PrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim str As String = PrintDialog.PrinterSettings.PrinterName
                Dim pg1 As Integer = PrintDialog.PrinterSettings.FromPage   ' Nro de página inicial
                Dim pg2 As Integer = PrintDialog.PrinterSettings.ToPage    ' Nro de página final
                Dim cln As Boolean = PrintDialog.PrinterSettings.Collate       ' Se ordenan las copias ?
                Dim ncopias As Integer = PrintDialog.PrinterSettings.Copies
                With Visor.ImpExtractes1
                    .PrintOptions.PrinterName = str         ' Le fijamos la impresora
                    .PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4  ' Ponemos el tipo de papel que me interesa
                    .PrintOptions.PaperSource = CrystalDecisions.Shared.PaperSource.Auto   ' Y el alimentador de papel
                    ' The arguments are copies, collate, first page and last page, in that order.
                    .PrintToPrinter(ncopias, cln, pg1, pg2)
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the data with OmplirDs before netejaTot resets the form.
    ''' </summary>
    Private Sub nou()
        OmplirDs()
        netejaTot()
    End Sub

    Private Sub TBTNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTNou.Click
        nou()
    End Sub

    ''' <summary>
    ''' Keeps DataMin within the exercise start and no later than DataMax; a start after the end is
    ''' moved onto the end.
    ''' </summary>
    Private Sub DataMin_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataMin.LostFocus
        If DataMin.Value < Rutines.donamDataMinExer() Then
            DataMin.Value = Rutines.donamDataMinExer()
        ElseIf DataMin.Value > DataMax.Value Then
            DataMin.Value = DataMax.Value
        End If
    End Sub

    ''' <summary>
    ''' Mirror of DataMin: it is capped at the exercise end and never earlier than DataMin.
    ''' </summary>
    Private Sub DataMax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataMax.LostFocus
        If DataMax.Value > Rutines.donamDataMaxExer Then
            DataMax.Value = Rutines.donamDataMaxExer
        ElseIf DataMax.Value < DataMin.Value Then
            DataMax.Value = DataMin.Value
        End If
    End Sub

    ''' <summary>
    ''' Only the order against DataMaxOp is enforced here; the exercise lower bound is not checked
    ''' on this control.
    ''' </summary>
    Private Sub dataMinOp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataMinOp.LostFocus
        If DataMinOp.Value > DataMaxOp.Value Then
            DataMinOp.Value = DataMaxOp.Value
        End If
        Dim anyExer = GV.GVDates.ToString("yyyy")
        ' cbSenseSdoAnt stays usable only while both operation dates fall in the same year as
        ' GV.GVDates; if either date moves into another year, it is unchecked and disabled.
        If DataMaxOp.Value.ToString("yyyy") <> anyExer Or DataMinOp.Value.ToString("yyyy") <> anyExer Then
            cbSenseSdoAnt.Checked = False
            cbSenseSdoAnt.Enabled = False
        Else
            cbSenseSdoAnt.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Caps DataMaxOp at the exercise end and keeps it at or after DataMinOp, but it does not
    ''' re-evaluate cbSenseSdoAnt.
    ''' </summary>
    Private Sub DataMaxOp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataMaxOp.LostFocus
        If DataMaxOp.Value > Rutines.donamDataMaxExer Then
            DataMaxOp.Value = Rutines.donamDataMaxExer
        ElseIf DataMaxOp.Value < DataMinOp.Value Then
            DataMaxOp.Value = DataMinOp.Value
        End If
    End Sub

    Private Sub TxtCompteMin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCompteMin.KeyPress
        ' Letters and symbols are dropped, so digits, '.' and other punctuation can still be
        ' typed.
        If Char.IsLetter(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Then
            e.KeyChar = ""
        End If
        If e.KeyChar = "." Then
            e.KeyChar = "."
        End If
        ' A space opens the account help instead of being typed.
        If e.KeyChar = " " Then
            e.KeyChar = ""
            ajudaCompteMin()
        End If
    End Sub

    Private Sub TxtCompteMin_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompteMin.LostFocus
        ' Each '.' is replaced by the string concatenarZeros computes from the current text, and
        ' spaces are removed afterwards.
        TxtCompteMin.Text = TxtCompteMin.Text.Replace(".", concatenarZeros(TxtCompteMin.Text))
        TxtDescComp1.Text = ""
        TxtCompteMin.Text = TxtCompteMin.Text.Replace(" ", "")
        If TxtCompteMin.Text <> "" Then
            ' PlaCompte is reloaded with a prefix filter using the escaped text, but FindByCompte
            ' needs an exact match: "43" loads every account starting with 43 yet passes only if
            ' account "43" itself exists.
            OmplirdsPlaCompte(" Compte Like'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Me.TxtCompteMin.Text.Replace(" ", "")) & "%' AND")
            If DsGeneral.PlaCompte.FindByCompte(TxtCompteMin.Text) IsNot Nothing Then
                compteOk = True
                ' A valid lower account is copied into the upper box, so a single account is the
                ' default range.
                Me.TxtCompteMax.Text = Me.TxtCompteMin.Text
                Try
                    ' If the designation cannot be read, the description box is simply left empty.
                    TxtDescComp1.Text = DsGeneral.PlaCompte.FindByCompte(TxtCompteMin.Text)("Designacio")
                Catch ex As Exception

                End Try
            Else
                ' An unknown account clears the box and returns focus to it.
                compteOk = False
                MsgBox("Compte inexistent")
                TxtCompteMin.Text = ""
                TxtCompteMin.Focus()
            End If
        End If
    End Sub

    Private Sub TxtCompteMax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCompteMax.KeyPress
        If Char.IsLetter(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Then
            e.KeyChar = ""
        End If
        If e.KeyChar = "." Then
            e.KeyChar = "."
        End If
        If e.KeyChar = " " Then
            e.KeyChar = ""
            ajudaCompteMax()
        End If
    End Sub

    Private Sub TxtDescComp2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescComp2.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ""
            ajudaCompteMax()
        End If
    End Sub

    Private Sub TxtDescComp1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescComp1.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ""
            ajudaCompteMin()
        End If
    End Sub

    ''' <summary>
    ''' Same expansion and lookup as the lower box, but it neither sets compteOk nor copies the
    ''' value back into the lower box.
    ''' </summary>
    Private Sub TxtCompteMax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompteMax.LostFocus
        TxtCompteMax.Text = TxtCompteMax.Text.Replace(".", concatenarZeros(TxtCompteMax.Text))
        TxtDescComp2.Text = ""
        TxtCompteMax.Text = TxtCompteMax.Text.Replace(" ", "")
        If TxtCompteMax.Text <> "" Then
            OmplirdsPlaCompte(" Compte Like'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Me.TxtCompteMax.Text.Replace(" ", "")) & "%' AND")
            If DsGeneral.PlaCompte.FindByCompte(TxtCompteMax.Text) Is Nothing Then
                MsgBox("Compte inexistent")
                TxtCompteMax.Text = ""
                TxtCompteMax.Focus()
            Else
                Try
                    TxtDescComp2.Text = DsGeneral.PlaCompte.FindByCompte(TxtCompteMax.Text)("Designacio")
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' The movement date range is enabled only for the accounts-with-movement option; the
    ''' all-accounts and balance options disable it.
    ''' </summary>
    Private Sub RDTotsElsComptes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDTotsElsComptes.Click
        If RDTotsElsComptes.Checked Then
            DataMin.Enabled = False
            DataMax.Enabled = False
        End If
    End Sub

    Private Sub RDComptesMoviment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDComptesMoviment.Click
        If RDComptesMoviment.Checked Then
            DataMin.Enabled = True
            DataMax.Enabled = True

        End If
    End Sub

    Private Sub RDComptesSaldo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDComptesSaldo.Click
        If RDComptesSaldo.Checked Then
            DataMin.Enabled = False
            DataMax.Enabled = False
        End If
    End Sub

    Private Sub BtAjuda1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAjuda1.Click
        ajudaCompteMin()
    End Sub


    Private Sub BTAjuda2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTAjuda2.Click
        ajudaCompteMax()
    End Sub

    ''' <summary>
    ''' Unchecking the option resets the operation dates to the full exercise, clears the month and
    ''' from-start options and re-enables cbSenseSdoAnt.
    ''' </summary>
    Private Sub cbMovDates_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMovDates.CheckedChanged
        If cbMovDates.Checked Then
            DataMinOp.Enabled = True
            DataMaxOp.Enabled = True
        Else
            DataMinOp.Enabled = False
            DataMaxOp.Enabled = False
            DataMinOp.Value = Rutines.donamDataMinExer()
            DataMaxOp.Value = Rutines.donamDataMaxExer
            cbMesActual.Checked = False
            cbSenseSdoAnt.Enabled = True
            cbDesdInici.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Shows each journal as "Nom - Designacio"; any formatting error leaves the default text.
    ''' </summary>
    Private Sub CbDiaris_Format(ByVal sender As Object, ByVal e As System.Windows.Forms.ListControlConvertEventArgs) Handles CbDiaris.Format
        ' Check whether the Item being requested is a DataRowView.
        If TypeOf e.ListItem Is DataRowView Then
            Dim drv As DataRowView = CType(e.ListItem, DataRowView)

            ' Check the current Item's Type.
            If TypeOf drv.Row Is DsDades.DiarisRow Then

                Try

                    ' Because the types are the same, do the cast and assign the required
                    ' return value.
                    Dim row As DsDades.DiarisRow = _
                        CType(drv.Row, DsDades.DiarisRow)
                    e.Value = String.Format("{0} - {1}", _
                        row.Nom, row.Designacio)
                Catch ex As Exception
                End Try

            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows each cost centre as "Codi - Designacio"; errors are ignored in the same way.
    ''' </summary>
    Private Sub CBCentreCost_Format(ByVal sender As Object, ByVal e As System.Windows.Forms.ListControlConvertEventArgs) Handles CBCentreCost.Format
        ' Check whether the Item being requested is a DataRowView.
        If TypeOf e.ListItem Is DataRowView Then
            Dim drv As DataRowView = CType(e.ListItem, DataRowView)

            ' Check the current Item's Type.
            If TypeOf drv.Row Is DataSetGeneral.DatasetGral.CentreCostRow Then

                Try

                    ' Because the types are the same, do the cast and assign the required
                    ' return value.
                    Dim row As DataSetGeneral.DatasetGral.CentreCostRow = _
                        CType(drv.Row, DataSetGeneral.DatasetGral.CentreCostRow)
                    e.Value = String.Format("{0} - {1}", _
                        row.Codi, row.Designacio)
                Catch ex As Exception
                End Try

            End If
        End If
    End Sub
    ''' <summary>
    ''' Printable keys are discarded so the journal can only be chosen from the list; control keys
    ''' such as backspace still pass.
    ''' </summary>
    Private Sub CbDiaris_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CbDiaris.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            e.KeyChar = ""
        End If
    End Sub

    Private Sub CbDivisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CbDivisa.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            e.KeyChar = ""
        End If
    End Sub
    ''' <summary>
    ''' Checks the lower account again against PlaCompte as currently loaded, without reloading it;
    ''' the message appears only if compteOk was True, but the box is cleared either way.
    ''' </summary>
    Private Sub TxtDescComp1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescComp1.LostFocus
        If TxtCompteMin.Text <> "" Then
            If DsGeneral.PlaCompte.FindByCompte(TxtCompteMin.Text) IsNot Nothing Then
                compteOk = True
                Me.TxtCompteMax.Text = Me.TxtCompteMin.Text
                TxtDescComp1.Text = DsGeneral.PlaCompte.FindByCompte(TxtCompteMin.Text)("Designacio")
            Else
                If compteOk Then
                    MsgBox("Compte inexistent")
                End If
                TxtCompteMin.Text = ""
                TxtCompteMin.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the help text Extractes.rtf as a modal dialog.
    ''' </summary>
    Private Sub BTRefAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTRefAjuda.Click
        Dim Ajuda As AjudaRef.ReferenciaAplicacio = _
        New AjudaRef.ReferenciaAplicacio("Extractes.rtf")
        Ajuda.ShowDialog()
    End Sub

    ''' <summary>
    ''' Stores the ordering, reconciliation type, balance evolution, column choice, jump option and
    ''' entry count in My.Settings, then saves them.
    ''' </summary>
    Private Sub BTGuardarPresentacio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTGuardarPresentacio.Click
        With My.Settings
            If RbNum.Checked Then
                .OrdenacioEx = True
            Else
                .OrdenacioEx = False
            End If
            If RbComplert.Checked Then
                .ConciliacioEx = "Complert"
            ElseIf RbCompost.Checked Then
                .ConciliacioEx = "Compost"
            Else
                .ConciliacioEx = "Conciliat"
            End If

            If RbSalSi.Checked Then
                .EvoSalEx = True
            Else
                .EvoSalEx = False
            End If
            If RBColumnesComplert.Checked Then
                .SelColumEx = 1
            ElseIf RBColumnesDebit.Checked Then
                .SelColumEx = 2
            ElseIf RBColumnesCredit.Checked Then
                .SelColumEx = 3
            Else
                .SelColumEx = 1
            End If
            If CBSalt.Checked Then
                .SelSalt = True
            Else
                .SelSalt = False
            End If
            If CBComptApunts.Checked Then
                .SelComptApunts = True
            Else
                .SelComptApunts = False
            End If
            .Save()
        End With
    End Sub

    ''' <summary>
    ''' Both account boxes are required; focus goes to the first empty box and nothing else happens.
    ''' </summary>
    Private Sub BTGraellaApunts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTGraellaApunts.Click
        If Me.TxtCompteMin.Text = "" Or Me.TxtCompteMax.Text = "" Then
            If Me.TxtCompteMin.Text = "" Then
                Me.TxtCompteMin.Focus()
            ElseIf Me.TxtCompteMax.Text = "" Then
                Me.TxtCompteMax.Focus()
            End If
            Exit Sub
        End If

        Try
            ' The generated SQL is placed in EASql before the form closes; if retornaSql fails,
            ' the error is ignored and the form stays open.
            Me.EASql.Text = retornaSql()
            Me.Close()
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Returns debit minus credit for the movements outside the selected operation window, or 0
    ''' when the two account boxes hold different accounts.
    ''' </summary>
    Private Function calculSaldoAnterior() As Double
        Dim sqlOpANT As String = ""
        Dim sqlDatesANT As String = ""
        Dim subcompte As String = ""
        Dim sqlTotalDC As String = ""
        TotalDebit = 0
        TotalCredit = 0
        totalAcumulat = 0
        ' The account filter is added only when both boxes hold the same account; if either box is
        ' blank, the query covers every account grouped by compte.
        If Me.TxtCompteMin.Text.Replace(" ", "") <> "" And Me.TxtCompteMax.Text.Replace(" ", "") <> "" Then
            If Me.TxtCompteMin.Text = Me.TxtCompteMax.Text Then
                subcompte = " And Compte=@compte"
            Else
                Return 0
            End If
        End If
        ' The operation condition is used only when both operation boxes are filled, and it keeps
        ' operations numbered below the lower bound.
        If Me.TxtOpMax.Text.Replace(" ", "") <> "" And Me.TxtOpMin.Text.Replace(" ", "") <> "" Then
            sqlOpANT = "Operacio<@opMin"
        Else
            sqlOpANT = ""
        End If
        ' Dates are stored as dd/MM/yyyy text, so substrings 7-4, 4-2 and 1-2 rebuild year, month
        ' and day for the cast. Rows dated before DataMinOp or after DataMaxOp are counted.
        sqlDatesANT = "(cast(concat(substring(Dates,7,4),'-',substring(Dates,4,2),'-',Substring(Dates,1,2))as date)<cast('" & Me.DataMinOp.Value.ToString("yyyy/MM/dd") & "' as date) or cast(concat(substring(Dates,7,4),'-',substring(Dates,4,2),'-',Substring(Dates,1,2))as date)>cast('" & Me.DataMaxOp.Value.ToString("yyyy/MM/dd") & "' as date)) "
        ' Without an operation filter, only the date condition is used; otherwise the two are
        ' joined with And.
        If sqlOpANT = "" Then
            sqlTotalDC = "Select Sum(Debit) as TD,Sum(Credit) as TC From major Where " & sqlDatesANT & " And NomExercici=@nomExercici and IdEmpresa=@idEmpresa" & subcompte & " Group by compte"
        ElseIf sqlDatesANT = "" Then
            sqlTotalDC = "Select Sum(Debit)as TD,Sum(Credit)as TC From major Where (" & sqlOpANT & ") And  NomExercici=@nomExercici and IdEmpresa=@idEmpresa" & subcompte & " Group by compte"
        Else
            sqlTotalDC = "Select Sum(Debit)as TD,Sum(Credit)as TC From major Where (" & sqlOpANT & ") And " & sqlDatesANT & " And NomExercici=@nomExercici And IdEmpresa=@idEmpresa" & subcompte & " Group by compte"
        End If
        ' Exercise, company, account and lower operation go in as parameters, while the two date
        ' limits are embedded as yyyy/MM/dd literals.
        Dim adaptador As New MySql.Data.MySqlClient.MySqlDataAdapter(sqlTotalDC, con.myCon)
        adaptador.SelectCommand.Parameters.AddWithValue("@nomExercici", GV.GVNomExercici)
        adaptador.SelectCommand.Parameters.AddWithValue("@idEmpresa", GV.GVIdEmpresa)
        If subcompte <> "" Then
            adaptador.SelectCommand.Parameters.AddWithValue("@compte", Me.TxtCompteMin.Text)
        End If
        If sqlOpANT <> "" Then
            adaptador.SelectCommand.Parameters.AddWithValue("@opMin", Me.TxtOpMin.Text)
        End If
        ' The adapter is kept in the shared DTemp field.
        DTemp = adaptador

        Log.Log.escriuLiniaLog("ESQL1", sqlTotalDC)
        ' Fill appends to Temporal and only row 0 is read, so the table must be empty beforehand.
        ' llistar clears it after each run.
        DTemp.Fill(DsGeneral, "Temporal")
        Try
            ' A missing row or a null sum ends up as 0 through the catch.
            TotalDebit = DsGeneral.Tables("Temporal").Rows(0).Item(0)
        Catch ex As Exception
            TotalDebit = 0
        End Try
        Try
            TotalCredit = DsGeneral.Tables("Temporal").Rows(0).Item(1)
        Catch ex As Exception
            TotalCredit = 0
        End Try
        ' A positive result is a debit balance: TD 500 and TC 320 give 180.
        totalAcumulat = TotalDebit - TotalCredit
        Return totalAcumulat
    End Function

    ''' <summary>
    ''' Changing the jump option triggers no action here; its state is only read by llistar and the
    ''' save button.
    ''' </summary>
    Private Sub CBSalt_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBSalt.CheckStateChanged
        If CBSalt.Checked Then

        Else

        End If
    End Sub

    Private Sub TBTCalculadora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTCalculadora.Click
        obrirCalc()
    End Sub

    ''' <summary>
    ''' Loads the whole chart of accounts, opens the help prefilled with the current code and
    ''' description, and takes the choice from AjudesPetites.Valors.
    ''' </summary>
    Private Sub ajudaCompteMin()
        OmplirdsPlaCompte("")
        Dim AjudaComptes As New AjudesPetites.AjudaCompte(con)
        AjudaComptes.OmplirDsPlCompte(TxtCompteMin.Text, Me.TxtDescComp1.Text)
        AjudaComptes.ShowDialog()
        If Not DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
            TxtCompteMin.Text = DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
            Try
                TxtDescComp1.Text = DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            Catch ex As Exception

            End Try

        End If
        ' The lower account and description are copied into the upper boxes even when nothing was
        ' chosen in the dialog.
        TxtCompteMax.Text = TxtCompteMin.Text
        TxtDescComp2.Text = TxtDescComp1.Text
        ' Valors is cleared so a later dialog does not reuse this choice.
        AjudesPetites.Valors.natejarVars()
    End Sub

    ''' <summary>
    ''' Same as ajudaCompteMin, but it fills only the upper boxes and does not copy anything back.
    ''' </summary>
    Private Sub ajudaCompteMax()
        OmplirdsPlaCompte("")
        Dim AjudaComptes As New AjudesPetites.AjudaCompte(con)
        AjudaComptes.OmplirDsPlCompte(TxtCompteMax.Text, Me.TxtDescComp2.Text)
        AjudaComptes.ShowDialog()
        If Not DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
            TxtCompteMax.Text = DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
            Try
                TxtDescComp2.Text = DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
            Catch ex As Exception

            End Try

        End If
        AjudesPetites.Valors.natejarVars()
    End Sub

    ''' <summary>
    ''' Without a lower account, the reconciliation opens with just the connection; otherwise both
    ''' account codes are passed with their spaces removed.
    ''' </summary>
    Private Sub BTConciliar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTConciliar.Click
        Dim Concilia As ConciliacioCompte
        If TxtCompteMin.Text.Replace(" ", "") = "" Then
            Concilia = New ConciliacioCompte(con)
        Else
            Concilia = New ConciliacioCompte(con, TxtCompteMin.Text.Replace(" ", ""), TxtCompteMax.Text.Replace(" ", ""))
        End If
        Concilia.Show()
    End Sub
End Class
