Imports MySql.Data.MySqlClient
Imports GlobalVars

''' <summary>
''' Càrrega i desat de la configuració de l'empresa activa (taula configuracio) als camps de totes
''' les pestanyes, i les rutines que els botons de la finestra criden.
''' </summary>
Partial Public Class ProgConfig

    '/**
    '  * Mètode passarCon
    '  *
    '  * <p>Acció: Exportar la connexió i inicialització de les rutines</p>
    '  */
    Public Sub passarCon(ByVal connectar As ClassesBd.UtilitatsBD)
        ' Must be called before the form loads, because ProgConfig_Load and carregarConfiguracio
        ' use con and idEmpresa straight away.
        con = connectar
        rutines = New ClassesBd.RutinesUtilitaris(connectar)
        ' The company is read from the global at this moment, so a later change of active company
        ' does not reach an open form.
        idEmpresa = GV.GVIdEmpresa
    End Sub

#Region "Càrrega i desat"
    Private Sub ProgConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Configuració del programa - " & con.getNomEmpresa()
        carregarConfiguracio()
        Try
            ' The waiting animation is optional; if the file is missing or unreadable the picture
            ' box is left empty.
            pbGifEspera.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Logos\espera.gif")
        Catch ex As Exception
            'No existeix la imatge
        End Try
    End Sub

    ''' <summary>Omple els camps amb la fila de configuracio de l'empresa activa.</summary>
    Public Sub carregarConfiguracio()
        ' Clearing first lets the form reload without piling up rows, so Rows(0) is always the
        ' freshly read row.
        Dsgral.Configuracio.Clear()
        ' DTP and CBP are kept in fields because guardarConfiguracio saves through the same
        ' adapter. The command builder derives the Insert and Update statements from this Select.
        DTP = New MySqlDataAdapter("Select * From configuracio Where IdEmpresa=@IdEmpresa", con.myCon)
        DTP.SelectCommand.Parameters.AddWithValue("@IdEmpresa", idEmpresa)
        CBP = New MySqlCommandBuilder(DTP)
        DTP.Fill(Dsgral, "Configuracio")
        ' With no configuration row the fields keep their current values, and the next save
        ' inserts a new row for idEmpresa.
        If Dsgral.Configuracio.Rows.Count = 0 Then Exit Sub
        Dim f As DataRow = Dsgral.Configuracio.Rows(0)

        CBXEstatOp.Text = valText(f("EstatOperacio"))
        ' A null date leaves the picker at whatever value it already shows.
        If Not IsDBNull(f("IniExercici")) Then DTIniExercici.Value = CDate(f("IniExercici"))
        If Not IsDBNull(f("FiExercici")) Then DTFiExercici.Value = CDate(f("FiExercici"))
        CBDivisa.Checked = marcat(f("Multimoneda"))
        CBCentreCost.Checked = marcat(f("CentreCost"))
        TxtCCostCodi.Text = valText(f("CCostDefecte"))
        TXTClauFree.Text = valText(f("ConcepteLliure"))
        TXTMarcaConcil.Text = valText(f("MarcConcil"))
        txtCompteGuany.Text = valText(f("CompteGuany"))
        CBConfigTELDAREN.Checked = marcat(f("ConfigTELDAREN"))
        TXTRutaImpExp.Text = valText(f("RutaImpExp"))
        CBBloquejarApunts0.Checked = marcat(f("BloquejarApunts0"))
        CBProposarCCAnterior.Checked = marcat(f("ProposarCCAnterior"))
        cbRecuperarCCG2.Checked = marcat(f("RecuperarCCG2"))
        cbRecuperarVenciments.Checked = marcat(f("RecuperarVenciments"))
        TXTRutaAPLExt.Text = valText(f("RutaAplGest"))
        ' AplLink is the fallback for IdAplExt on save when the combo has no integer selection. An
        ' empty value gives Val("") = 0.
        AplLink = CInt(Val(valText(f("IdAplExt"))))

        mostrarCompte(TxtCompteICompres, TXTDescCompteICompres, f("CompteICompres"))
        mostrarCompte(TxtCompteICompres2, TXTDescCompteICompres2, f("CompteICompresImportacio"))
        mostrarCompte(TXTComptesIVendes, TXTDescCompteIVendes, f("CompteIVendes"))
        mostrarCompte(TXTCompteIGIDespesesBanc, TXTDescCompteIGIDespesesBanc, f("CompteIGIDespesesBanc"))
        mostrarCompte(TxtCompteDespesesBanc, TXTDescCompteDespesesBanc, f("CompteDespesesBanc"))
        mostrarCompte(TXTCompteResultat, TxtDescCompteResultat, f("ComptesResultat"))

        TXTGrupComptes.Text = valText(f("GrupComptes"))
        CBConApuExerSeg.Checked = marcat(f("ConservApuntNMarc"))
        cbDesglosOberturaCC.Checked = marcat(f("DesglosOberturaCC"))

        TxtRuta.Text = valText(f("ImpressionsEspecials"))
        txtRutaBal.Text = valText(f("Balancos"))
        TxtPeu.Text = valText(f("PeuLlistats"))
        ' The colour is kept as the signed ARGB integer written by guardarConfiguracio, so opaque
        ' red round-trips as "-65536". An empty value keeps the label's current colour.
        If valText(f("ColorTramejatRpt")) <> "" Then lcolor.BackColor = Color.FromArgb(CInt(Val(valText(f("ColorTramejatRpt")))))
        ' Cleared first so a company with no stored logo does not keep the previous one on screen.
        PrevImatge.Image = Nothing
        If Not IsDBNull(f("RutaImatge")) Then
            Try
                ' The column holds the image bytes, written as PNG on save. Bytes that cannot be
                ' decoded leave the preview empty.
                PrevImatge.Image = Image.FromStream(New IO.MemoryStream(CType(f("RutaImatge"), Byte())))
            Catch ex As Exception
                'No és una imatge
            End Try
        End If
    End Sub

    ''' <summary>Desa els camps a la fila de configuracio de l'empresa (la crea si no n'hi ha).</summary>
    Public Function guardarConfiguracio() As Boolean
        ' Relies on carregarConfiguracio having run first, since DTP is created there.
        Dim f As DataRow
        ' A new row gets IdEmpresa here, so the adapter sends an Insert. Otherwise the loaded row
        ' is edited and an Update is sent.
        If Dsgral.Configuracio.Rows.Count = 0 Then
            f = Dsgral.Configuracio.NewRow
            f("IdEmpresa") = idEmpresa
            Dsgral.Configuracio.Rows.Add(f)
        Else
            f = Dsgral.Configuracio.Rows(0)
        End If
        ' nul turns blank or whitespace-only text into a database null and stores trimmed text
        ' otherwise.
        f("EstatOperacio") = nul(CBXEstatOp.Text)
        f("IniExercici") = DTIniExercici.Value.Date
        f("FiExercici") = DTFiExercici.Value.Date
        ' These switches are stored as 1 or 0, while ProposarCCAnterior, RecuperarCCG2,
        ' RecuperarVenciments and DesglosOberturaCC get the Boolean directly.
        f("Multimoneda") = If(CBDivisa.Checked, 1, 0)
        f("CentreCost") = If(CBCentreCost.Checked, 1, 0)
        ' num strips every space before converting: "430 0001" becomes 4300001, a blank field
        ' becomes null, and text with no leading digits gives 0 through Val.
        f("CCostDefecte") = num(TxtCCostCodi.Text)
        f("ConcepteLliure") = nul(TXTClauFree.Text)
        f("MarcConcil") = nul(TXTMarcaConcil.Text)
        f("CompteGuany") = num(txtCompteGuany.Text)
        f("ConfigTELDAREN") = If(CBConfigTELDAREN.Checked, 1, 0)
        f("RutaImpExp") = nul(TXTRutaImpExp.Text)
        f("BloquejarApunts0") = If(CBBloquejarApunts0.Checked, 1, 0)
        f("ProposarCCAnterior") = CBProposarCCAnterior.Checked
        f("RecuperarCCG2") = cbRecuperarCCG2.Checked
        f("RecuperarVenciments") = cbRecuperarVenciments.Checked
        f("RutaAplGest") = nul(TXTRutaAPLExt.Text)
        ' Prefers the combo's selection only when it is an Integer, otherwise keeps the value
        ' loaded into AplLink.
        f("IdAplExt") = If(TypeOf CBAplExt.SelectedValue Is Integer, CBAplExt.SelectedValue, CObj(AplLink))
        f("CompteICompres") = num(TxtCompteICompres.Text)
        f("CompteICompresImportacio") = num(TxtCompteICompres2.Text)
        f("CompteIVendes") = num(TXTComptesIVendes.Text)
        f("CompteIGIDespesesBanc") = num(TXTCompteIGIDespesesBanc.Text)
        f("CompteDespesesBanc") = num(TxtCompteDespesesBanc.Text)
        f("ComptesResultat") = num(TXTCompteResultat.Text)
        f("GrupComptes") = nul(TXTGrupComptes.Text)
        f("ConservApuntNMarc") = If(CBConApuExerSeg.Checked, 1, 0)
        f("DesglosOberturaCC") = cbDesglosOberturaCC.Checked
        f("ImpressionsEspecials") = nul(TxtRuta.Text)
        f("Balancos") = nul(txtRutaBal.Text)
        f("PeuLlistats") = nul(TxtPeu.Text)
        f("ColorTramejatRpt") = lcolor.BackColor.ToArgb.ToString
        ' With no preview image the logo column is nulled, so BorrarLogo followed by a save
        ' removes the stored logo.
        If PrevImatge.Image Is Nothing Then
            f("RutaImatge") = DBNull.Value
        Else
            Dim ms As New IO.MemoryStream
            PrevImatge.Image.Save(ms, Imaging.ImageFormat.Png)
            f("RutaImatge") = ms.ToArray
        End If
        ' If Update fails the row keeps its pending changes, so a later save tries them again. On
        ' success AcceptChanges marks the row unchanged, so the next save sends only new edits.
        Try
            DTP.Update(Dsgral, "Configuracio")
            Dsgral.AcceptChanges()
            Return True
        Catch ex As Exception
            MsgBox("No s'ha pogut guardar la configuració: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The window button and the toolbar button share this handler and the same result message.
    ''' </summary>
    Private Sub BTGuardar_Click(sender As Object, e As EventArgs) Handles BTGuardar.Click, TBTGuardar.Click
        If guardarConfiguracio() Then MsgBox("Configuració guardada.")
    End Sub

    ''' <summary>
    ''' Maps a database null to "" so every text field and the Val calls on it get a string.
    ''' </summary>
    Private Shared Function valText(ByVal v As Object) As String
        If IsDBNull(v) Then Return ""
        Return v.ToString
    End Function

    ''' <summary>
    ''' A null counts as unchecked; otherwise CBool applies, so a stored 1 gives True and 0 gives
    ''' False.
    ''' </summary>
    Private Shared Function marcat(ByVal v As Object) As Boolean
        Return Not IsDBNull(v) AndAlso CBool(v)
    End Function

    Private Shared Function nul(ByVal s As String) As Object
        If s.Trim = "" Then Return DBNull.Value
        Return s.Trim
    End Function

    ''' <summary>
    ''' Used for account and cost-centre codes, which are stored as whole numbers.
    ''' </summary>
    Private Shared Function num(ByVal s As String) As Object
        If s.Replace(" ", "") = "" Then Return DBNull.Value
        Return CLng(Val(s.Replace(" ", "")))
    End Function

    ''' <summary>Posa el compte i la seva designació del pla comptable.</summary>
    Private Sub mostrarCompte(ByVal txtCompte As Control, ByVal txtDesc As Control, ByVal compte As Object)
        ' The description is cleared first so an empty or unknown account leaves no stale text.
        txtCompte.Text = valText(compte)
        txtDesc.Text = ""
        If txtCompte.Text = "" Then Exit Sub
        ' The plan is filled lazily, on the first lookup only, and then reused by later calls.
        ' FindByCompte searches by the Compte key of that local table.
        If DSDADES.PlaCompte.Rows.Count = 0 Then omplirDScomptes("")
        Dim fila = DSDADES.PlaCompte.FindByCompte(CLng(Val(txtCompte.Text)))
        If fila IsNot Nothing Then txtDesc.Text = fila.Designacio
    End Sub
#End Region

#Region "Rutines"
    ''' <summary>Omple DSDADES.PlaCompte amb els comptes de l'empresa i l'exercici actius (més el filtre).</summary>
    Private Sub omplirDScomptes(ByVal filtre As String)
        ' filtre is appended as-is after the NomExercici condition, so any non-empty value must
        ' begin with " And". Every caller shown passes "".
        DSDADES.PlaCompte.Clear()
        DT = New MySqlDataAdapter("Select * From placompte Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici" & filtre, con.myCon)
        DT.SelectCommand.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
        DT.SelectCommand.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
        DT.Fill(DSDADES, "PlaCompte")
    End Sub

    ''' <summary>Treu el logotip dels informes.</summary>
    Private Sub BorrarLogo()
        ' The image is disposed before the reference is dropped, to release it at once.
        If PrevImatge.Image IsNot Nothing Then PrevImatge.Image.Dispose()
        PrevImatge.Image = Nothing
    End Sub

    ''' <summary>Esborra, de l'empresa i l'exercici actius, les operacions d'un interval.</summary>
    Private Sub esborraOperacions()
        ' Both bounds must be numeric or nothing is deleted. The second prompt proposes the first,
        ' so a single operation is deleted by accepting it.
        Dim desde As String = InputBox("Primera operació a esborrar", "Esborrar operacions")
        If Not IsNumeric(desde) Then Exit Sub
        Dim fins As String = InputBox("Darrera operació a esborrar", "Esborrar operacions", desde)
        If Not IsNumeric(fins) Then Exit Sub
        If MsgBox("S'esborraran les operacions de la " & desde & " a la " & fins & ". Continuar?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        ' Between is inclusive: from 10 to 12 deletes operations 10, 11 and 12 from the ledger,
        ' the due dates and the operation files of the active company and year.
        For Each taula As String In New String() {"major", "venciment", "fitxersoperacions"}
            Using cmd As New MySqlCommand("Delete From " & taula & " Where IdEmpresa=@IdEmpresa And NomExercici=@NomExercici And Operacio Between @Desde And @Fins", con.myCon)
                cmd.Parameters.AddWithValue("@IdEmpresa", GV.GVIdEmpresa)
                cmd.Parameters.AddWithValue("@NomExercici", GV.GVNomExercici)
                cmd.Parameters.AddWithValue("@Desde", CLng(desde))
                cmd.Parameters.AddWithValue("@Fins", CLng(fins))
                cmd.ExecuteNonQuery()
            End Using
        Next
        MsgBox("Operacions esborrades.")
    End Sub

    ''' <summary>La mateixa ajuda de comptes dels botons d'IGI, per a la resta de comptes.</summary>
    Private Sub ajudaCompte(ByVal txtCompte As Control, ByVal txtDesc As Control)
        ' The plan is reloaded so the check after the dialog sees the current accounts.
        omplirDScomptes("")
        Dim aj As New AjudesPetites.AjudaCompte(con)
        Dim sql As String = "Select * From placompte Where NomExercici='" & MySqlHelper.EscapeString(GV.GVNomExercici) & "' and idEmpresa=" & GV.GVIdEmpresa
        ' The help is seeded one of three ways: account codes starting with the typed code,
        ' otherwise designations containing the typed description, otherwise every account.
        If txtCompte.Text.Replace(" ", "") <> "" Then
            aj = New AjudesPetites.AjudaCompte(con, sql & " And cast(Compte as char) like'" & MySqlHelper.EscapeString(txtCompte.Text.Replace(" ", "")) & "%'", txtCompte.Text.Replace(" ", ""))
        ElseIf txtDesc.Text <> "" Then
            aj.OmplirDsPlCompteTemp(sql & " and Designacio Like'%" & MySqlHelper.EscapeString(txtDesc.Text) & "%'")
        Else
            aj.OmplirDsPlCompteTemp(sql)
        End If
        aj.ShowDialog()
        ' The chosen account is shown only if it exists in the reloaded plan.
        If DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
            mostrarCompte(txtCompte, txtDesc, AjudesPetites.Valors.getCompte)
        End If
        ' Clears the values the help leaves behind, so the next help starts empty.
        AjudesPetites.Valors.natejarVars()
    End Sub

    Private Sub BTCompteICompres_Click(sender As Object, e As EventArgs) Handles BTCompteICompres.Click
        ajudaCompte(TxtCompteICompres, TXTDescCompteICompres)
    End Sub

    Private Sub BTCompteICompres2_Click(sender As Object, e As EventArgs) Handles BTCompteICompres2.Click
        ajudaCompte(TxtCompteICompres2, TXTDescCompteICompres2)
    End Sub

    Private Sub BTCompteDespesesBanc_Click(sender As Object, e As EventArgs) Handles BTCompteDespesesBanc.Click
        ajudaCompte(TxtCompteDespesesBanc, TXTDescCompteDespesesBanc)
    End Sub

    Private Sub BTAjudaCompte_Click(sender As Object, e As EventArgs) Handles BTAjudaCompte.Click
        ajudaCompte(TXTCompteResultat, TxtDescCompteResultat)
    End Sub

    Private Sub BTExaminar_Click(sender As Object, e As EventArgs) Handles BTExaminar.Click
        ' The same folder dialog serves the three path fields, so it opens at the last folder
        ' chosen for any of them.
        If FDImpressionsEspecials.ShowDialog = DialogResult.OK Then TxtRuta.Text = FDImpressionsEspecials.SelectedPath
    End Sub

    Private Sub BTexamina2_Click(sender As Object, e As EventArgs) Handles BTexamina2.Click
        If FDImpressionsEspecials.ShowDialog = DialogResult.OK Then txtRutaBal.Text = FDImpressionsEspecials.SelectedPath
    End Sub

    Private Sub BTExaminarAPLExt_Click(sender As Object, e As EventArgs) Handles BTExaminarAPLExt.Click
        If FDImpressionsEspecials.ShowDialog = DialogResult.OK Then TXTRutaAPLExt.Text = FDImpressionsEspecials.SelectedPath
    End Sub

    Private Sub BuscarImatge_Click(sender As Object, e As EventArgs) Handles BuscarImatge.Click
        If ObrirFitxer.ShowDialog = DialogResult.OK Then
            ' Loaded from a file here but stored as PNG bytes on save, so the original file is not
            ' needed afterwards.
            PrevImatge.Image = Image.FromFile(ObrirFitxer.FileName)
        End If
    End Sub

    Private Sub BTColor_Click(sender As Object, e As EventArgs) Handles BTColor.Click
        ' Presetting the dialog with the current colour means cancelling leaves the label
        ' unchanged.
        ColorsRPT.Color = lcolor.BackColor
        If ColorsRPT.ShowDialog = DialogResult.OK Then lcolor.BackColor = ColorsRPT.Color
    End Sub

    Private Sub CBActivarExercicis_CheckedChanged(sender As Object, e As EventArgs) Handles CBActivarExercicis.CheckedChanged
        ' Both dates are editable only while this box is ticked; the save writes them either way.
        DTIniExercici.Enabled = CBActivarExercicis.Checked
        DTFiExercici.Enabled = CBActivarExercicis.Checked
    End Sub

    Private Sub TBTAjudaRef_Click(sender As Object, e As EventArgs) Handles TBTAjudaRef.Click
        Dim ajuda As New AjudaRef.ReferenciaAplicacio("ProgConfig.rtf")
        ajuda.ShowDialog()
    End Sub
#End Region

End Class
