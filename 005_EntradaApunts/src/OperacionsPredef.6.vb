Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports GlobalVars
Imports DataSetGeneral
Imports Infragistics.Win.UltraWinGrid

Partial Public Class OperacionsPredef
    Inherits System.Windows.Forms.Form

    Public Shared ajuda(1) As String

    ''' <summary>
    ''' The menu hands the connection here before Show: configuration, lists and the last
    ''' predefined operation are loaded and a new one is opened.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As UtilitatsBD)
        con = connectar
        Rutines = New RutinesUtilitaris(con)
        IdEmpresa = GV.GVIdEmpresa
        DsExer = New DsMajorSp
        dsFitx = New DatasetGral
        ReDim DtDiv(3)
        charAjuda = " "c
        ConceptFree = Rutines.GetConcepteLliure()
        CCVisible = Rutines.getEstatCC()
        CCostDefecte = If(Rutines.getCodiCentreCost() >= 0, CStr(Rutines.getCodiCentreCost()), "")
        If CCVisible Then OmplirDsCentreCost()
        IniExercici = Rutines.GetDataInici()
        FiExercici = Rutines.getDataFinal()
        txtExercici.Text = GV.GVNomExercici
        txtUsr.Text = Rutines.GetNomUsr()
        Me.Text = Me.Text & " - " & con.getNomEmpresa()
        OmplirDivises()
        OmplirConceptes()
        novaOperacio()
    End Sub

#Region "Operacio"
    ''' <summary>
    ''' Writes the lines of the predefined operation into opepredefi; err tells whether it failed.
    ''' </summary>
    Private Function saveActuDel() As Boolean
        err = False
        For i As Integer = DsMajorEdit.OpePredefi.Rows.Count - 1 To 0 Step -1
            Dim fila As DataRow = DsMajorEdit.OpePredefi.Rows(i)
            If fila.RowState = DataRowState.Deleted Then Continue For
            If String.IsNullOrEmpty(fila("Compte").ToString.Trim) AndAlso Microsoft.VisualBasic.Val(fila("Debit").ToString) = 0 AndAlso Microsoft.VisualBasic.Val(fila("Credit").ToString) = 0 Then
                If fila.RowState = DataRowState.Added Then DsMajorEdit.OpePredefi.Rows.RemoveAt(i) Else fila.Delete()
                Continue For
            End If
            If fila.RowState = DataRowState.Added Or fila.RowState = DataRowState.Modified Then
                altresDadesNouRow(i, False)
                If Not fila("Debit") Is DBNull.Value AndAlso fila("Debit") <> 0 Then fila("Import") = fila("Debit")
                If Not fila("Credit") Is DBNull.Value AndAlso fila("Credit") <> 0 Then fila("Import") = fila("Credit")
                fila.EndEdit()
            End If
        Next
        Try
            dtAdapter.Update(DsMajorEdit, "OpePredefi")
            DsMajorEdit.OpePredefi.AcceptChanges()
        Catch ex As Exception
            MsgBox("Error actualitzant Base de dades: " & ex.Message, MsgBoxStyle.OkOnly)
            err = True
        End Try
        Return Not err
    End Function

    ''' <summary>
    ''' The operation's own data on line idx: number, line, dates, currency, user and company. A
    ''' new line also gets the cost centre by default.
    ''' </summary>
    Private Sub altresDadesNouRow(ByVal idx As Integer, ByVal nou As Boolean)
        Dim fila As DataRow = DsMajorEdit.OpePredefi.Rows(idx)
        fila("Operacio") = TxtOp.Text
        fila("Apunt") = idx + 1
        fila("Dates") = DtFecha.Value.ToString("dd/MM/yyyy")
        fila("DataMax") = DataMax.Value.ToString("dd/MM/yyyy")
        If fila("Moneda") Is DBNull.Value OrElse fila("Moneda").ToString = "" Then fila("Moneda") = If(LdivA.Text = "", "1", LdivA.Text)
        If fila("Canvi") Is DBNull.Value Then fila("Canvi") = If(IsNumeric(TxtValor.Text), TxtValor.Text, 1)
        fila("EstatOperacio") = TxtEstat.Text
        fila("Usuari") = txtUsr.Text
        fila("NomExercici") = GV.GVNomExercici
        fila("IdEmpresa") = IdEmpresa
        If nou Then ini(1, idx)
    End Sub

    ''' <summary>
    ''' Line fila, just added (modus 1), takes the default cost centre.
    ''' </summary>
    Private Sub ini(ByVal modus As Integer, ByVal fila As Integer)
        If modus = 1 AndAlso CCostDefecte <> "" AndAlso DsMajorEdit.OpePredefi.Rows(fila)("CentreCost") Is DBNull.Value Then
            DsMajorEdit.OpePredefi.Rows(fila)("CentreCost") = CCostDefecte
        End If
    End Sub

    ''' <summary>
    ''' The list of predefined operations for the navigator, positioned on the last one.
    ''' </summary>
    Private Sub blockControls()
        OmplirDsOperacions("Select Operacio,IdEmpresa,EstatOperacio,Usuari,Dates,DataMax From opepredefi Where IdEmpresa=" & IdEmpresa & " Group by operacio")
        BindingSource1.MoveLast()
    End Sub

    ''' <summary>
    ''' A new number and empty lines from the start of the exercise to its end.
    ''' </summary>
    Private Sub IniNou()
        TxtOp.ReadOnly = True
        TxtOp.Text = obtenirMaxOp() + 1
        TxtEstat.SelectedIndex = 0
        DtFecha.Value = If(IniExercici = Date.MinValue, GV.GVDates, IniExercici)
        DataMax.Value = If(FiExercici = Date.MinValue, GV.GVDates, FiExercici)
        FechaTemp = DtFecha.Value
        FechaTemp2 = DataMax.Value
        DsMajorEdit.OpePredefi.Clear()
        DsMajorEdit.EnforceConstraints = False
        dtAdapter = New MySqlDataAdapter("Select * From opepredefi Where IdEmpresa=@IdEmpresa And Operacio=-1", con.myCon)
        dtAdapter.SelectCommand.Parameters.AddWithValue("@IdEmpresa", IdEmpresa)
        cb = New MySqlCommandBuilder(dtAdapter)
        cb.SetAllValues = True
        dtAdapter.Fill(DsMajorEdit, "OpePredefi")
        datesPerDefecte()
    End Sub

    ''' <summary>
    ''' A line the user adds carries the operation's dates (the date pickers are bound to them).
    ''' </summary>
    Private Sub datesPerDefecte()
        DsMajorEdit.OpePredefi.Columns("Dates").DefaultValue = DtFecha.Value.ToString("dd/MM/yyyy")
        DsMajorEdit.OpePredefi.Columns("DataMax").DefaultValue = DataMax.Value.ToString("dd/MM/yyyy")
    End Sub

    ''' <summary>
    ''' Reloads the operation whose number TxtOp holds, with its dates and attachments.
    ''' </summary>
    Private Sub netejaTot()
        datesPerDefecte()
        OmplirDsGrid("Select * From opepredefi Where IdEmpresa=" & IdEmpresa & " And Operacio=" & CInt(Microsoft.VisualBasic.Val(TxtOp.Text)) & " Order by Apunt")
        If DsMajorEdit.OpePredefi.Rows.Count > 0 Then
            Dim d As Date
            If Date.TryParse(DsMajorEdit.OpePredefi.Rows(0)("Dates").ToString, d) Then DtFecha.Value = d : FechaTemp = d
            If Date.TryParse(DsMajorEdit.OpePredefi.Rows(0)("DataMax").ToString, d) Then DataMax.Value = d : FechaTemp2 = d
        End If
        omplirFitxers()
    End Sub

    Private Function obtenirMaxOp() As Integer
        Return valorOp("Max")
    End Function

    Private Function obtenirMinOp() As Integer
        Return valorOp("Min")
    End Function

    Private Function valorOp(ByVal funcio As String) As Integer
        Dim cmd As New MySqlCommand("Select IfNull(" & funcio & "(Operacio),0) From opepredefi Where IdEmpresa=@IdEmpresa", con.myCon)
        cmd.Parameters.AddWithValue("@IdEmpresa", IdEmpresa)
        Return CInt(cmd.ExecuteScalar())
    End Function

    ''' <summary>
    ''' Takes line apunt out of the operation; the save that follows deletes it.
    ''' </summary>
    Private Sub VencimentApunt(ByVal apunt As Object)
        For Each fila As DataRow In DsMajorEdit.OpePredefi.Select("Apunt=" & CInt(apunt))
            fila.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Reaching the due-date cell of the last line opens a new line below it.
    ''' </summary>
    Private Sub DGVEditableCurrentCellChanged()
        DsMajorEdit.OpePredefi.Rows.Add()
        altresDadesNouRow(DsMajorEdit.OpePredefi.Rows.Count - 1, True)
    End Sub
#End Region

#Region "Linies"
    Private Function ImportConcepte(ByVal idx As Integer) As Decimal
        Dim c As DsMajor.ConceptesRow = concepteFila(idx)
        If c IsNot Nothing AndAlso Not c("Imports") Is DBNull.Value Then Return CDec(c("Imports"))
        Return 0
    End Function

    Private Function concepteFila(ByVal idx As Integer) As DsMajor.ConceptesRow
        Try
            Return DsConceptes.Conceptes.FindByClau(DGVEditable.Rows(idx).Cells("Clau").Value)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Entering the concept: the text of the line's concept key, with its IGI rate.
    ''' </summary>
    Private Sub afegirConcepte(ByVal idx As Integer)
        Dim c As DsMajor.ConceptesRow = concepteFila(idx)
        If c Is Nothing Then Exit Sub
        If DGVEditable.Rows(idx).Cells("Concepte").Value Is DBNull.Value AndAlso Not c("Concepte") Is DBNull.Value Then DGVEditable.Rows(idx).Cells("Concepte").Value = c.Concepte
        If Not c("IGIValor") Is DBNull.Value Then DGVEditable.Rows(idx).Cells("IGIValor").Value = c("IGIValor")
    End Sub

    ''' <summary>
    ''' Entering the account: the concept's account when the line has none.
    ''' </summary>
    Private Sub AfegirCompte(ByVal idx As Integer)
        Dim c As DsMajor.ConceptesRow = concepteFila(idx)
        If c Is Nothing OrElse c("Compte") Is DBNull.Value OrElse c("Compte").ToString = "" Then Exit Sub
        If DGVEditable.Rows(idx).Cells("Compte").Value Is DBNull.Value OrElse DGVEditable.Rows(idx).Cells("Compte").Value.ToString = "" Then
            DGVEditable.Rows(idx).Cells("Compte").Value = c("Compte")
        End If
    End Sub

    ''' <summary>
    ''' The account's description from the chart; False when the line's account is not in it.
    ''' </summary>
    Private Function AfegirDescCompte(ByVal idx As Integer) As Boolean
        Dim compte As String = DGVEditable.Rows(idx).Cells("Compte").Value.ToString.Replace(" ", "")
        If compte = "" Then Return False
        Dim cmd As New MySqlCommand("Select Designacio From placompte Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici And Compte=@Compte", con.myCon)
        cmd.Parameters.AddWithValue("@IdEmpresa", IdEmpresa)
        cmd.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        cmd.Parameters.AddWithValue("@Compte", compte)
        Dim desc As Object = cmd.ExecuteScalar()
        If desc Is Nothing OrElse desc Is DBNull.Value Then Return False
        DGVEditable.Rows(idx).Cells("DescCompte").Value = desc
        Return True
    End Function

    ''' <summary>
    ''' True when the operation has one currency, so the line's currency need not be typed.
    ''' </summary>
    Private Function comprovarMoneda(ByVal idx As Integer) As Boolean
        Return LdivA.Text = LDivB.Text
    End Function

    ''' <summary>
    ''' True when the line's concept creates due dates (concepte.Venciment 2).
    ''' </summary>
    Private Function comprovarVenciment(ByVal idx As Integer) As Boolean
        Dim c As DsMajor.ConceptesRow = concepteFila(idx)
        Return c IsNot Nothing AndAlso Not c("Venciment") Is DBNull.Value AndAlso CInt(c("Venciment")) = 2
    End Function
