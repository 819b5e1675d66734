Imports GlobalVars
Imports System.Threading.Thread
Imports System.Data.OleDb
Imports Logs.Log
Imports ClassesBd

Imports DataSetGeneral.DataSetGeneral
Imports DataSetGeneral.DatasetGral
Imports DataSetGeneral.DatasetGral.AmortitzacionsDataTable
Imports DataSetGeneral.DatasetGral.PlaIntervencionsDataTable
Imports DataSetGeneral.DatasetGral.PlaEmpresaDataTable
Imports System.Globalization.CultureInfo

Partial Public Class Amortitzacions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the first row of DSAmortitzacions.Amortitzacions into the header controls. Each field
    ''' has its own Try, so a missing column, a DBNull or a value that cannot be converted leaves
    ''' only that control with its previous content, and the remaining fields are still read. With
    ''' an empty table every Rows(0) access throws, so no control changes.
    ''' </summary>
    Private Sub LlegirDades()

        Try
            Me.TxtCompteIm.Text = Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("CompteImmobilitzat")
        Catch ex As Exception
        End Try

        Try
            Me.TXTDescCompteIm.Text = Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("DescCompteImmobilitzat")
        Catch ex As Exception
        End Try

        Try
            Me.TXTCompte.Text = Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("CompteAmortitzacio")
        Catch ex As Exception
        End Try
        Try
            Me.TXTDescCompte.Text = Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("DescCompteAmortitzacio")
        Catch ex As Exception
        End Try

        Try
            Me.TXTDescriptiu.Text = Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("Descriptiu")
        Catch ex As Exception
        End Try
        Try
            ' CDec followed by "N2" gives two decimals with group separators in the current
            ' culture; for example 1234.5 shows as "1,234.50" under en-US. A DBNull value fails
            ' the conversion, and the text box keeps its old text.
            Me.TXTCuotaMensual.Text = CDec(Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("CuotaMensual")).ToString("N2")
        Catch ex As Exception
        End Try
        Try
            Me.TxtValor.Text = CDec(Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("Valor")).ToString("N2")
        Catch ex As Exception
        End Try
        Try
            Me.TxtValorCompra.Text = CDec(Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("ImportCompra")).ToString("N2")
        Catch ex As Exception
        End Try
        Try
            ' A DBNull date cannot be assigned to the picker's Value, so the exception is
            ' swallowed and the picker keeps whatever date it already showed.
            Me.DataInicial.Value = Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("dates")
        Catch ex As Exception
        End Try

        Try
            Me.DataFinal.Value = Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("DataMax")
        Catch ex As Exception
        End Try


        Try
            Me.DataCompra.Value = Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("DataCompra")
        Catch ex As Exception
        End Try
        Try
            Me.TXTNumeroMesos.Text = Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("QuantitatMesos")
        Catch ex As Exception
        End Try

        Try
            ' Only a stored value of 1 checks the box, and any other comparable value clears it.
            ' If reading or comparing the field throws, the checkbox keeps its current state.
            If Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("Parada") = 1 Then
                Me.cbxParada.Checked = True
            Else
                Me.cbxParada.Checked = False
            End If
        Catch ex As Exception

        End Try
        Try
            ' A null comment is skipped rather than written, so the text box keeps any earlier
            ' text instead of being blanked.
            If Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("Comentari") IsNot DBNull.Value Then
                Me.tbComentari.Text = Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("Comentari")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Maps the stored Periode and Tipus codes of the first row onto the selected index of CBTipus
    ''' and CBLineal. Codes 0 to 3 select the same index, and any other value selects index 0. Each
    ''' combo therefore needs at least four items; otherwise setting the index throws and that combo
    ''' is left unchanged.
    ''' </summary>
    Private Sub carregarCBTipus()

        If Me.DSAmortitzacions.Amortitzacions.Rows.Count > 0 Then

            Try
                ' For example, Periode 2 selects index 2, while Periode 7 falls to Case Else and
                ' selects index 0.
                Select Case Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("Periode")
                    Case Is = 0
                        Me.CBTipus.SelectedIndex = 0
                    Case Is = 1
                        Me.CBTipus.SelectedIndex = 1
                    Case Is = 2
                        Me.CBTipus.SelectedIndex = 2
                    Case Is = 3
                        Me.CBTipus.SelectedIndex = 3
                    Case Else
                        Me.CBTipus.SelectedIndex = 0
                End Select
            Catch ex As Exception
            End Try

            Try
                Select Case Me.DSAmortitzacions.Amortitzacions.Rows(0).Item("Tipus")
                    Case Is = 0
                        Me.CBLineal.SelectedIndex = 0
                    Case Is = 1
                        Me.CBLineal.SelectedIndex = 1
                    Case Is = 2
                        Me.CBLineal.SelectedIndex = 2
                    Case Is = 3
                        Me.CBLineal.SelectedIndex = 3
                    Case Else
                        Me.CBLineal.SelectedIndex = 0
                End Select
            Catch ex As Exception
            End Try


        End If

    End Sub


    ''' <summary>
    ''' The help dialog is modal. The chosen cost centre is read from the shared
    ''' AjudesPetites.Valors only after ShowDialog returns and is written to the active row's
    ''' CentreCost cell.
    ''' </summary>
    Public Sub ajudaCentreCost()

        Me.AjudaCC = New AjudesPetites.AjudaCentreCost(con)
        Me.AjudaCC.ShowDialog()
        If Me.UGAmortitzacions.ActiveRow IsNot Nothing Then
            Me.UGAmortitzacions.ActiveRow.Cells("CentreCost").Value = AjudesPetites.Valors.getCentreCost
        End If

        ' Clears the shared values after they have been read, so a later help dialog does not pick
        ' up this selection.
        AjudesPetites.Valors.natejarVars()

    End Sub

    Public Sub ajudaConcepte(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)

        If Me.UGAmortitzacions.ActiveRow IsNot Nothing Then
            ' Commits any pending edit in the active row before the dialog takes focus.
            Me.UGAmortitzacions.ActiveRow.Update()
        End If

        ' Lists only the concepts of the current exercise and company, taken from GlobalVars.GV.
        Dim AjudaC As New AjudesPetites.AjudaConceptes(Me.con, "Select * From concepte Where NomExercici='" + GlobalVars.GV.GVNomExercici + "' And idEmpresa=" + GlobalVars.GV.GVIdEmpresa.ToString)
        AjudaC.ShowDialog()
        If Me.UGAmortitzacions.ActiveRow IsNot Nothing Then
            Me.UGAmortitzacions.ActiveRow.Cells("Clau").Value = AjudesPetites.Valors.getCconcepte
            ' Activating Clau and then Concepte leaves Concepte as the active cell once the key
            ' has been filled in.
            Me.UGAmortitzacions.ActiveRow.Cells("Clau").Activated = True
            Me.UGAmortitzacions.ActiveRow.Cells("Concepte").Activated = True
        End If

        AjudesPetites.Valors.natejarVars()
    End Sub

    ''' <summary>
    ''' Builds a placompte query from what has been typed in the Compte cell and opens the account
    ''' help with it. The text comes from the stored cell value, or from the masked editor's text
    ''' when the value is DBNull or empty. If there is no active row, consulta stays empty and num
    ''' stays 0 when the dialog opens.
    ''' </summary>
    Public Sub ajudaCompte(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)

        Dim consulta As String = ""
        Dim txt As String = ""
        Dim num As Integer = 0


        If Me.UGAmortitzacions.ActiveRow IsNot Nothing Then
            Me.UGAmortitzacions.ActiveRow.Update()
            If Me.UGAmortitzacions.ActiveRow.Cells("Compte").Value IsNot DBNull.Value Then
                'Torno a canviar l'assignació del valor pk Alguns cops no ho feia bé
                Me.UGAmortitzacions.ActiveRow.Cells("Compte").Value = Me.UGAmortitzacions.ActiveRow.Cells("Compte").Value.ToString.Replace("_", "")
                If Me.UGAmortitzacions.ActiveRow.Cells("Compte").Value <> "" Then
                    Try
                        ' Mask placeholders ("_") and spaces are stripped to leave only digits.
                        ' For example, "57__" becomes "57", so num is 57 and the query matches
                        ' accounts whose first 2 characters are 57.
                        txt = Me.UGAmortitzacions.ActiveRow.Cells("Compte").Value.ToString.Replace(" ", "")
                        txt = txt.Replace("_", "").Replace(" ", "")
                        If Not String.IsNullOrEmpty(txt) Then
                            num = CInt(txt)
                            txt = ""
                        End If

                        consulta = "Select * From placompte Where NomExercici='" + GlobalVars.GV.GVNomExercici + "' And left(cast(Compte as char)," + CStr(Me.UGAmortitzacions.ActiveRow.Cells("Compte").Value.ToString.Length) + ")=" + num.ToString + " And IdEmpresa=" + GlobalVars.GV.GVIdEmpresa.ToString + " Order By Compte"
                    Catch ex As InvalidCastException
                        Exit Sub
                    Catch ex As OverflowException
                        Exit Sub
                    End Try

                Else 'Me.UGAmortitzacions.ActiveRow.Cells("Compte").Value <> ""
                    ' The value is an empty string here, so the text still showing in the masked
                    ' editor is used instead.
                    Try
                        If Not CType(Me.UGAmortitzacions.ActiveRow.Cells("Compte").EditorControl, Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit).Text = "" Then
                            txt = CType(Me.UGAmortitzacions.ActiveRow.Cells("Compte").EditorControl, Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit).Text.Replace("_", "").Replace(" ", "")
                            txt = txt.Replace(" ", "")
                            If Not String.IsNullOrEmpty(txt) Then
                                num = CInt(txt)
                            End If
                            consulta = "Select * From placompte Where NomExercici='" + GlobalVars.GV.GVNomExercici + "' And left(cast(Compte as char)," + CStr(txt.Length) + ")=" + num.ToString + " And IdEmpresa=" + GlobalVars.GV.GVIdEmpresa.ToString + " Order By Compte"
                        Else 'Parentesi not Me.UGAmortitzacions.ActiveRow.Cells("Compte").EditorControl.Text = ""
                            consulta = "Select * From placompte Where NomExercici='" + GlobalVars.GV.GVNomExercici + "' And idEmpresa=" + GlobalVars.GV.GVIdEmpresa.ToString
                            num = 0
                        End If
                    Catch ex As NullReferenceException
                        consulta = "Select * From placompte Where NomExercici='" + GlobalVars.GV.GVNomExercici + "' And idEmpresa=" + GlobalVars.GV.GVIdEmpresa.ToString
                        num = 0
                    End Try
                End If 'Me.UGAmortitzacions.ActiveRow.Cells("Compte").Value <> ""
            Else
                Try
                    If Not CType(Me.UGAmortitzacions.ActiveRow.Cells("Compte").EditorControl, Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit).Text = "" Then
                        txt = CType(Me.UGAmortitzacions.ActiveRow.Cells("Compte").EditorControl, Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit).Text.Replace("_", "").Replace(" ", "")
                        txt = txt.Replace(" ", "")
                        If Not String.IsNullOrEmpty(txt) Then
                            num = CInt(txt)
                        End If
                        consulta = "Select * From placompte Where NomExercici='" + GlobalVars.GV.GVNomExercici + "' And left(cast(Compte as char)," + CStr(txt.Length) + ")=" + num.ToString + " And IdEmpresa=" + GlobalVars.GV.GVIdEmpresa.ToString + " Order By Compte"
                    Else 'Parentesi not Me.UGAmortitzacions.ActiveRow.Cells("Compte").EditorControl.Text = ""
                        consulta = "Select * From placompte Where NomExercici='" + GlobalVars.GV.GVNomExercici + "' And idEmpresa=" + GlobalVars.GV.GVIdEmpresa.ToString
                        num = 0
                    End If
                Catch ex As NullReferenceException
                    consulta = "Select * From placompte Where NomExercici='" + GlobalVars.GV.GVNomExercici + "' And idEmpresa=" + GlobalVars.GV.GVIdEmpresa.ToString
                    num = 0
                End Try 'Try If Not Me.UGAmortitzacions.ActiveRow.Cells("Compte").EditorControl.Text="" Then
            End If 'Me.UGAmortitzacions.ActiveRow.Cells("Compte").Value IsNot DBNull.Value 
        End If 'Me.UGAmortitzacions.ActiveRow IsNot Nothing 


        ' num is passed alongside the query. When the typed text yields no digits, num is 0.
        Dim AjudaC As New AjudesPetites.AjudaCompte(Me.con, consulta, num)
        AjudaC.ShowDialog()
        If Me.UGAmortitzacions.ActiveRow IsNot Nothing Then
            ' Writes the account chosen in the dialog, taken from the shared values, back into the
            ' cell.
            Me.UGAmortitzacions.ActiveRow.Cells("Compte").Value = AjudesPetites.Valors.getCompte
            Try
                ' Removes the input mask from the cell's masked editor. A cell without that editor
                ' raises NullReferenceException, which is ignored.
                CType(Me.UGAmortitzacions.ActiveRow.Cells("Compte").EditorControl, Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit).InputMask = Nothing
            Catch ex As NullReferenceException
            End Try
            Me.UGAmortitzacions.ActiveRow.Cells("DescCompte").Activated = True
        End If

        AjudesPetites.Valors.natejarVars()

    End Sub
    ''' <summary>
    ''' Runs an account help with a caller-supplied query and then fills DescCompte for the chosen
    ''' account. This method does not clear AjudesPetites.Valors; ajudaCompteKeyPres clears it after
    ''' the call returns.
    ''' </summary>
    Public Sub AjudaDescCompte(ByVal txt As String)

        Dim num As Integer = 0

        Dim AjudaC As New AjudesPetites.AjudaCompte(Me.con, txt, num)
        AjudaC.ShowDialog()
        If Me.UGAmortitzacions.ActiveRow IsNot Nothing Then
            Me.UGAmortitzacions.ActiveRow.Cells("Compte").Value = AjudesPetites.Valors.getCompte

            Try
                ' The fragment ends in "AND ", so omplirdsplacompte receives it as the first
                ' condition of a filter. For account 5720 it passes " Compte LIKE '5720%' AND ".
                ' If building the fragment fails, an empty filter is passed instead.
                omplirdsplacompte(" Compte LIKE '" & Me.UGAmortitzacions.ActiveRow.Cells("Compte").Value & "%' AND ")
            Catch ex As Exception
                omplirdsplacompte("")
            End Try

            Try
                ' Takes Designacio from the first PlaCompte row whose Compte equals the chosen
                ' account. If there is no match, indexing (0) throws and the description is set to
                ' "".
                Me.UGAmortitzacions.ActiveRow.Cells("DescCompte").Value = Me.DSGralDades.PlaCompte.Select("Compte=" & AjudesPetites.Valors.getCompte, "")(0).Item("Designacio")
            Catch ex As Exception
                Me.UGAmortitzacions.ActiveRow.Cells("DescCompte").Value = ""
            End Try


            Try
                CType(Me.UGAmortitzacions.ActiveRow.Cells("Compte").EditorControl, Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit).InputMask = Nothing
            Catch ex As NullReferenceException
            End Try
            Me.UGAmortitzacions.ActiveRow.Cells("DescCompte").Activated = True
        End If


    End Sub
    ''' <summary>
    ''' Searches accounts by the description typed in DescCompte and expects an active row. After
    ''' the help closes, the grid moves to the next cell and enters edit mode so typing can
    ''' continue.
    ''' </summary>
    Private Sub ajudaCompteKeyPres()
        Me.UGAmortitzacions.ActiveRow.Update()

        If Me.UGAmortitzacions.ActiveRow.Cells("DescCompte").Value IsNot DBNull.Value Then
            If Me.UGAmortitzacions.ActiveRow.Cells("DescCompte").Value <> "" Then
                ' Backslashes are doubled and single quotes are doubled before the description
                ' goes into the LIKE literal. For example, O'Neil becomes O''Neil.
                AjudaDescCompte("Select * From placompte Where NomExercici='" + GlobalVars.GV.GVNomExercici _
                & "' and Designacio LIKE'%" & Me.UGAmortitzacions.ActiveRow.Cells("DescCompte").Value.ToString.Replace("\", "\\").Replace("'", "''") & "%' And IdEmpresa=" & GlobalVars.GV.GVIdEmpresa)
            Else
                AjudaDescCompte("Select * From placompte Where NomExercici='" + GlobalVars.GV.GVNomExercici + "' and IdEmpresa=" + GlobalVars.GV.GVIdEmpresa.ToString + " Order By Compte")
            End If
        Else
            AjudaDescCompte("Select * From placompte Where NomExercici='" + GlobalVars.GV.GVNomExercici + "' and IdEmpresa=" + GlobalVars.GV.GVIdEmpresa.ToString + " Order By Compte")
        End If

        AjudesPetites.Valors.natejarVars()

        Me.UGAmortitzacions.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCell, True, True)
        Me.UGAmortitzacions.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, True, True)
    End Sub
    ''' <summary>
    ''' Removes the rows whose Clau is null, "CM" or "TM" from the in-memory table, then deletes the
    ''' CM and TM rows of this amortization from the database.
    ''' </summary>
    Private Sub treureFilesCMTM()


        Dim n As Integer = 0
        Dim m As Integer = 0

        ' The loop walks from the last index down to 0 (m never changes), so each RemoveAt only
        ' shifts rows that have already been checked. Grid row n is read to decide whether to
        ' remove table row n, so both must stay in the same order.
        n = Me.UGAmortitzacions.Rows.Count - 1

        While n >= m

            If Me.UGAmortitzacions.Rows(n).Cells("Clau").Value Is DBNull.Value Then
                DSAmortitzacions.Amortitzacions.Rows.RemoveAt(n)
            ElseIf Me.UGAmortitzacions.Rows(n).Cells("Clau").Value = "CM" Or Me.UGAmortitzacions.Rows(n).Cells("Clau").Value = "TM" Then
                DSAmortitzacions.Amortitzacions.Rows.RemoveAt(n)
            End If
            n -= 1
        End While

        Dim numAmortitzacio As Integer
        ' The database delete runs only when the amortization number parses as an Integer; empty
        ' or non-numeric text skips it. It removes only CM and TM rows, not rows with a null Clau.
        If Integer.TryParse(Me.TXTNumAmortitzacio.Text, numAmortitzacio) Then
            con.ExecutaInsert("Delete From amortitzacions Where (NomExercici='" & GlobalVars.GV.GVNomExercici & "' and NumAmortitzacio=" & numAmortitzacio.ToString & ") And (Clau='CM' or Clau='TM') And IdEmpresa=" & GlobalVars.GV.GVIdEmpresa.ToString)
        End If

    End Sub
    ''' <summary>
    ''' Adds a table row only when the grid has no row at index idx yet. With 5 rows, idx 4 returns
    ''' at once, while idx 5 adds a sixth row. Expects an active row.
    ''' </summary>
    Private Sub afegirRow(ByVal idx As Integer)

        If Me.UGAmortitzacions.Rows.Count - 1 >= idx Then Exit Sub

        Me.DSAmortitzacions.Amortitzacions.Rows.Add()

        ' Reads Apunt from the table row at the active grid row's index. For example, an Apunt of
        ' 3 makes contApunt 4, while an Apunt of 0 leaves contApunt unchanged.
        If DSAmortitzacions.Amortitzacions.Rows(Me.UGAmortitzacions.ActiveRow.Index).Item("Apunt") > 0 Then
            contApunt = DSAmortitzacions.Amortitzacions.Rows(Me.UGAmortitzacions.ActiveRow.Index).Item("Apunt") + 1
        End If

        ' Fills the remaining data of the row that follows the active one, which is the index of
        ' the row that was just added when the active row was the last one.
        Me.AltresDadesFila(Me.UGAmortitzacions.ActiveRow.Index + 1)


    End Sub


End Class
