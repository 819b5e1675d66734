Imports NUnit.Framework
Imports ClassesBd
Imports Fitxers

Namespace ProvesFitxers

    ''' <summary>Cost centres, banks with their IBAN, currencies and the chart listing of company 9009.</summary>
    <TestFixture>
    Public Class FitxersTests
        Private con As UtilitatsBD
        Private dialegs As Dialegs
        Private ReadOnly forms As New List(Of Form)

        <SetUp>
        Public Sub Preparar()
            con = Prova.Prepara(multimoneda:=1)
            dialegs = New Dialegs()
        End Sub

        <TearDown>
        Public Sub Netejar()
            dialegs.Dispose()
            For Each f In forms
                f.Dispose()
            Next
            forms.Clear()
            con.ExecutaInsert("Delete From bancs Where IdEmpresa=9009")
            Prova.Esborra(con)
            con.TancaCon()
        End Sub

        Private Function Obre(Of T As {Form, New})() As T
            Dim f As New T()
            forms.Add(f)
            Invoca(f, "passarCon", con)
            If Not f.Visible Then f.Show()
            Espera()
            Return f
        End Function

        <Test>
        Public Sub CentreCost_CreaIRefusaEsborrarElQueUsaElMajor()
            Dim f = Obre(Of CentreCost)()
            f.TxtCodi.Text = "12"
            f.TxtDesignacio.Text = "Botiga"
            f.BtGuardar.PerformClick()
            Assert.AreEqual("Botiga", Escalar(con, "Select Designacio From centrecostos Where IdEmpresa=9009 And Codi='12'"))
            Assert.AreEqual(1, f.DsCCostos.CCostos.Rows.Count)

            con.ExecutaInsert("Insert Into major (Operacio, Apunt, Dates, Compte, Debit, EstatOperacio, NomExercici, IdEmpresa, CentreCost) Values (1, 1, '01/02/2026', '60000001', 5, 'Diari', '9009', 9009, '12')")
            f.TxtCodi.Text = "12"
            Invoca(f, "BorrarConcepte_Click", f, EventArgs.Empty)
            Assert.IsTrue(dialegs.Missatges.Any(Function(m) m.Contains("s'utilitza en el llibre major")))
            Assert.AreEqual(1L, CLng(Escalar(con, "Select Count(*) From centrecostos Where IdEmpresa=9009")))

            f.TBTImprimir.PerformClick()
            Dim visor = Application.OpenForms.OfType(Of VisorCCostos)().Single()
            forms.Add(visor)
            StringAssert.Contains("Botiga", TextInforme(visor.ImpCCostos1))
        End Sub

        ''' <summary>A bank of the company gets its IBAN through frmIBAN and becomes the default one.</summary>
        <Test>
        Public Sub Bancs_IBANEntratAFrmIBANIBancPerDefecte()
            con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, PerDefecte) Values (900901, 'Banc prova', 9009, 0)")
            Dim f = Obre(Of MantenimentBancs)()
            Assert.AreEqual("Banc prova", f.DGVisorBancs.Rows(0).Cells("DGVNomBanc").Value)
            dialegs.Accio = Sub(d As Form)
                                If TypeOf d Is frmIBAN Then
                                    CType(d, frmIBAN).txtCheckIBAN.Text = "AD1200012030200359100100"
                                    CType(d, frmIBAN).btnOk.PerformClick()
                                End If
                            End Sub
            Invoca(f, "DGVisorBancs_CellContentClick", f.DGVisorBancs, New DataGridViewCellEventArgs(4, 0))
            Invoca(f, "DGVisorBancs_CellContentClick", f.DGVisorBancs, New DataGridViewCellEventArgs(f.DGVisorBancs.Columns("PerDefecte").Index, 0))
            f.BtGuardar.PerformClick()

            Assert.AreEqual("AD1200012030200359100100", Escalar(con, "Select Compte From bancs Where IdEmpresa=9009 And CodiBanc=900901"))
            Assert.AreNotEqual(0L, CLng(Escalar(con, "Select PerDefecte From bancs Where IdEmpresa=9009 And CodiBanc=900901")))
        End Sub

        ''' <summary>A bank typed in the grid's new row is made the default one and saved.</summary>
        <Test>
        Public Sub Bancs_NouBancPerDefecteEsDesa()
            con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, PerDefecte) Values (900901, 'Banc prova', 9009, 1)")
            Dim f = Obre(Of MantenimentBancs)()
            ' The row the grid adds to the table for a bank typed in its new row.
            Dim fila = f.DSGralpro.Bancs.NewRow()
            fila("NomBanc") = "Banc nou"
            f.DSGralpro.Bancs.Rows.Add(fila)
            Invoca(f, "DGVisorBancs_CellContentClick", f.DGVisorBancs, New DataGridViewCellEventArgs(f.DGVisorBancs.Columns("PerDefecte").Index, 1))
            f.BtGuardar.PerformClick()
            Assert.AreEqual("Banc nou", Escalar(con, "Select Group_Concat(NomBanc) From bancs Where IdEmpresa=9009 And PerDefecte<>0"))
        End Sub

        ''' <summary>A bank stored with no PerDefecte value is made the default one with a click on its Def. box and saved.</summary>
        <Test>
        Public Sub Bancs_BancSensePerDefecteEsFaPerDefecte()
            con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, PerDefecte) Values (900901, 'Banc prova', 9009, Null)")
            Dim f = Obre(Of MantenimentBancs)()
            Invoca(f, "DGVisorBancs_CellContentClick", f.DGVisorBancs, New DataGridViewCellEventArgs(f.DGVisorBancs.Columns("PerDefecte").Index, 0))
            f.BtGuardar.PerformClick()
            Assert.AreNotEqual(0L, CLng(Escalar(con, "Select PerDefecte From bancs Where IdEmpresa=9009")))
        End Sub

        ''' <summary>With no bank yet, a key on the IBAN cell of the blank row the grid leaves below the new bank fails nothing.</summary>
        <Test>
        Public Sub Bancs_TeclaALIBANDeLaFilaBuidaNoFalla()
            Dim f = Obre(Of MantenimentBancs)()
            Dim g = f.DGVisorBancs
            dialegs.Accio = Sub(d As Form)
                                If TypeOf d Is frmIBAN Then CType(d, frmIBAN).btnOk.PerformClick()
                            End Sub
            Clic(g, "CompteDataGridViewTextBoxColumn", g.NewRowIndex)
            ' Down onto the blank row Mono's grid left with no bank behind it.
            Dim buida = g.Rows.Cast(Of DataGridViewRow)().Last(Function(r) r.DataBoundItem Is Nothing AndAlso Not r.IsNewRow).Index
            Do While g.CurrentCell.RowIndex < buida
                Tecla(g, Keys.Down)
            Loop
            Assert.DoesNotThrow(Sub() g.BeginEdit(True))
        End Sub

        ''' <summary>Two banks typed into the new row with mouse and keys as under Mono, the second made default: only the two are saved.</summary>
        <Test>
        Public Sub Bancs_DosBancsEntratsALaFilaNovaEsDesen()
            Dim f = Obre(Of MantenimentBancs)()
            Dim g = f.DGVisorBancs
            For Each nom In {"Banc A", "Banc B"}
                Clic(g, "DGVNomBanc", g.NewRowIndex)
                ' A key opens the edit where the cell takes text.
                If g.BeginEdit(True) Then g.EditingControl.Text = nom
            Next
            Clic(g, "PerDefecte", g.CurrentCell.RowIndex)
            ' The Def. box of a row Mono's grid left with no bound row.
            Clic(g, "PerDefecte", g.Rows.Cast(Of DataGridViewRow)().Last(Function(r) r.DataBoundItem Is Nothing AndAlso Not r.IsNewRow).Index)
            f.BtGuardar.PerformClick()
            Assert.AreEqual("Banc A:0,Banc B:1", Escalar(con, "Select Group_Concat(IfNull(NomBanc, '-'), ':', PerDefecte Order By NomBanc) From bancs Where IdEmpresa=9009"))
        End Sub

        ''' <summary>Beside a bank of the company the grid offers no new row: Nou banc adds the bank, made default and saved.</summary>
        <Test>
        Public Sub Bancs_NouBancAlCostatDUnAltreEsDesa()
            con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, PerDefecte) Values (900901, 'Banc prova', 9009, 1)")
            Dim f = Obre(Of MantenimentBancs)()
            Dim g = f.DGVisorBancs
            Assert.AreEqual(-1, g.NewRowIndex)
            f.TbtNou.PerformClick()
            If g.BeginEdit(True) Then g.EditingControl.Text = "Banc nou"
            Clic(g, "PerDefecte", g.CurrentCell.RowIndex)
            f.BtGuardar.PerformClick()
            Assert.AreEqual("Banc nou:1,Banc prova:0", Escalar(con, "Select Group_Concat(NomBanc, ':', PerDefecte Order By NomBanc) From bancs Where IdEmpresa=9009"))
        End Sub

        ''' <summary>Of four banks, the last one default, Eliminar on the second leaves three in the grid and Guardar saves them.</summary>
        <Test>
        Public Sub Bancs_EsborrarUnDeQuatreEsDesa()
            con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, PerDefecte) Values (900901, 'A', 9009, 0), (900902, 'B', 9009, 0), (900903, 'C', 9009, 0), (900904, 'D', 9009, 1)")
            Dim f = Obre(Of MantenimentBancs)()
            f.DGVisorBancs.Rows(1).Selected = True
            f.TBTBorrar.PerformClick()
            Assert.AreEqual(3, f.DGVisorBancs.Rows.Count)
            f.BtGuardar.PerformClick()
            Assert.AreEqual("A,C,D", Escalar(con, "Select Group_Concat(NomBanc Order By NomBanc) From bancs Where IdEmpresa=9009"))
        End Sub

        <Test>
        Public Sub Bancs_SenseBancPerDefecteNoEsDesa()
            con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, PerDefecte) Values (900901, 'Banc prova', 9009, 0)")
            Dim f = Obre(Of MantenimentBancs)()
            f.DGVisorBancs.Rows(0).Cells("Swift").Value = "BACAADAD"
            dialegs.Resposta = DialogResult.No
            f.BtGuardar.PerformClick()
            Assert.IsTrue(dialegs.Missatges.Any(Function(m) m.Contains("banc per defecte")))
            Assert.IsTrue(IsDBNull(Escalar(con, "Select Swift From bancs Where IdEmpresa=9009")))
        End Sub

        ''' <summary>A new bank with no default one, closed with Guardar and Yes to saving: the save is refused, the form
        ''' stays open with the bank, and it is saved once made the default.</summary>
        <Test>
        Public Sub Bancs_TancarAmbElDesarRefusatNoPerdElBancNou()
            con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, PerDefecte) Values (900901, 'Banc prova', 9009, 1)")
            Dim f = Obre(Of MantenimentBancs)()
            Dim g = f.DGVisorBancs
            f.TbtNou.PerformClick()
            If g.BeginEdit(True) Then g.EditingControl.Text = "Banc nou"
            Clic(g, "PerDefecte", 0)
            dialegs.Resposta = DialogResult.Yes
            f.BtGuardar.PerformClick()
            Assert.IsTrue(dialegs.Missatges.Any(Function(m) m.Contains("Guardar abans de sortir")))
            Assert.IsTrue(f.Visible)
            Clic(g, "PerDefecte", 1)
            f.BtGuardar.PerformClick()
            Assert.AreEqual("Banc nou:1,Banc prova:0", Escalar(con, "Select Group_Concat(NomBanc, ':', PerDefecte Order By NomBanc) From bancs Where IdEmpresa=9009"))
        End Sub

        ''' <summary>A Swift typed into the only bank, not the default one: Guardar refuses and the close asks to save.</summary>
        <Test>
        Public Sub Bancs_EdicioDeLaFilaActualRefusadaDemanaDesarEnTancar()
            con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, PerDefecte) Values (900901, 'Banc prova', 9009, 0)")
            Dim f = Obre(Of MantenimentBancs)()
            Dim g = f.DGVisorBancs
            Clic(g, "Swift", 0)
            If g.BeginEdit(True) Then g.EditingControl.Text = "BACAADAD"
            dialegs.Resposta = DialogResult.Yes
            f.BtGuardar.PerformClick()
            Assert.IsTrue(dialegs.Missatges.Any(Function(m) m.Contains("Guardar abans de sortir")))
            Assert.IsTrue(f.Visible)
            Assert.AreEqual("BACAADAD", g.Rows(0).Cells("Swift").Value)
        End Sub

        ''' <summary>A bank deleted elsewhere while the form shows it, then edited here: Ctrl+S says the banks were not saved.</summary>
        <Test>
        Public Sub Bancs_DesarQueFallaHoDiu()
            con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, PerDefecte) Values (900901, 'Banc prova', 9009, 1)")
            Dim f = Obre(Of MantenimentBancs)()
            con.ExecutaInsert("Delete From bancs Where IdEmpresa=9009")
            f.DGVisorBancs.Rows(0).Cells("Swift").Value = "BACAADAD"
            Invoca(f, "MantenimentBancs_KeyDown", f, New KeyEventArgs(Keys.Control Or Keys.S))
            Espera()
            Assert.IsTrue(dialegs.Missatges.Any(Function(m) m.Contains("No s'han pogut desar els bancs")))
        End Sub

        <Test>
        Public Sub FrmIBAN_AcceptaElValidIRefusaElsErronis()
            Dim f As New frmIBAN
            forms.Add(f)
            Assert.AreEqual("ok", f.checkIBAN("ES91 2100 0418 4502 0005 1332"))
            Assert.AreEqual("ES9121000418450200051332", frmIBAN.getIBANformat())
            Assert.AreEqual("Codi IBAN no vàlid.", f.checkIBAN("ES91 2100 0418 4502 0005 1333"))
            Assert.AreEqual("Format codi IBAN no vàlid.", f.checkIBAN("ES91"))
            ' A right checksum with the wrong length names the code's own country.
            Assert.AreEqual("Llargada IBAN no vàlida per codi país 'ES'", f.checkIBAN("ES98 2100 0418 4502 0005 133"))
        End Sub

        ''' <summary>An IBAN pasted with a full stop after it is refused as a bad format.</summary>
        <Test>
        Public Sub FrmIBAN_RefusaElCodiAmbUnPuntAlFinal()
            Dim f As New frmIBAN
            forms.Add(f)
            Assert.AreEqual("Format codi IBAN no vàlid.", f.checkIBAN("ES91 2100 0418 4502 0005 1332."))
        End Sub

        <Test>
        Public Sub Divisa_NovaCreaElComptedeDiferenciesDeCanvi()
            con.ExecutaInsert("Insert Into moneda Values (1, 'EUR', 'Euro', 1, '2026-01-01', 'Masculi', 9009, '9009')")
            Dim f = Obre(Of MantenimentDivi)()
            Invoca(f, "netejar")
            f.txtCodiDivisa.Text = "2"
            Invoca(f, "txtCodiDivisa_LostFocus", f, EventArgs.Empty)
            f.TxtNomDiv.Text = "Dòlar"
            f.TxtSimbol.Text = "USD"
            f.TxtValorCanvi.Text = "1,08"
            Invoca(f, "guardar")

            Assert.AreEqual(1.08, CDbl(Escalar(con, "Select Valor From moneda Where IdEmpresa=9009 And NomExercici='9009' And id=2")), 0.000001)
            Assert.AreEqual("DIFERÈNCIES NEGATIVES DE CANVI Dòlar", Escalar(con, "Select Designacio From placompte Where IdEmpresa=9009 And NomExercici='9009' And Compte=66800002"))
            Assert.AreEqual(668000L, CLng(Escalar(con, "Select CompteSuperior From placompte Where IdEmpresa=9009 And Compte=66800002")))
            Assert.AreEqual(1L, CLng(Escalar(con, "Select Count(*) From placompte Where IdEmpresa=9009 And Compte=66800001")))

            f.TBTImprimir.PerformClick()
            Dim visor = Application.OpenForms.OfType(Of VisorDivises)().Single()
            forms.Add(visor)
            StringAssert.Contains("Dòlar", TextInforme(visor.ImpDivises1))
        End Sub

        ''' <summary>The euro picked in the grid, then a new code typed last and Guardar on the toolbar (the code box keeps
        ''' the focus): the new currency is inserted and the euro stays.</summary>
        <Test>
        Public Sub Divisa_CodiNouEscritDarrerEsDesaComANova()
            con.ExecutaInsert("Insert Into moneda Values (1, 'EUR', 'Euro', 1, '2026-01-01', 'Masculi', 9009, '9009')")
            Dim f = Obre(Of MantenimentDivi)()
            Invoca(f, "DGVDivisa_CellContentClick", f.DGVDivisa, New DataGridViewCellEventArgs(0, 0))
            f.TxtNomDiv.Text = "Dòlar"
            f.TxtSimbol.Text = "USD"
            f.TxtValorCanvi.Text = "1,08"
            f.txtCodiDivisa.Text = "2"
            f.GuardarDivisa.PerformClick()
            Assert.AreEqual("1:Euro,2:Dòlar", Escalar(con, "Select Group_Concat(id, ':', NomMoneda Order By id) From moneda Where IdEmpresa=9009"))
        End Sub

        <Test>
        Public Sub Divisa_UsadaAlMajorNoEsBorra()
            con.ExecutaInsert("Insert Into moneda Values (2, 'USD', 'Dòlar', 1.1, '2026-01-01', 'Masculi', 9009, '9009')")
            con.ExecutaInsert("Insert Into major (Operacio, Apunt, Dates, Compte, Debit, EstatOperacio, NomExercici, IdEmpresa, Moneda) Values (1, 1, '01/02/2026', '57000001', 5, 'Diari', '9009', 9009, '2')")
            Dim f = Obre(Of MantenimentDivi)()
            f.txtCodiDivisa.Text = "2"
            Invoca(f, "BorrarDivisa_Click", f, EventArgs.Empty)
            Assert.IsTrue(dialegs.Missatges.Any(Function(m) m.Contains("te moviment dintre del major")))
            Assert.AreEqual(1L, CLng(Escalar(con, "Select Count(*) From moneda Where IdEmpresa=9009")))
        End Sub

        ''' <summary>The filter of PlaComptes' print button shows the range's accounts in ImpInformes.</summary>
        <Test>
        Public Sub LlistatPlaComptes_MostraElsComptesDelRang()
            Prova.Compte(con, 43, 0)
            Prova.Compte(con, 43000001, 43)
            Prova.Compte(con, 57, 0)
            Dim ds As New DSMySql
            Dim f As New FiltreComptes(ds, con)
            forms.Add(f)
            f.Show()
            Espera()
            f.TxtCompteMin.Text = "43"
            f.TxtCompteMax.Text = "43"
            f.btnVisualitzar.PerformClick()
            Espera()
            Dim visor = Application.OpenForms.OfType(Of ImpInformes)().Single()
            forms.Add(visor)
            Dim text As String = TextInforme(visor.ImpComptes)
            StringAssert.EndsWith("ImpPlaCompte.rpt", visor.ImpComptes.FileName)
            StringAssert.Contains("43000001", text)
            StringAssert.DoesNotContain("Compte 57", text)
            StringAssert.Contains("Peu 9009", text)
        End Sub

        ''' <summary>The filter made from a filled chart alone opens on the range of its first and last groups and lists it.</summary>
        <Test>
        Public Sub LlistatPlaComptesNomesAmbElDataset_ObreILlista()
            For Each c In {4L, 43L, 43000001L, 5L, 57L}
                Prova.Compte(con, c, If(c < 10, 0, CLng(c.ToString().Substring(0, 1))))
            Next
            Dim ds As New DSMySql
            Dim da As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From placompte Where IdEmpresa=9009 Order By Cast(Compte As Char)", con.myCon)
            da.Fill(ds, "placompte")
            Dim f As New FiltreComptes(CType(ds, DataSet))
            forms.Add(f)
            f.Show()
            Espera()
            StringAssert.Contains("Empresa prova 9009", f.Text)
            Assert.AreEqual("5", f.TxtCompteMax.Text)
            f.btnVisualitzar.PerformClick()
            Espera()
            Dim visor = Application.OpenForms.OfType(Of ImpInformes)().Single()
            forms.Add(visor)
            StringAssert.Contains("43000001", TextInforme(visor.ImpComptes))
        End Sub

        ''' <summary>With the optional data, the listing ordered by code lists the accounts from the lowest up.</summary>
        <Test>
        Public Sub LlistatPlaComptesAmbDadesOpcionals_OrdenatPerCodiVaDeMenorAMajor()
            Prova.Compte(con, 43, 0)
            Prova.Compte(con, 43000001, 43)
            Prova.Compte(con, 43000002, 43)
            Dim ds As New DSMySql
            Dim f As New FiltreComptes(ds, con)
            forms.Add(f)
            f.Show()
            Espera()
            f.TxtCompteMin.Text = "43"
            f.TxtCompteMax.Text = "43"
            f.cbDadesOpcions.Checked = True
            f.btnVisualitzar.PerformClick()
            Espera()
            forms.Add(Application.OpenForms.OfType(Of ImpInformes)().Single())
            CollectionAssert.AreEqual({43L, 43000001L, 43000002L}, ds.placompteEx.Select(Function(r) CLng(r("Compte"))).ToArray())
        End Sub
    End Class

End Namespace