#End Region

#Region "Ajudes"
    Private Sub ajudaCompte(ByVal x As Object, ByVal y As Object)
        Dim compte As String = DGVEditable.ActiveRow.Cells("Compte").Value.ToString.Replace(" ", "")
        obrirAjudaCompte(New AjudaCompte(con, "Select * From placompte Where NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "' and idEmpresa=" & IdEmpresa & _
                                         " And cast(Compte as char) like '" & MySqlHelper.EscapeString(compte) & "%'", CInt(Microsoft.VisualBasic.Val(compte))))
    End Sub

    Private Sub ajudaCompteKeyPres()
        obrirAjudaCompte(New AjudaCompte(con, "Select * From placompte Where NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "' and idEmpresa=" & IdEmpresa & _
                                         " And Designacio like '%" & MySqlHelper.EscapeString(DGVEditable.ActiveRow.Cells("DescCompte").Value.ToString) & "%'", 0))
    End Sub

    Private Sub obrirAjudaCompte(ByVal ajudaC As AjudaCompte)
        ajudaC.ShowDialog()
        If Not ajuda(0) = "" Then
            DGVEditable.ActiveRow.Cells("Compte").Value = ajuda(0)
            DGVEditable.ActiveRow.Cells("DescCompte").Value = ajuda(1)
        End If
    End Sub

    Private Sub ajudaConcepte(ByVal x As Object, ByVal y As Object)
        Dim AjudaConcep As New AjudaConceptes(con, "Select * From concepte Where NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "' and idEmpresa=" & IdEmpresa)
        AjudaConcep.ShowDialog()
        AjudaConcep.Dispose()
        If Not ajuda(0) = "" Then DGVEditable.ActiveRow.Cells("Clau").Value = ajuda(0)
    End Sub

    Private Sub ajudaCentreCost()
        If AjudaCC IsNot Nothing Then AjudaCC.Dispose()
        AjudaCC = New AjudaCentreCost(con, Top + Size.Height, Left + DGVEditable.Size.Width / 2)
        AjudaCC.ShowDialog()
        If Not ajuda(0) = "" Then DGVEditable.ActiveRow.Cells("CentreCost").Value = ajuda(0)
    End Sub
#End Region

End Class
