Imports ClassesBd
Imports GlobalVars
Imports MySql.Data.MySqlClient

Partial Public Class ConciliacioCompte

    ''' <summary>
    ''' con and Rutines stay unset until passarCon; the Shown handler uses Rutines, so a form built
    ''' this way must get passarCon before it is shown.
    ''' </summary>
    Public Sub New()

        ' Aquesta crida és necessària pel dissenyador.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal connectar As UtilitatsBD)
        Me.New()

        passarCon(connectar)
    End Sub

    ''' <summary>
    ''' Opens on the account range of the caller (Extractes).
    ''' </summary>
    Public Sub New(ByVal connectar As UtilitatsBD, ByVal compteMin As String, ByVal compteMax As String)
        ' Chains through the connection constructor; the range set here survives netejaTot because
        ' the Shown handler saves and restores it.
        Me.New(connectar)

        TxtCompteMin.Text = compteMin
        TxtCompteMax.Text = compteMax
    End Sub

    Public Sub passarCon(ByVal connectar As UtilitatsBD)
        con = connectar
        Rutines = New RutinesUtilitaris(connectar)
    End Sub

    ''' <summary>
    ''' If no fiscal year exists, the form closes before anything is loaded. Currencies and the
    ''' account plan are read before the range is restored, because posarDescripcions looks the
    ''' bounds up in DsGeneral.PlaCompte.
    ''' </summary>
    Private Sub ConciliacioCompte_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If Rutines.HiHaExercici = False Then
            MsgBox("En la empresa actual no hi ha exercicis configurats")
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor

        DsGeneral.Divises.Clear()
        dt = New MySqlDataAdapter("Select * From moneda Where NomExercici=@NomExercici and idEmpresa=@IdEmpresa", con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        dt.Fill(DsGeneral, "Divises")
        ' Multi-currency companies start on the currency with key 1, and if that selection fails
        ' the combo keeps what it had. Single-currency companies get the selector and its label
        ' hidden.
        If Rutines.GetIsMultiMoneda() Then
            Try
                CbDivisa.SelectedValue = 1L
            Catch ex As Exception
            End Try
        Else
            CbDivisa.Visible = False
            Label12.Visible = False
        End If
        OmplirDsPlaCompte("")

        Dim compteMin As String = TxtCompteMin.Text
        Dim compteMax As String = TxtCompteMax.Text
        netejaTot()
        ' The range handed in by the caller survives the clearing.
        TxtCompteMin.Text = compteMin
        TxtCompteMax.Text = compteMax
        posarDescripcions()

        Me.Text = Me.Text & " - " & con.getNomEmpresa
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' F5 opens the calculator and Ctrl+N clears the form, the same as the toolbar buttons.
    ''' </summary>
    Private Sub ConciliacioCompte_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            obrirCalc()
        ElseIf e.Control = True And e.KeyCode = Keys.N Then
            netejaTot()
        End If
    End Sub

    Private Sub ConciliacioCompte_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' pararConciliacio is raised before closing; any error closing the calculator is ignored
        ' so the form still closes.
        pararConciliacio = True
        Try
            Calculadora.Close()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Clears the range, the account list and the grid. The mode and the mark stay.
    ''' </summary>
    Public Sub netejaTot()
        ' comptesCarregats is reset so the next load starts over from the account range.
        comptesCarregats = False
        DsGeneral.ComptesConcil.Clear()
        DsGeneral.MajorConcil.Clear()
        TxtCompteMin.Text = ""
        TxtCompteMax.Text = ""
        TxtDescComp1.Text = ""
        TxtDescComp2.Text = ""
        LCompte.Text = ""
        LDescCompte.Text = ""
        netejaTotals()
        TxtCompteMin.Focus()
    End Sub

    ''' <summary>
    ''' The highest account of the plan that starts with the upper bound, e.g. 43 gives 43999999.
    ''' </summary>
    Private Function MAXCompte() As String
        ' Returns the typed bound unchanged when the query fails or matches nothing, since Max
        ' over no rows is NULL. It compares the first n characters, where n is the bound's length
        ' without spaces. The reader is closed whenever it was opened.
        Dim dr As MySqlDataReader = Nothing
        Dim retorn As String = TxtCompteMax.Text

        Try
            dr = con.executaSelect("Select Max(Cast(Compte as char)) From placompte Where (idempresa=" & GV.GVIdEmpresa & " And NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "') and Substring(Cast(Compte as char),1," & TxtCompteMax.Text.Replace(" ", "").Length & ")='" & MySqlHelper.EscapeString(TxtCompteMax.Text) & "'")
            While dr.Read
                If Not dr.IsDBNull(0) Then retorn = dr.GetValue(0)
            End While
        Catch ex As Exception
        End Try
        If dr IsNot Nothing Then dr.Close()
        Return retorn
    End Function

    ''' <summary>
    ''' Filtre goes straight before the year and company condition, so it must be empty or end in
    ''' " AND".
    ''' </summary>
    Private Function OmplirDsPlaCompte(ByVal filtre As String) As Boolean
        ' filtre is glued before the parenthesis: "Compte>4300 AND " gives Where Compte>4300 AND
        ' (NomExercici=... and IdEmpresa=...). Returns True when at least one account was read.
        DsGeneral.PlaCompte.Clear()
        dt = New MySqlDataAdapter("Select * From placompte Where " & filtre & "(NomExercici=@NomExercici and IdEmpresa=@IdEmpresa)", con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        dt.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        Return dt.Fill(DsGeneral, "PlaCompte") > 0
    End Function

    Private Sub OmplirDsMajorConcil(ByVal consulta As String)
        ' The query is logged before it runs. A SQL error is shown in a message and leaves
        ' MajorConcil empty, since it was cleared first.
        Log.Log.escriuLiniaLog("OMPMC", consulta)
        DsGeneral.MajorConcil.Clear()
        Try
            dt = New MySqlDataAdapter(consulta, con.myCon)
            dt.Fill(DsGeneral, "MajorConcil")
        Catch myerror As MySqlException
            MsgBox("Error en consulta sql: " & myerror.Message)
        End Try
    End Sub

    Private Sub btnConcilJ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnConcilJ.Click, BTCarregar.Click, TBTCarregarDades.Click
        ' Both bounds are required, and a bound made only of spaces counts as blank.
        If TxtCompteMin.Text.Replace(" ", "") = "" Or TxtCompteMax.Text.Replace(" ", "") = "" Then
            MsgBox("Cal indicar el rang de comptes")
            TxtCompteMin.Focus()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        iniciarConcil()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' The entries loaded were chosen for the previous mode, so a new mode starts from an empty
    ''' grid.
    ''' </summary>
    Private Sub RdModes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RDPuntMan.Click, RdPuntAuto.Click, RdTreuConcilAuto.Click, RdTreuConcilMan.Click
        comptesCarregats = False
        DsGeneral.ComptesConcil.Clear()
        DsGeneral.MajorConcil.Clear()
        LCompte.Text = ""
        LDescCompte.Text = ""
        netejaTotals()
    End Sub

    Private Sub CBSeleccionarTot_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CBSeleccionarTot.Click
        ' CheckBox changes Checked before raising Click, so Checked here is already the new state,
        ' and the totals follow the new marks.
        If CBSeleccionarTot.Checked Then
            marcarTot()
        Else
            desmarcarTot()
        End If
        recalcularTotals()
    End Sub

    Private Sub DGVisor_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGVisor.CellContentClick
        ' RowIndex -1 is the header row, which has no tick to count.
        If e.RowIndex >= 0 AndAlso DGVisor.Columns(e.ColumnIndex).Name = "MarcarFila" Then
            ' The edit ends here, so the row holds its CheckState (DGVisor_CellEndEdit) before it is totalled.
            DGVisor.EndEdit()
            recalcularTotals()
        End If
    End Sub

    Private Sub DGVisor_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGVisor.CellEndEdit
        ' Mono writes a Boolean into a tick cell whose edit ends (a click, Space, or only passing it with the arrow keys):
        ' the row takes the CheckState Tots gives, which Mono draws the same and the totals and the saving read.
        Dim cela As DataGridViewCell = DGVisor.Rows(e.RowIndex).Cells(e.ColumnIndex)
        ' Runs for every cell whose edit ends, so the column test leaves every other column
        ' untouched; a value that is already a CheckState is left as it is.
        If e.ColumnIndex = MarcarFila.Index AndAlso TypeOf cela.Value Is Boolean Then cela.Value = If(CBool(cela.Value), CheckState.Checked, CheckState.Unchecked)
    End Sub

    Private Sub TxtCompteMin_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtCompteMin.KeyPress
        ' Letters and symbols are replaced by Chr(0) instead of being typed. '.' is punctuation,
        ' not a symbol, so it passes for validarCompte to expand. Space opens the account help for
        ' this field pair.
        If Char.IsLetter(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Then
            e.KeyChar = ""
        End If
        If e.KeyChar = " " Then
            e.KeyChar = ""
            ajudaCompte(TxtCompteMin, TxtDescComp1)
        End If
    End Sub

    Private Sub TxtCompteMax_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtCompteMax.KeyPress
        If Char.IsLetter(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Then
            e.KeyChar = ""
        End If
        If e.KeyChar = " " Then
            e.KeyChar = ""
            ajudaCompte(TxtCompteMax, TxtDescComp2)
        End If
    End Sub

    Private Sub TxtDescComp1_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtDescComp1.KeyPress
        ' Space in a description field opens the same help as its account field.
        If e.KeyChar = " " Then
            e.KeyChar = ""
            ajudaCompte(TxtCompteMin, TxtDescComp1)
        End If
    End Sub

    Private Sub TxtDescComp2_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtDescComp2.KeyPress
        If e.KeyChar = " " Then
            e.KeyChar = ""
            ajudaCompte(TxtCompteMax, TxtDescComp2)
        End If
    End Sub

    Private Sub BtAjuda1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtAjuda1.Click
        ajudaCompte(TxtCompteMin, TxtDescComp1)
    End Sub

    Private Sub BTAjuda2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTAjuda2.Click
        ajudaCompte(TxtCompteMax, TxtDescComp2)
    End Sub

    Private Sub TxtCompteMin_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtCompteMin.LostFocus
        validarCompte(TxtCompteMin, TxtDescComp1)
    End Sub

    Private Sub TxtCompteMax_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtCompteMax.LostFocus
        validarCompte(TxtCompteMax, TxtDescComp2)
    End Sub

    ''' <summary>
    ''' A "." is filled with zeros up to 8 digits (4.3 gives 40000003); an account missing from the
    ''' plan is refused.
    ''' </summary>
    Private Sub validarCompte(ByVal txtCompte As ControlsNetHermes.G2MaskedTextBox, ByVal txtDesc As TextBox)
        ' Each '.' becomes zeros up to nine characters in all: "4.3" has length 3, so 6 zeros give
        ' "40000003". "430000.01" has length 9, so no zeros are added and the dot is simply
        ' removed, giving "43000001".
        txtCompte.Text = txtCompte.Text.Replace(" ", "")
        If txtCompte.Text.Contains(".") Then
            txtCompte.Text = txtCompte.Text.Replace(".", New String("0"c, Math.Max(9 - txtCompte.Text.Length, 0)))
        End If
        txtDesc.Text = ""
        If txtCompte.Text <> "" Then
            ' An empty field is accepted. An unknown account is cleared and keeps the focus, so
            ' the user cannot leave it holding an invalid account.
            If DsGeneral.PlaCompte.FindByCompte(txtCompte.Text) Is Nothing Then
                MsgBox("Compte inexistent")
                txtCompte.Text = ""
                txtCompte.Focus()
            Else
                txtDesc.Text = DsGeneral.PlaCompte.FindByCompte(txtCompte.Text).Designacio
            End If
        End If
    End Sub

    Private Sub posarDescripcions()
        ' Unlike validarCompte, nothing is refused or cleared here: a bound missing from the plan
        ' just keeps its old description.
        If TxtCompteMin.Text <> "" AndAlso DsGeneral.PlaCompte.FindByCompte(TxtCompteMin.Text) IsNot Nothing Then
            TxtDescComp1.Text = DsGeneral.PlaCompte.FindByCompte(TxtCompteMin.Text).Designacio
        End If
        If TxtCompteMax.Text <> "" AndAlso DsGeneral.PlaCompte.FindByCompte(TxtCompteMax.Text) IsNot Nothing Then
            TxtDescComp2.Text = DsGeneral.PlaCompte.FindByCompte(TxtCompteMax.Text).Designacio
        End If
    End Sub

    Private Sub ajudaCompte(ByVal txtCompte As ControlsNetHermes.G2MaskedTextBox, ByVal txtDesc As TextBox)
        ' The plan is reloaded first, so the lookup after the dialog runs on current rows. The
        ' choice comes back through AjudesPetites.Valors, which is cleared afterwards so a later
        ' call does not reuse it. A choice not found in the plan leaves both fields as they were.
        OmplirDsPlaCompte("")
        Dim AjudaComptes As New AjudesPetites.AjudaCompte(con)
        AjudaComptes.OmplirDsPlCompte(txtCompte.Text, txtDesc.Text)
        AjudaComptes.ShowDialog()
        If Not DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) Is Nothing Then
            txtCompte.Text = DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
            txtDesc.Text = DsGeneral.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
        End If
        AjudesPetites.Valors.natejarVars()
    End Sub

    Private Sub CbDivisa_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles CbDivisa.KeyPress
        ' Only control keys get through, so a currency can be chosen from the list but not typed.
        If Not Char.IsControl(e.KeyChar) Then
            e.KeyChar = ""
        End If
    End Sub

    Private Sub TBTNou_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTNou.Click
        netejaTot()
    End Sub

    Private Sub TBTCalculadora_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTCalculadora.Click
        obrirCalc()
    End Sub

    Private Sub obrirCalc()
        ' Hide then Show brings an existing calculator forward. If that throws, a new Calculadora
        ' is built with this form passed in.
        Try
            Calculadora.Hide()
            Calculadora.Show()
        Catch
            Calculadora = New Calculadora(Me)
            Calculadora.Show()
        End Try
    End Sub

    Private Sub BTRefAjuda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTRefAjuda.Click
        Dim Ajuda As New AjudaRef.ReferenciaAplicacio("ConciliacioCompte.rtf")
        Ajuda.ShowDialog()
    End Sub

    Private Sub BTExtractes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTExtractes.Click
        Dim miExtracte As Extractes
        ' Opens on the account currently shown in the grid header, or on no account when none is
        ' loaded.
        If LCompte.Text = "" Then
            miExtracte = New Extractes(con)
        Else
            miExtracte = New Extractes(con, LCompte.Text, False, Nothing)
        End If
        miExtracte.Show()
    End Sub

    ''' <summary>
    ''' Prints the grid as it is shown, fitted to the page width. With no printer installed the
    ''' page is drawn to an image (A4 at 100 points per inch) in the folder of the appSettings key
    ''' CarpetaImpressio (the temp folder when unset), where the reports print too.
    ''' </summary>
    Private Sub TBTImprimirGraella_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TBTImprimirGraella.Click
        Dim document As New Drawing.Printing.PrintDocument()
        Dim dialeg As New PrintDialog()
        dialeg.Document = document
        If dialeg.ShowDialog() = DialogResult.OK Then
            ' The page handler is attached only after the dialog is accepted. Without a valid
            ' printer, the same handler draws onto a bitmap of 827 by 1169 pixels, with 100-pixel
            ' margins leaving 627 by 969 for the content. The millisecond timestamp keeps repeated
            ' prints from overwriting each other.
            AddHandler document.PrintPage, AddressOf imprimirPagina
            If document.PrinterSettings.IsValid Then
                document.Print()
            Else
                Dim carpeta As String = Configuration.ConfigurationManager.AppSettings("CarpetaImpressio")
                If String.IsNullOrEmpty(carpeta) Then carpeta = IO.Path.GetTempPath()
                IO.Directory.CreateDirectory(carpeta)
                Dim pagina As New Bitmap(827, 1169)
                Using g As Graphics = Graphics.FromImage(pagina)
                    g.Clear(Color.White)
                    imprimirPagina(document, New Drawing.Printing.PrintPageEventArgs(g, New Rectangle(100, 100, 627, 969), New Rectangle(0, 0, 827, 1169), Nothing))
                End Using
                pagina.Save(IO.Path.Combine(carpeta, "ConciliacioCompte_" & Now.ToString("yyyyMMdd_HHmmss_fff") & ".png"))
            End If
        End If
    End Sub

    Private Sub imprimirPagina(ByVal sender As Object, ByVal e As Drawing.Printing.PrintPageEventArgs)
        ' The grid is captured as drawn and only ever shrunk to fit: a grid 1254 wide on 627
        ' margins gets scale 0.5, while a narrower one keeps scale 1. The title goes 20 units
        ' above the top margin. HasMorePages is never set, so the output is always a single page.
        Dim imatge As New Bitmap(DGVisor.Width, DGVisor.Height)
        DGVisor.DrawToBitmap(imatge, New Rectangle(0, 0, DGVisor.Width, DGVisor.Height))
        Dim escala As Single = Math.Min(1.0!, e.MarginBounds.Width / CSng(imatge.Width))
        e.Graphics.DrawString(Me.Text & "  " & LCompte.Text & " " & LDescCompte.Text, Me.Font, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top - 20)
        e.Graphics.DrawImage(imatge, e.MarginBounds.Left, e.MarginBounds.Top, imatge.Width * escala, imatge.Height * escala)
    End Sub

End Class
