' Supports the ledger entry form. It computes running balances for the listing table, loads and
' saves file attachments for the current operation number, and queries the major table for the
' highest or an existing operation number. The major queries filter by GV.GVIdEmpresa and
' GV.GVNomExercici and reuse the shared adapter field DTM, so each query replaces the previous
' adapter. TxtOp.Text is the shared key: attachments, duplication and read-only state all depend
' on it. verificaReadOnly sets TxtOp.ReadOnly, which CanviMonedaCombos checks before it fills the
' currency combos.
Imports Infragistics.Win.UltraWinGrid
Imports ClassesBd
Imports GlobalVars
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Printing.PrinterSettings
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.Data.SqlTypes
Imports Ajudes.ArxiuAjuda

Partial Public Class EntradaDades
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a running balance in each row's Saldo, stored as an N2-formatted string. For example,
    ''' with saldoAnteriorLlistats "100", row 0 with Debit 50 gets "150.00", and a next row with
    ''' Credit 30 gets "120.00".
    ''' </summary>
    Private Sub calculsaldo()
        Dim i As Integer = 0

        ' Rows must be processed in index order, because every row after the first reads the Saldo
        ' already written into row i - 1.
        For i = 0 To DsInca.Llibre.Rows.Count - 1
            ' Zero amounts are turned into DBNull, so a zero counts the same as an empty amount.
            ' Conversion errors are ignored and leave the value as it was.
            Try
                If Not DsInca.Llibre(i)("Debit") Is DBNull.Value Then
                    If DsInca.Llibre(i)("Debit") = 0 Then DsInca.Llibre(i)("Debit") = DBNull.Value
                End If
            Catch ex As Exception

            End Try
            Try
                If Not DsInca.Llibre(i)("Credit") Is DBNull.Value Then
                    If DsInca.Llibre(i)("credit") = 0 Then DsInca.Llibre(i)("Credit") = DBNull.Value
                End If
            Catch ex As Exception

            End Try

            ' The first row starts from its own Debit minus Credit, with a missing side treated as
            ' zero. The opening balance is then added on the next step.
            If i = 0 Then
                If Not DsInca.Llibre(i)("Debit") Is DBNull.Value Then
                    If Not DsInca.Llibre(i)("Credit") Is DBNull.Value Then
                        If DsInca.Llibre(i)("Credit") = 0 Then

                            DsInca.Llibre(i)("Saldo") = CDec(DsInca.Llibre(i)("Debit")).ToString("N2")
                        Else

                            DsInca.Llibre(i)("Saldo") = CDec(DsInca.Llibre(i)("Debit") - DsInca.Llibre(i)("Credit")).ToString("N2")
                        End If
                    Else

                        DsInca.Llibre(i)("Saldo") = CDec(DsInca.Llibre(i)("Debit")).ToString("N2")
                    End If
                Else
                    If Not DsInca.Llibre(i)("Credit") Is DBNull.Value Then
                        If DsInca.Llibre(i)("Credit") = 0 Then
                            DsInca.Llibre(i)("Saldo") = 0
                        Else

                            DsInca.Llibre(i)("Saldo") = CDec(-DsInca.Llibre(i)("Credit")).ToString("N2")
                        End If
                    Else
                        DsInca.Llibre(i)("Saldo") = 0
                    End If
                End If
                ' Adds the carried-over balance only once, to the first row. Every later row
                ' inherits it through the previous row's Saldo.
                DsInca.Llibre(i)("Saldo") = CDec(Double.Parse(DsInca.Llibre(i)("Saldo")) + Double.Parse(saldoAnteriorLlistats)).ToString("N2")

            Else
                ' Every later row is previous Saldo + Debit - Credit, and each missing side adds
                ' nothing.
                If Not DsInca.Llibre(i)("Debit") Is DBNull.Value Then
                    If Not DsInca.Llibre(i)("Credit") Is DBNull.Value Then
                        If DsInca.Llibre(i)("Credit") = 0 Then
                            DsInca.Llibre(i)("Saldo") = CDec(DsInca.Llibre(i - 1)("Saldo") + DsInca.Llibre(i)("Debit")).ToString("N2")
                        Else
                            DsInca.Llibre(i)("Saldo") = CDec(DsInca.Llibre(i - 1)("Saldo") + (DsInca.Llibre(i)("Debit") - DsInca.Llibre(i)("Credit"))).ToString("N2")
                        End If
                    Else
                        DsInca.Llibre(i)("Saldo") = (CDec(DsInca.Llibre(i - 1)("Saldo")) + CDec(DsInca.Llibre(i)("Debit"))).ToString("N2")
                    End If

                Else
                    If Not DsInca.Llibre(i)("Credit") Is DBNull.Value Then
                        If DsInca.Llibre(i)("Credit") = 0 Then
                            DsInca.Llibre(i)("Saldo") = CDec(DsInca.Llibre(i - 1)("Saldo") + 0).ToString("N2")
                        Else
                            DsInca.Llibre(i)("Saldo") = CDec(DsInca.Llibre(i - 1)("Saldo") + (-DsInca.Llibre(i)("Credit"))).ToString("N2")
                        End If
                    Else
                        DsInca.Llibre(i)("Saldo") = CDec(DsInca.Llibre(i - 1)("Saldo") + 0).ToString("N2")

                    End If
                End If

            End If
        Next
    End Sub

    ''' <summary>
    ''' Replaces the Exercicis table with the result of the given SQL and returns True only if at
    ''' least one row came back. After a MySQL error it shows a message and returns the default
    ''' False.
    ''' </summary>
    Private Function omplirDsExercicis(ByVal SqlExer As String) As Boolean

        DsExer.Exercicis.Clear()

        Try
            dtExer = New MySql.Data.MySqlClient.MySqlDataAdapter(SqlExer, con.myCon)

            If dtExer.Fill(DsExer, "Exercicis") > 0 Then

                Return True
            Else
                Return False
            End If
        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox("Error MySQL: " & ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Reloads the attachments of the operation in TxtOp for the current company and exercise. It
    ''' leaves DtFitx and its command builder ready for guardarFitxer to save new rows.
    ''' </summary>
    Private Sub omplirFitxers()

        Try
            dsFitx.FitxersOperacions.Clear()

            DtFitx = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From fitxersoperacions Where NomExercici=@NomExercici And IdEmpresa=@IdEmpresa And Operacio=@Operacio", con.myCon)
            DtFitx.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            DtFitx.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            DtFitx.SelectCommand.Parameters.AddWithValue("@Operacio", TxtOp.Text)
            cbFitx = New MySql.Data.MySqlClient.MySqlCommandBuilder(DtFitx)
            cbFitx.SetAllValues = False

            ' The attachment label, combo and delete button are shown only when the operation has
            ' at least one file. Otherwise they are hidden.
            If DtFitx.Fill(dsFitx, "FitxersOperacions") > 0 Then
                LFitx.Visible = True
                CbFitxAd.Visible = True
                BtBorrarFitxerAdjunt.Visible = True

                CbFitxAd.DataSource = dsFitx.Tables("FitxersOperacions")
                CbFitxAd.DisplayMember = "NomFitxer"
                CbFitxAd.ValueMember = "id"

            Else
                LFitx.Visible = False
                CbFitxAd.Visible = False
                BtBorrarFitxerAdjunt.Visible = False
            End If

        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox("Error al carregar els fitxers de la operació actual, motiu:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies a chosen file into the FitxersAdjunts folder under the application directory and
    ''' records it as an attachment of the current operation. DtFitx must already have been set up
    ''' by omplirFitxers.
    ''' </summary>
    Private Sub guardarFitxer()
        Dim nmfitxer As String = ""

        Dim tipActual As System.DateTime
        tipActual = Now

        ' The current tick count prefixes the stored file name, so two attachments with the same
        ' original name do not overwrite each other.
        Dim Ticks As Long = tipActual.Ticks

        Try

            If OFDFitxerAdj.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                ' Keeps only the part after the last backslash. For example, C:\docs\fac.pdf gives
                ' fac.pdf.
                nmfitxer = OFDFitxerAdj.FileName.Substring(OFDFitxerAdj.FileName.LastIndexOf("\") + 1)

                ' Copy errors go to the outer handler, so no row is added for a file that was not
                ' copied.
                Try

                    If Not My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\FitxersAdjunts") Then
                        My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\FitxersAdjunts")
                    End If

                    My.Computer.FileSystem.CopyFile(OFDFitxerAdj.FileName, My.Application.Info.DirectoryPath & "\FitxersAdjunts\" & Ticks & "_" & nmfitxer)

                Catch ex As Exception
                    Throw
                End Try

                ' The id is passed as Nothing, and the row stores the operation, the original
                ' name, the full copied path, the company and the exercise.
                dsFitx.FitxersOperacions.Rows.Add(Nothing, TxtOp.Text, nmfitxer, My.Application.Info.DirectoryPath & "\FitxersAdjunts\" & Ticks & "_" & nmfitxer, GV.GVIdEmpresa, GV.GVNomExercici).EndEdit()
                If dsFitx.HasChanges Then
                    DtFitx.Update(dsFitx, "FitxersOperacions")
                    dsFitx.HasChanges()
                End If

                ' The combo is rebound so that the new file appears, and the attachment controls
                ' are shown even if the operation had none before.
                CbFitxAd.DataSource = dsFitx.Tables("FitxersOperacions")
                CbFitxAd.DisplayMember = "NomFitxer"
                CbFitxAd.ValueMember = "id"

                LFitx.Visible = True
                CbFitxAd.Visible = True
                BtBorrarFitxerAdjunt.Visible = True


            End If

        Catch ex As Exception
            MsgBox("Error al guardar l'arxiu: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the attachment whose id is valId, using the program associated with the file type,
    ''' after the user confirms. Nothing happens while the attachment combo is hidden.
    ''' </summary>
    Private Sub ObrirFitxerSel(ByVal valId As Integer)

        Dim rest As Integer = 0

        If CbFitxAd.Visible Then
            rest = MsgBox("Obrir el fitxer seleccionat?", MsgBoxStyle.YesNo)
            If rest = MsgBoxResult.Yes Then
                ' The id is looked up in the locally loaded attachment table, so only files loaded
                ' by omplirFitxers or added by guardarFitxer can be opened.
                If dsFitx.FitxersOperacions.Select("id=" & valId, "").Length > 0 Then
                    Try

                        Process.Start(dsFitx.FitxersOperacions.Select("id=" & valId, "")(0)("RutaFitxer"), "")
                    Catch ex As Exception

                        ' Any failure to start the file, such as a moved file or no associated
                        ' program, ends here with guidance and the folder path.
                        MsgBox("Fitxer adjunt no trobat" & vbCrLf & "1. Revisar ruta del fitxer" & vbCrLf _
                                & "2. Revisar si el fitxer ha estat eliminat" & vbCrLf & "3. Revisar si hi ha alguna aplicació adequada per obrir el fitxer" _
                                & vbCrLf & "Els fitxers adjunts es poden trobar dins de la carpeta " & My.Application.Info.DirectoryPath & "\FitxersAdjunts")
                        Exit Sub

                    End Try
                End If
            End If

        End If


    End Sub

    ''' <summary>
    ''' Empties and hides the pending viewer grid, hides its action buttons, restores the Pendents
    ''' button to its normal size and re-enables the editing toolbar.
    ''' </summary>
    Private Sub tancarVisorPendents()

        If DGVisor.RowCount > 0 Then
            Try

                DGVisor.Rows.Clear()
            Catch ex As Exception

            End Try
        End If

        BtPendents.Text = "&Pendents"
        DGVisor.Visible = False
        BtVisualitzar.Visible = False
        BtImprimir.Visible = False
        BtExportar.Visible = False
        BtPendents.Height = 26


        TBTGuardar.Enabled = True
        TBTNou.Enabled = True
        TBTBorrar.Enabled = True
        TBTAdjuntarArxiu.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets the two currency combos from the lines of the loaded operation. The first line's
    ''' currency goes to the primary combo, and a different currency found in a later line goes to
    ''' the second combo. For example, line currencies 1, 1, 3 give 1 and 3.
    ''' </summary>
    Private Sub CanviMonedaCombos()

        Dim monCB(2) As Long
        Dim ValorCB(2) As Decimal
        Dim n As Integer = 0

        ' Runs only when TxtOp is editable, which verificaReadOnly sets when the operation already
        ' exists, and only when there are lines to read.
        If TxtOp.ReadOnly = False And DsMajorEdit.LlibreMajor.Rows.Count > 0 Then


            Try
                monCB(0) = DsMajorEdit.LlibreMajor.Rows(0)("Moneda")
                ValorCB(0) = DsMajorEdit.LlibreMajor.Rows(0)("canvi")
            Catch ex As Exception
                monCB(0) = 0
                ValorCB(0) = 1
            End Try
            ' If several lines differ from the first currency, the last one found wins.
            For n = 0 To DsMajorEdit.LlibreMajor.Rows.Count - 1
                Try
                    If DsMajorEdit.LlibreMajor.Rows(n)("Moneda") <> monCB(0) Then
                        monCB(1) = DsMajorEdit.LlibreMajor.Rows(n)("Moneda")
                        ValorCB(1) = DsMajorEdit.LlibreMajor.Rows(n)("Canvi")

                    End If
                Catch ex As Exception
                    monCB(1) = 1
                    ValorCB(1) = 1
                End Try
            Next

            ' A zero currency code leaves that combo and its exchange-rate box unchanged.
            If monCB(0) <> 0 Then
                CbDivisa.SelectedValue = monCB(0)
                TxtValor.Text = ValorCB(0)
            End If
            If monCB(1) <> 0 Then
                CBDivB.SelectedValue = monCB(1)
                TxtValorB.Text = ValorCB(1)
            End If

        End If
    End Sub


    ''' <summary>
    ''' Operation 0 may be used only by users of level 2 or 3. Any other number is allowed. If TxtOp
    ''' cannot be compared as a number, the exception lets the operation through.
    ''' </summary>
    Private Function VerificarOp0() As Boolean

        Dim APermitir As Boolean = False
        Try

            If TxtOp.Text = 0 Then
                Select Case GetNvlUsr()
                    Case 1
                        APermitir = False
                    Case 2
                        APermitir = True
                    Case 3
                        APermitir = True
                    Case Else
                        APermitir = False
                End Select

            Else
                APermitir = True
            End If
        Catch ex As Exception
            APermitir = True
        End Try
        Return APermitir
    End Function

    ''' <summary>
    ''' Opens the duplication dialog positioned just below the editable grid, then loads the
    ''' resulting operation.
    ''' </summary>
    Private Sub obrirDuplicacio()

        Dim hc_cursor As Object = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        Dim Oper As String = ""

        ' The current number is passed only if it is not above the highest saved operation.
        ' Otherwise an empty string is passed.
        If TxtOp.Text <= getMaxOper() Then
            Oper = TxtOp.Text
        End If
        ' Reuses the existing dialog. If that fails, for example because it was closed and
        ' disposed, a new one is created with the same arguments.
        Try
            Duplicacio.Hide()
            Duplicacio.ShowDialog(con, Oper, GetNomUsr(), Top + DGVEditable.Top + DGVEditable.Size.Height, Left + DGVEditable.Size.Width / 2)

        Catch ex As Exception

            Duplicacio = New DuplicarOpers(con, Oper, GetNomUsr(), Top + DGVEditable.Top + DGVEditable.Size.Height, Left + DGVEditable.Size.Width / 2)
            Duplicacio.ShowDialog()

        End Try

        If Duplicacio.DialogResult = Windows.Forms.DialogResult.OK Then
            ' A result of 0 starts a new empty operation. Any other number is loaded and becomes
            ' the current operation.
            If Duplicacio.lastOperacioDup = 0 Then
                novaOperacio()
            Else
                TxtOp.Text = Duplicacio.lastOperacioDup

                carregaOperacio(Duplicacio.lastOperacioDup)

                TxtOp.ForeColor = Color.FromArgb(0, 0, 192, 0)
                TxtOp.Refresh()
            End If

        End If

        Cursor.Current = hc_cursor
    End Sub

    ''' <summary>
    ''' Shows the existing calculator window, or creates a new one if it can no longer be shown.
    ''' </summary>
    Private Sub obrirCalc()

        Try
            Calculadora.Hide()
            Calculadora.Show()
        Catch ex As Exception
            Calculadora = New DiariMajor.Calculadora(Me)
            Calculadora.Show()
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the viewer grid. While it is visible, saving, new, undo, delete and attach are
    ''' disabled. Closing it restores them and refreshes the IGI summary.
    ''' </summary>
    Private Sub BTTornaGraella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTornaGraella.Click

        If Not DGVisor.Visible Then
            DGVisor.Visible = True
            ' The cost-centre column is shown only when cost centres are enabled, and the currency
            ' column only in multi-currency mode.
            DGVisor.Columns.Item("CentreCostDataGridViewTextBoxColumn").Visible = getEstatCC()
            If GetIsMultiMoneda() Then
                DGVisor.Columns.Item("MonedaDataGridViewTextBoxColumn").Visible = True

            Else
                DGVisor.Columns.Item("MonedaDataGridViewTextBoxColumn").Visible = False
            End If
            infoIGI(False, 0)
            DGVisor.Focus()


            TBTGuardar.Enabled = False
            TBTNou.Enabled = False
            TBTDesfer.Enabled = False
            TBTBorrar.Enabled = False
            TBTAdjuntarArxiu.Enabled = False
            BTTornaGraella.Text = "Tancar &Graella"
            BTTornaGraella.Height = 56


        Else
            DGVisor.Visible = False
            DGVEditable.Focus()
            TBTGuardar.Enabled = True
            TBTNou.Enabled = True
            TBTDesfer.Enabled = True
            TBTBorrar.Enabled = True
            TBTAdjuntarArxiu.Enabled = True
            BTTornaGraella.Text = "&Graella"
            BTTornaGraella.Height = 26
            mostraResumIGI()
        End If
    End Sub

    ''' <summary>
    ''' Returns the highest operation number in major for the current company and exercise. IfNull
    ''' makes an empty exercise return 0, and any error also leaves 0.
    ''' </summary>
    Private Function getMaxOper() As Integer
        Dim sqlaux As String
        Dim auxDS As New DsAux
        Dim r As Integer = 0

        sqlaux = "Select IfNull(Max(Operacio),0) as Valor From major Where IdEmpresa=@IdEmpresa and NomExercici=@NomExercici"

        Try
            DTM = New MySql.Data.MySqlClient.MySqlDataAdapter(sqlaux, con.myCon)
            DTM.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            DTM.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            DTM.Fill(auxDS, "Aux1")

            r = CInt(auxDS.Aux1.Rows(0)("Valor"))

        Catch ex As MySql.Data.MySqlClient.MySqlException

        Catch ex As Exception

        End Try

        Return r

    End Function

    ''' <summary>
    ''' Returns True when at least one major row has this operation number. After a query error the
    ''' count stays 0, so the result is False.
    ''' </summary>
    Private Function operExisteix(ByVal oper As String) As Boolean
        Dim sqlaux As String
        Dim auxDS As New DsAux
        Dim r As Integer
        Dim resp As Boolean = False

        sqlaux = "Select count(Operacio) as Valor From major Where IdEmpresa=@IdEmpresa and NomExercici=@NomExercici and Operacio=@Operacio"

        Try
            DTM = New MySql.Data.MySqlClient.MySqlDataAdapter(sqlaux, con.myCon)
            DTM.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            DTM.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            DTM.SelectCommand.Parameters.AddWithValue("@Operacio", oper)
            DTM.Fill(auxDS, "Aux1")

            r = CInt(auxDS.Aux1.Rows(0)("Valor"))
        Catch ex As MySql.Data.MySqlClient.MySqlException

        Catch ex As Exception

        End Try

        If r > 0 Then

            resp = True

        End If

        Return resp

    End Function

    ''' <summary>
    ''' Makes TxtOp editable when its operation already exists in major and read-only when it does
    ''' not. After a query error, ReadOnly keeps its previous value.
    ''' </summary>
    Private Sub verificaReadOnly()
        Dim sqlaux As String
        Dim auxDS As New DsAux
        Dim r As Integer = 0

        sqlaux = "Select count(Operacio) as Valor From major Where IdEmpresa=@IdEmpresa and NomExercici=@NomExercici and Operacio=@Operacio"

        Try
            DTM = New MySql.Data.MySqlClient.MySqlDataAdapter(sqlaux, con.myCon)
            DTM.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
            DTM.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
            DTM.SelectCommand.Parameters.AddWithValue("@Operacio", TxtOp.Text)
            DTM.Fill(auxDS, "Aux1")

            r = CInt(auxDS.Aux1.Rows(0)("Valor"))

            If r > 0 Then
                TxtOp.ReadOnly = False

            Else
                TxtOp.ReadOnly = True

            End If

        Catch ex As MySql.Data.MySqlClient.MySqlException

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TBTDuplicar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBTDuplicar.Click

        obrirDuplicacio()

    End Sub

    Private Sub btnDuplicar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicar.Click
        obrirDuplicacio()
    End Sub

    ''' <summary>
    ''' Double-clicking an account cell opens that account in the chart of accounts, unless teFills
    ''' returns True for its value. Errors are ignored.
    ''' </summary>
    Private Sub DGVEditable_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles DGVEditable.DoubleClickCell

        Try

            If e.Cell.Column.Key = "Compte" Then

                If e.Cell.Row.Index >= 0 And Not teFills(e.Cell.Value) Then
                    Dim form As New Fitxers.PlaComptes(con, e.Cell.Value, True)
                    form.StartPosition = FormStartPosition.CenterParent


                    form.ShowDialog()

                End If
            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Returns the value of the given column in the row above Idx. The first row, or an empty cell,
    ''' gives 0. For example, Idx 3 reads row 2.
    ''' </summary>
    Private Function getImportAnterior(ByVal Idx As Integer, ByVal columna As String) As Decimal
        Dim result As Decimal = 0
        If Idx > 0 Then
            If Not DGVEditable.Rows(Idx - 1).Cells(columna).Value Is DBNull.Value Then
                result = DGVEditable.Rows(Idx - 1).Cells(columna).Value
            End If
        End If
        Return result
    End Function

End Class
