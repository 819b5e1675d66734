' Handles part of the accounting-entry form: recomputing the IGI amount of an editable grid row,
' opening the payments and collections windows, checking for draft operations, validating the
' entry date, and colouring rows in the viewer grid. The IGI routines set proposantImport to True
' while they write cells and back to False afterwards. Both payment windows call ini(0) when they
' report that their work is done. Database access goes through the shared con connection and is
' scoped by the current company and fiscal year held in GV.
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Imports DataSetGeneral
Imports GlobalVars
Imports ClassesBd.UtilitatsBD
Imports Infragistics.Win.UltraWinGrid
Imports Log

Partial Public Class EntradaDades
    Inherits System.Windows.Forms.Form

    Public Delegate Sub Graella(ByVal txtSql As String)

    ''' <summary>
    ''' Sets the row's Debit to the IGI amount, taken as a percentage of the base returned by
    ''' getImportAnterior, and stores that base in BaseImponible. For example, a base of 200 at
    ''' IGIValor 4.5 gives Debit 9.00 and BaseImponible 200.00. An index beyond the last row makes
    ''' it return without changes, and a null IGIValor leaves the cells as they are.
    ''' </summary>
    Private Sub revisaDebitImportIGI(ByVal idx As Integer)
        If DGVEditable.Rows.Count - 1 < idx Then Exit Sub
        proposantImport = True

        Dim impIGI As Decimal
        Dim base As Decimal
        If Not DGVEditable.Rows(idx).Cells("IGIValor").Value Is DBNull.Value Then
            If DGVEditable.Rows(idx).Cells("IGIValor").Value <> Nothing Or DGVEditable.Rows(idx).Cells("IGIValor").Value <> 0 Then
                base = getImportAnterior(idx, "Debit")
                impIGI = base * DGVEditable.Rows(idx).Cells("IGIValor").Value / 100
                DGVEditable.Rows(idx).Cells("Debit").Value = impIGI.ToString("N2")
                DGVEditable.Rows(idx).Cells("BaseImponible").Value = base.ToString("N2")
            End If
        End If
        proposantImport = False
    End Sub

    ''' <summary>
    ''' Credit-side twin of revisaDebitImportIGI: same formula and same guards, but the base comes
    ''' from getImportAnterior with "Credit" and the result goes to the Credit cell.
    ''' </summary>
    Private Sub revisaCreditImportIGI(ByVal idx As Integer)
        If DGVEditable.Rows.Count - 1 < idx Then Exit Sub
        proposantImport = True

        Dim impIGI As Decimal
        Dim base As Decimal
        If Not DGVEditable.Rows(idx).Cells("IGIValor").Value Is DBNull.Value Then
            If DGVEditable.Rows(idx).Cells("IGIValor").Value <> Nothing Or DGVEditable.Rows(idx).Cells("IGIValor").Value <> 0 Then
                base = getImportAnterior(idx, "Credit")
                impIGI = base * DGVEditable.Rows(idx).Cells("IGIValor").Value / 100
                DGVEditable.Rows(idx).Cells("Credit").Value = impIGI.ToString("N2")
                DGVEditable.Rows(idx).Cells("BaseImponible").Value = base.ToString("N2")
            End If
        End If
        proposantImport = False
    End Sub


    Private Sub DGVEditable_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVEditable.Leave
        infoIGI(False, 0)
    End Sub

    Private Sub bCobraments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bCobraments.Click
        ' A new window is created on every click, and assigning it to the field makes its
        ' completion event reach the handler below.
        fCobraments = New frmPagCobr(con)
        fCobraments.inicialitza(frmPagCobr.eTipus.cobrament)
        fCobraments.Show(Me)
    End Sub

    Private Sub bPagaments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bPagaments.Click
        fPagaments = New frmPagCobr(con)
        fPagaments.inicialitza(frmPagCobr.eTipus.pagament)
        fPagaments.Show(Me)
    End Sub

    Private Sub fCobraments_onCobramentFet() Handles fCobraments.onCobramentFet
        ' Reloads the form through ini(0) once the collections window reports a completed
        ' collection.
        ini(0)
    End Sub

    Private Sub fPagaments_onPagamentFet() Handles fPagaments.onPagamentFet
        ini(0)
    End Sub

    ''' <summary>
    ''' Returns True when at least one operation in the current company and fiscal year is still in
    ''' 'Esborrany' state. Because of limit 1, only the existence of such an operation matters. An
    ''' empty result, a null value or any exception all give False.
    ''' </summary>
    Private Function operacionPendents() As Boolean

        Dim txtsql As String = "Select operacio From major Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici and EstatOperacio = 'Esborrany' limit 1"
        Dim cmd As New MySqlCommand(txtsql, con.myCon)
        cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        cmd.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)

        Try
            Dim OperacInca As Object = cmd.ExecuteScalar
            If OperacInca Is DBNull.Value Then Return False
            If OperacInca Is Nothing Then Return False

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' While flagTanca is set, no checks run. Otherwise a date inside the closed period is rejected
    ''' first, but only while DtFecha is enabled. Then, unless dtDesp is set, a date outside the
    ''' fiscal year is rejected. Setting e.Cancel keeps focus on the date picker.
    ''' </summary>
    Private Sub DtFecha_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DtFecha.Validating

        If flagTanca Then Exit Sub
        If DtFecha.Enabled Then
            Dim avis As Boolean
            avis = BlocFila(DtFecha.Value)
            If avis Then
                MsgBox("La data seleccionada està dins del període tancat")
                e.Cancel = True
                Exit Sub
            End If
        End If

        If Not dtDesp Then 'No canviem la data

            If Not comprovarExercici(DtFecha.Value.ToString("dd/MM/yyyy")) Then
                MsgBox("La data seleccionada està fora del exercici")
                e.Cancel = True
                Exit Sub
            Else
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Reloads every file record for the company and fiscal year, collects their Operacio values,
    ''' and paints each DGVisor row LightCyan when its OperacioInca is among them. A MySqlException
    ''' is caught silently, so the rows are left unpainted.
    ''' </summary>
    Private Sub paintRowWithFitxers()
        Dim OperacInca As Object
        Dim keys As New List(Of String)({})
        Try
            dsAllFitx.FitxersOperacions.Clear()
            DtAllFitx = New MySqlDataAdapter("Select * From fitxersoperacions Where NomExercici=@NomExercici And IdEmpresa=@IdEmpresa", con.myCon)
            DtAllFitx.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            DtAllFitx.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            Dim Nreg As Integer
            Nreg = DtAllFitx.Fill(dsAllFitx, "FitxersOperacions")
            If Nreg > 0 Then
                If dsAllFitx.FitxersOperacions.Count > 0 Then
                    For i As Integer = 0 To dsAllFitx.FitxersOperacions.Count - 1
                        OperacInca = dsAllFitx.FitxersOperacions.Rows(i).Item("Operacio")
                        keys.Add(OperacInca)
                    Next
                End If
                If keys.Count > 0 Then
                    For i As Integer = 0 To DGVisor.Rows.Count - 1
                        OperacInca = DGVisor.Rows(i).Cells("OperacioInca").Value
                        If keys.Contains(OperacInca) Then
                            DGVisor.Rows(i).DefaultCellStyle.BackColor = Color.LightCyan
                        End If
                    Next
                End If
            End If

        Catch myEx As MySqlException

        End Try
    End Sub

    ''' <summary>
    ''' Paints PowderBlue each viewer row whose fifth column (index 4) contains the text "Tancament
    ''' any".
    ''' </summary>
    Private Sub paintRowTancament()
        For i As Integer = 0 To DGVisor.Rows.Count - 1
            If DGVisor.Rows(i).Cells(4).Value.ToString.Contains("Tancament any") Then
                DGVisor.Rows(i).DefaultCellStyle.BackColor = Color.PowderBlue
            End If
        Next
    End Sub
End Class
