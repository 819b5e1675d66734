Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports GlobalVars

Partial Public Class frmPagCobr
    Inherits System.Windows.Forms.Form

    Public Enum eTipus
        cobrament
        pagament
    End Enum

    Public Enum eSeleccio
        tots
        cap
        invertir
    End Enum

    Public Delegate Sub onCobramentFetEventHandler()
    Public Delegate Sub onPagamentFetEventHandler()

    ''' <summary>
    ''' Index of the first ticked due date, 0 when none is ticked.
    ''' </summary>
    Private Function CercaFilaSeleccionada() As Integer
        For Each Row As DataGridViewRow In gVenciments.Rows
            If CBool(dValue(Row.Cells("Seleccio"))) Then Return Row.Index
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Only a combined operation takes the concept typed here; separate ones write their own.
    ''' </summary>
    Private Sub ajuntaPagamentsCobraments(ByVal ajuntar As Boolean)
        txtConcepte.Enabled = ajuntar
        lConcepte.Enabled = ajuntar
    End Sub

    Private Function sValue(ByVal cell As DataGridViewCell) As String
        If cell.Value Is Nothing OrElse cell.Value Is DBNull.Value Then Return ""
        Return CStr(cell.Value)
    End Function

    Private Function dValue(ByVal cell As DataGridViewCell) As Double
        If cell.Value Is Nothing OrElse cell.Value Is DBNull.Value Then Return 0
        Return CDbl(cell.Value)
    End Function

    ''' <summary>
    ''' A paid or collected due date is removed from venciment. True when its row was deleted.
    ''' </summary>
    Private Function deleteVenciment(ByVal id As Integer) As Boolean
        Dim com As New MySqlCommand("Delete From venciment Where id=?id And IdEmpresa=?IdEmpresa", con.myCon)
        com.Parameters.AddWithValue("?id", id)
        com.Parameters.AddWithValue("?IdEmpresa", GV.GVIdEmpresa)
        Try
            Return com.ExecuteNonQuery() = 1
        Catch ex As MySqlException
            Return False
        End Try
    End Function

    Private Function isCompteValid(ByVal compte As String) As Boolean
        Return getDescCompte(compte, True) IsNot Nothing
    End Function

    ''' <summary>
    ''' Designacio of the account in the chart of the current company and exercise; "" (Nothing when
    ''' existeix is asked) when the account is not there.
    ''' </summary>
    Private Function getDescCompte(ByVal compte As String, Optional ByVal existeix As Boolean = False) As String
        Dim com As New MySqlCommand("Select Designacio From placompte Where IdEmpresa=?IdEmpresa And NomExercici=?NomExercici And Compte=?Compte", con.myCon)
        com.Parameters.AddWithValue("?IdEmpresa", GV.GVIdEmpresa)
        com.Parameters.AddWithValue("?NomExercici", GV.GVNomExercici)
        com.Parameters.AddWithValue("?Compte", compte)
        Try
            Dim ob As Object = com.ExecuteScalar()
            If ob Is Nothing Then Return If(existeix, Nothing, "")
            If ob Is DBNull.Value Then Return ""
            Return CStr(ob)
        Catch ex As Exception
            Return If(existeix, Nothing, "")
        End Try
    End Function

    Private Sub chAjuntar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chAjuntar.CheckedChanged
        ajuntaPagamentsCobraments(chAjuntar.Checked)
    End Sub

    Private Sub CBSeleccionarTot_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBSeleccionarTot.CheckedChanged
        If Not seleccionantTots AndAlso CBSeleccionarTot.Focused Then seleccionar(If(CBSeleccionarTot.Checked, eSeleccio.tots, eSeleccio.cap))
    End Sub

    ''' <summary>
    ''' Ticking or unticking one due date adds it to or takes it out of the totals.
    ''' </summary>
    Private Sub gVenciments_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gVenciments.CellContentClick
        If e.RowIndex < 0 OrElse gVenciments.Columns(e.ColumnIndex).Name <> "Seleccio" Then Exit Sub
        gVenciments.CommitEdit(DataGridViewDataErrorContexts.Commit)
        Dim fila As DataGridViewRow = gVenciments.Rows(e.RowIndex)
        If CBool(dValue(fila.Cells("Seleccio"))) Then
            importVenciments += dValue(fila.Cells("Import"))
            numVencimentsSeleccionats += 1
        Else
            importVenciments -= dValue(fila.Cells("Import"))
            numVencimentsSeleccionats -= 1
        End If
        actualitzaTotals(True)
    End Sub

    Private Sub TbtNou_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbtNou.Click
        TxtCompte.Text = ""
        TxtDescCompte.Text = ""
        dtInici.Checked = False
        dtFi.Checked = False
        seleccionarVenciments()
    End Sub

    Private Sub ElimnarVenvimentToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ElimnarVenvimentToolStripMenuItem.Click
        If gVenciments.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("Vol eliminar el venciment seleccionat?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If deleteVenciment(CInt(gVenciments.CurrentRow.Cells("id").Value)) Then seleccionarVenciments()
        End If
    End Sub

    Private Sub BTExtracte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTExtracte.Click
        If gVenciments.CurrentRow Is Nothing Then Exit Sub
        Try
            Dim ext As New DiariMajor.Extractes(con, CInt(sValue(gVenciments.CurrentRow.Cells("compte"))), True, TXTSQLCanvi, TXTSQLCanviSaldo)
            ext.ShowDialog()
            ext.Dispose()
        Catch ex As InvalidCastException
            MsgBox("No es pot visualitzar aquest extracte perque el compte no esta definit correctament")
        End Try
    End Sub

    ''' <summary>
    ''' The extract hands back the query of its lines (its Modificar button): they open in the viewer.
    ''' </summary>
    Private Sub TXTSQLCanvi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXTSQLCanvi.TextChanged
        If TXTSQLCanvi.Text <> "" Then
            Dim visor As New VisorExtractes(con, TXTSQLCanvi.Text)
            visor.Show()
        End If
    End Sub

    ''' <summary>
    ''' The toolbar came from the transfers form, and so did its help, "Ajuda transferències".
    ''' </summary>
    Private Sub BTREfAjuda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTREfAjuda.Click
        Dim ajuda As New AjudaRef.ReferenciaAplicacio("Transferencies.rtf")
        ajuda.ShowDialog()
    End Sub

    ''' <summary>
    ''' The charges total can be typed over; the IGI and the bank line follow it.
    ''' </summary>
    Private Sub txtDebitDespeses_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDebitDespeses.Validated
        Dim valor As Decimal
        If Decimal.TryParse(txtDebitDespeses.Text, valor) Then
            importDespeses = Math.Round(valor, 2)
            actualitzaTotals(False)
        End If
    End Sub

    ''' <summary>
    ''' The charge of each due date can be typed over too; the totals follow it.
    ''' </summary>
    Private Sub txtDespeses_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDespeses.Validated
        Dim valor As Decimal
        If Decimal.TryParse(txtDespeses.Text, valor) AndAlso valor <> importDespesesUnitaria Then
            importDespesesUnitaria = valor
            If aplicaIGI Then importIGIUnitari = Decimal.Round(importDespesesUnitaria * IGIBanc / 100, 2)
            actualitzaTotals(True)
        End If
    End Sub

    ''' <summary>
    ''' The due dates are selected as the screen shows, and again as a date of the filter is left.
    ''' </summary>
    Private Sub frmPagCobr_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown, dtInici.LostFocus, dtFi.LostFocus
        seleccionarVenciments()
    End Sub

    Private Sub TxtCompte_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCompte.LostFocus
        If TxtCompte.Text.Trim <> "" Then TxtDescCompte.Text = getDescCompte(TxtCompte.Text.Trim)
    End Sub

    Private Sub despeses_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDebitDespeses.GotFocus, txtDespeses.GotFocus
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub despeses_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDebitDespeses.LostFocus, txtDespeses.LostFocus
        Dim valor As Decimal
        If Decimal.TryParse(CType(sender, TextBox).Text, valor) Then CType(sender, TextBox).Text = Format(valor, "#,##0.00")
    End Sub

    Private Sub txtDebitDespeses_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDebitDespeses.KeyPress, txtDespeses.KeyPress
        If e.KeyChar = "." Then e.KeyChar = ","
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "," Then e.KeyChar = ""
    End Sub
End Class
