Partial Class EntradaDades
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("LlibreMajor", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Operacio")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Apunt")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dates")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Moneda")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Canvi")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Compte")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Clau")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Debit")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Venciment")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EstatOperacio")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Usuari")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Credit")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NomExercici")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CentreCost")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("id")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Concepte")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Conciliat")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DescCompte")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Import")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdEmpresa")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContConci")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumAmortitzacio")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Document")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImportMultiM")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IGIValor")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BaseImponible")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings1 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("TotalDebit", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Debit", 7, True, "LlibreMajor", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.Right, "Debit", 7, True)
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings2 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("TotalCredit", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Credit", 11, True, "LlibreMajor", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.Right, "Credit", 11, True)
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings3 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("DifDebit", Infragistics.Win.UltraWinGrid.SummaryType.Formula, "[TotalDebit()]-[TotalCredit()]", Nothing, -1, False, Nothing, -1, Infragistics.Win.UltraWinGrid.SummaryPosition.Right, "Debit", 7, True)
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ColScrollRegion1 As Infragistics.Win.UltraWinGrid.ColScrollRegion = New Infragistics.Win.UltraWinGrid.ColScrollRegion(1342)
        Dim ColScrollRegion2 As Infragistics.Win.UltraWinGrid.ColScrollRegion = New Infragistics.Win.UltraWinGrid.ColScrollRegion(-7)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntradaDades))
        Me.TBEines = New System.Windows.Forms.ToolStrip()
        Me.TBTNou = New System.Windows.Forms.ToolStripButton()
        Me.TBTGuardar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.TBTBorrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TBTDesfer = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TBTAdjuntarArxiu = New System.Windows.Forms.ToolStripButton()
        Me.TBTVisualitzar = New System.Windows.Forms.ToolStripButton()
        Me.TBTImprimir = New System.Windows.Forms.ToolStripButton()
        Me.TbtVisualSaldos = New System.Windows.Forms.ToolStripButton()
        Me.TBTDiari = New System.Windows.Forms.ToolStripButton()
        Me.TBTExtractes = New System.Windows.Forms.ToolStripButton()
        Me.TBTOpesInca = New System.Windows.Forms.ToolStripButton()
        Me.TBTExportar = New System.Windows.Forms.ToolStripButton()
        Me.TBTDuplicar = New System.Windows.Forms.ToolStripButton()
        Me.tRefAjuda = New System.Windows.Forms.ToolStripButton()
        Me.TBTCalculadora = New System.Windows.Forms.ToolStripButton()
        Me.GBDivises = New System.Windows.Forms.GroupBox()
        Me.TxtValorB = New G2NETControls.G2TextBox()
        Me.TxtValor = New G2NETControls.G2TextBox()
        Me.LDivB = New System.Windows.Forms.Label()
        Me.LdivA = New System.Windows.Forms.Label()
        Me.CbDivisa = New System.Windows.Forms.ComboBox()
        Me.DsDivA = New DsMajor()
        Me.Ldivisa = New System.Windows.Forms.Label()
        Me.CBDivB = New System.Windows.Forms.ComboBox()
        Me.Lcanvis = New System.Windows.Forms.Label()
        Me.GB1 = New System.Windows.Forms.GroupBox()
        Me.BtBorrarFitxerAdjunt = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TBTPrimer = New System.Windows.Forms.ToolStripButton()
        Me.TBTAnterior = New System.Windows.Forms.ToolStripButton()
        Me.TBTSeguent = New System.Windows.Forms.ToolStripButton()
        Me.TBTUltim = New System.Windows.Forms.ToolStripButton()
        Me.LFitx = New System.Windows.Forms.Label()
        Me.TxtOp = New G2NETControls.G2TextBox()
        Me.TxtEstat = New System.Windows.Forms.ComboBox()
        Me.CbFitxAd = New System.Windows.Forms.ComboBox()
        Me.Lop = New System.Windows.Forms.Label()
        Me.txtExercici = New System.Windows.Forms.TextBox()
        Me.LUsr = New System.Windows.Forms.Label()
        Me.LExercici = New System.Windows.Forms.Label()
        Me.LEstat = New System.Windows.Forms.Label()
        Me.txtUsr = New System.Windows.Forms.TextBox()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsConceptes = New DsMajor()
        Me.DtFecha = New System.Windows.Forms.DateTimePicker()
        Me.DsMajorEdit = New DsMajor()
        Me.Ldata = New System.Windows.Forms.Label()
        Me.TxtSaldoCredit = New System.Windows.Forms.TextBox()
        Me.TxtSumCredit = New System.Windows.Forms.TextBox()
        Me.TxtSumDebit = New System.Windows.Forms.TextBox()
        Me.txtSaldo = New System.Windows.Forms.TextBox()
        Me.DsPlaCompte = New DsMajor()
        Me.TimerStopEvents = New System.Windows.Forms.Timer(Me.components)
        Me.DGVisor = New System.Windows.Forms.DataGridView()
        Me.OperacioInca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ApuntDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dates = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClauDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConcepteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescCompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CentreCostDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MonedaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BaseImponible = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IGIValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DebitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CreditDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VencimentDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstatOperacioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UsuariDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CanviDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContConciDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConciliatDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Saldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DsInca = New DsMajorSp()
        Me.CalcManager = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
        Me.BtExportar = New System.Windows.Forms.Button()
        Me.BtImprimir = New System.Windows.Forms.Button()
        Me.BtVisualitzar = New System.Windows.Forms.Button()
        Me.BtPendents = New System.Windows.Forms.Button()
        Me.BTExtracte = New System.Windows.Forms.Button()
        Me.BTDiari = New System.Windows.Forms.Button()
        Me.BtSaldo = New System.Windows.Forms.Button()
        Me.OFDFitxerAdj = New System.Windows.Forms.OpenFileDialog()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.TXTSQLCanvi = New ControlsNetHermes.G2MaskedTextBox()
        Me.BTTornaGraella = New System.Windows.Forms.Button()
        Me.TXTSQLCanviSaldo = New ControlsNetHermes.G2MaskedTextBox()
        Me.lblSdoAnt1 = New System.Windows.Forms.Label()
        Me.lblSdoAnt2 = New System.Windows.Forms.Label()
        Me.btnDuplicar = New System.Windows.Forms.Button()
        Me.bPagaments = New System.Windows.Forms.Button()
        Me.bCobraments = New System.Windows.Forms.Button()
        Me.lSaldo = New System.Windows.Forms.Label()
        Me.pBases = New System.Windows.Forms.Panel()
        Me.lImportIGI3 = New System.Windows.Forms.Label()
        Me.lImportIGIText3 = New System.Windows.Forms.Label()
        Me.lIGI3 = New System.Windows.Forms.Label()
        Me.lIGIText3 = New System.Windows.Forms.Label()
        Me.lBaseImponibleText3 = New System.Windows.Forms.Label()
        Me.lBaseImponible3 = New System.Windows.Forms.Label()
        Me.lImportIGI2 = New System.Windows.Forms.Label()
        Me.lImportIGIText2 = New System.Windows.Forms.Label()
        Me.lIGI2 = New System.Windows.Forms.Label()
        Me.lIGIText2 = New System.Windows.Forms.Label()
        Me.lBaseImponible2 = New System.Windows.Forms.Label()
        Me.lBaseImponibleText2 = New System.Windows.Forms.Label()
        Me.lImportIGI = New System.Windows.Forms.Label()
        Me.lImportIGIText = New System.Windows.Forms.Label()
        Me.lIGI = New System.Windows.Forms.Label()
        Me.lIGIText = New System.Windows.Forms.Label()
        Me.lBaseImponibleText = New System.Windows.Forms.Label()
        Me.lNRTText = New System.Windows.Forms.Label()
        Me.lNRT = New System.Windows.Forms.Label()
        Me.lBaseImponible = New System.Windows.Forms.Label()
        Me.DGVEditable = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.TBEines.SuspendLayout
        Me.GBDivises.SuspendLayout
        CType(Me.DsDivA,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GB1.SuspendLayout
        Me.ToolStrip1.SuspendLayout
        CType(Me.BindingSource1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DsConceptes,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DsMajorEdit,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DsPlaCompte,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DGVisor,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DsInca,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CalcManager,System.ComponentModel.ISupportInitialize).BeginInit
        Me.pBases.SuspendLayout
        CType(Me.DGVEditable,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'TBEines
        '
        Me.TBEines.AutoSize = false
        Me.TBEines.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTNou, Me.TBTGuardar, Me.ToolStripLabel1, Me.TBTBorrar, Me.ToolStripSeparator1, Me.TBTDesfer, Me.ToolStripSeparator2, Me.TBTAdjuntarArxiu, Me.TBTVisualitzar, Me.TBTImprimir, Me.TbtVisualSaldos, Me.TBTDiari, Me.TBTExtractes, Me.TBTOpesInca, Me.TBTExportar, Me.TBTDuplicar, Me.tRefAjuda, Me.TBTCalculadora})
        Me.TBEines.Location = New System.Drawing.Point(0, 0)
        Me.TBEines.Name = "TBEines"
        Me.TBEines.Size = New System.Drawing.Size(1344, 30)
        Me.TBEines.TabIndex = 2
        Me.TBEines.Text = "ToolStrip1"
        '
        'TBTNou
        '
        Me.TBTNou.AutoSize = false
        Me.TBTNou.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTNou.Image = My.Resources.Resources.Nou_20
        Me.TBTNou.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TBTNou.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTNou.Name = "TBTNou"
        Me.TBTNou.Size = New System.Drawing.Size(27, 27)
        Me.TBTNou.Text = "ToolStripButton1"
        Me.TBTNou.ToolTipText = "Nova operació (Ctrl+N)"
        '
        'TBTGuardar
        '
        Me.TBTGuardar.AutoSize = false
        Me.TBTGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTGuardar.Image = My.Resources.Resources.Diskette_20
        Me.TBTGuardar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TBTGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTGuardar.Name = "TBTGuardar"
        Me.TBTGuardar.Size = New System.Drawing.Size(27, 27)
        Me.TBTGuardar.Text = "ToolStripButton2"
        Me.TBTGuardar.ToolTipText = "Guardar operació (Ctrl+S)"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.AutoSize = false
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(15, 32)
        Me.ToolStripLabel1.Text = "    "
        '
        'TBTBorrar
        '
        Me.TBTBorrar.AutoSize = false
        Me.TBTBorrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTBorrar.Image = My.Resources.Resources.Paperera_20
        Me.TBTBorrar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TBTBorrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTBorrar.Name = "TBTBorrar"
        Me.TBTBorrar.Size = New System.Drawing.Size(27, 27)
        Me.TBTBorrar.Text = "ToolStripButton3"
        Me.TBTBorrar.ToolTipText = "Eliminar operació"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 30)
        '
        'TBTDesfer
        '
        Me.TBTDesfer.AutoSize = false
        Me.TBTDesfer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTDesfer.Image = My.Resources.Resources.Desfer
        Me.TBTDesfer.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TBTDesfer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTDesfer.Name = "TBTDesfer"
        Me.TBTDesfer.Size = New System.Drawing.Size(27, 27)
        Me.TBTDesfer.Text = "ToolStripButton4"
        Me.TBTDesfer.ToolTipText = "Desfer canvis"
        Me.TBTDesfer.Visible = false
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 30)
        Me.ToolStripSeparator2.Visible = false
        '
        'TBTAdjuntarArxiu
        '
        Me.TBTAdjuntarArxiu.AutoSize = false
        Me.TBTAdjuntarArxiu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTAdjuntarArxiu.Image = My.Resources.Resources.new_200
        Me.TBTAdjuntarArxiu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TBTAdjuntarArxiu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTAdjuntarArxiu.Name = "TBTAdjuntarArxiu"
        Me.TBTAdjuntarArxiu.Size = New System.Drawing.Size(27, 27)
        Me.TBTAdjuntarArxiu.ToolTipText = "Adjuntar document"
        '
        'TBTVisualitzar
        '
        Me.TBTVisualitzar.AutoSize = false
        Me.TBTVisualitzar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.TBTVisualitzar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TBTVisualitzar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTVisualitzar.Name = "TBTVisualitzar"
        Me.TBTVisualitzar.Size = New System.Drawing.Size(27, 27)
        Me.TBTVisualitzar.Text = "Previsualitzar impressió"
        Me.TBTVisualitzar.Visible = false
        '
        'TBTImprimir
        '
        Me.TBTImprimir.AutoSize = false
        Me.TBTImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTImprimir.Image = My.Resources.Resources.Impressora
        Me.TBTImprimir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TBTImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTImprimir.Name = "TBTImprimir"
        Me.TBTImprimir.Size = New System.Drawing.Size(27, 27)
        Me.TBTImprimir.Text = "Imprimir"
        Me.TBTImprimir.ToolTipText = "Imprimir"
        Me.TBTImprimir.Visible = false
        '
        'TbtVisualSaldos
        '
        Me.TbtVisualSaldos.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TbtVisualSaldos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtVisualSaldos.Image = My.Resources.Resources.S
        Me.TbtVisualSaldos.ImageTransparentColor = System.Drawing.Color.White
        Me.TbtVisualSaldos.Name = "TbtVisualSaldos"
        Me.TbtVisualSaldos.Size = New System.Drawing.Size(23, 27)
        Me.TbtVisualSaldos.ToolTipText = "Visualització de saldos"
        Me.TbtVisualSaldos.Visible = false
        '
        'TBTDiari
        '
        Me.TBTDiari.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TBTDiari.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTDiari.Image = My.Resources.Resources.D
        Me.TBTDiari.ImageTransparentColor = System.Drawing.Color.White
        Me.TBTDiari.Name = "TBTDiari"
        Me.TBTDiari.Size = New System.Drawing.Size(23, 27)
        Me.TBTDiari.Text = "ToolStripButton2"
        Me.TBTDiari.Visible = false
        '
        'TBTExtractes
        '
        Me.TBTExtractes.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TBTExtractes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTExtractes.Image = My.Resources.Resources.E
        Me.TBTExtractes.ImageTransparentColor = System.Drawing.Color.White
        Me.TBTExtractes.Name = "TBTExtractes"
        Me.TBTExtractes.Size = New System.Drawing.Size(23, 27)
        Me.TBTExtractes.ToolTipText = "Extractes"
        Me.TBTExtractes.Visible = false
        '
        'TBTOpesInca
        '
        Me.TBTOpesInca.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TBTOpesInca.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTOpesInca.Image = My.Resources.Resources.P
        Me.TBTOpesInca.ImageTransparentColor = System.Drawing.Color.White
        Me.TBTOpesInca.Name = "TBTOpesInca"
        Me.TBTOpesInca.Size = New System.Drawing.Size(23, 27)
        Me.TBTOpesInca.Text = "Operacions en estat esborrany"
        Me.TBTOpesInca.Visible = false
        '
        'TBTExportar
        '
        Me.TBTExportar.AutoSize = false
        Me.TBTExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTExportar.Image = My.Resources.Resources.exp_161
        Me.TBTExportar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TBTExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTExportar.Name = "TBTExportar"
        Me.TBTExportar.Size = New System.Drawing.Size(27, 27)
        Me.TBTExportar.Text = "Exportar"
        Me.TBTExportar.Visible = false
        '
        'TBTDuplicar
        '
        Me.TBTDuplicar.AutoSize = false
        Me.TBTDuplicar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTDuplicar.Image = My.Resources.Resources.duplicar
        Me.TBTDuplicar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTDuplicar.Name = "TBTDuplicar"
        Me.TBTDuplicar.Size = New System.Drawing.Size(27, 27)
        Me.TBTDuplicar.Text = "Duplicar operacions"
        Me.TBTDuplicar.Visible = false
        '
        'tRefAjuda
        '
        Me.tRefAjuda.AutoSize = false
        Me.tRefAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tRefAjuda.Image = My.Resources.Resources.Interrogant_20
        Me.tRefAjuda.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tRefAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tRefAjuda.Name = "tRefAjuda"
        Me.tRefAjuda.Size = New System.Drawing.Size(27, 27)
        Me.tRefAjuda.Text = "Ajuda sobre entrada operacions"
        Me.tRefAjuda.ToolTipText = "Ajuda entrada operacions"
        '
        'TBTCalculadora
        '
        Me.TBTCalculadora.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TBTCalculadora.AutoSize = false
        Me.TBTCalculadora.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTCalculadora.Image = My.Resources.Resources.calculadora
        Me.TBTCalculadora.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TBTCalculadora.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTCalculadora.Name = "TBTCalculadora"
        Me.TBTCalculadora.Size = New System.Drawing.Size(27, 27)
        Me.TBTCalculadora.Text = "Calculadora (F5)"
        '
        'GBDivises
        '
        Me.GBDivises.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.GBDivises.Controls.Add(Me.TxtValorB)
        Me.GBDivises.Controls.Add(Me.TxtValor)
        Me.GBDivises.Controls.Add(Me.LDivB)
        Me.GBDivises.Controls.Add(Me.LdivA)
        Me.GBDivises.Controls.Add(Me.CbDivisa)
        Me.GBDivises.Controls.Add(Me.Ldivisa)
        Me.GBDivises.Controls.Add(Me.CBDivB)
        Me.GBDivises.Controls.Add(Me.Lcanvis)
        Me.GBDivises.Location = New System.Drawing.Point(125, 133)
        Me.GBDivises.Name = "GBDivises"
        Me.GBDivises.Size = New System.Drawing.Size(222, 85)
        Me.GBDivises.TabIndex = 2
        Me.GBDivises.TabStop = false
        '
        'TxtValorB
        '
        Me.TxtValorB.G2FiltraTecla = false
        Me.TxtValorB.G2Numeric = false
        Me.TxtValorB.G2NumeroDecimals = -1
        Me.TxtValorB.Location = New System.Drawing.Point(115, 56)
        Me.TxtValorB.Name = "TxtValorB"
        Me.TxtValorB.Size = New System.Drawing.Size(100, 20)
        Me.TxtValorB.TabIndex = 6
        Me.TxtValorB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtValor
        '
        Me.TxtValor.G2FiltraTecla = false
        Me.TxtValor.G2Numeric = false
        Me.TxtValor.G2NumeroDecimals = -1
        Me.TxtValor.Location = New System.Drawing.Point(115, 30)
        Me.TxtValor.Name = "TxtValor"
        Me.TxtValor.Size = New System.Drawing.Size(100, 20)
        Me.TxtValor.TabIndex = 4
        Me.TxtValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LDivB
        '
        Me.LDivB.AutoSize = true
        Me.LDivB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LDivB.Location = New System.Drawing.Point(9, 60)
        Me.LDivB.Name = "LDivB"
        Me.LDivB.Size = New System.Drawing.Size(15, 13)
        Me.LDivB.TabIndex = 190
        Me.LDivB.Text = "B"
        '
        'LdivA
        '
        Me.LdivA.AutoSize = true
        Me.LdivA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LdivA.Location = New System.Drawing.Point(9, 33)
        Me.LdivA.Name = "LdivA"
        Me.LdivA.Size = New System.Drawing.Size(15, 13)
        Me.LdivA.TabIndex = 189
        Me.LdivA.Text = "A"
        '
        'CbDivisa
        '
        Me.CbDivisa.DataSource = Me.DsDivA.Divises
        Me.CbDivisa.DisplayMember = "NomMoneda"
        Me.CbDivisa.FormattingEnabled = true
        Me.CbDivisa.Location = New System.Drawing.Point(29, 29)
        Me.CbDivisa.Name = "CbDivisa"
        Me.CbDivisa.Size = New System.Drawing.Size(77, 21)
        Me.CbDivisa.TabIndex = 3
        Me.CbDivisa.ValueMember = "id"
        '
        'DsDivA
        '
        Me.DsDivA.DataSetName = "DsMajor"
        Me.DsDivA.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Ldivisa
        '
        Me.Ldivisa.AutoSize = true
        Me.Ldivisa.Location = New System.Drawing.Point(32, 14)
        Me.Ldivisa.Name = "Ldivisa"
        Me.Ldivisa.Size = New System.Drawing.Size(36, 13)
        Me.Ldivisa.TabIndex = 167
        Me.Ldivisa.Text = "Divisa"
        '
        'CBDivB
        '
        Me.CBDivB.DataSource = Me.DsDivA.Divises2
        Me.CBDivB.DisplayMember = "NomMoneda"
        Me.CBDivB.FormattingEnabled = true
        Me.CBDivB.Location = New System.Drawing.Point(29, 56)
        Me.CBDivB.Name = "CBDivB"
        Me.CBDivB.Size = New System.Drawing.Size(77, 21)
        Me.CBDivB.TabIndex = 5
        Me.CBDivB.ValueMember = "id"
        '
        'Lcanvis
        '
        Me.Lcanvis.AutoSize = true
        Me.Lcanvis.Location = New System.Drawing.Point(141, 14)
        Me.Lcanvis.Name = "Lcanvis"
        Me.Lcanvis.Size = New System.Drawing.Size(34, 13)
        Me.Lcanvis.TabIndex = 168
        Me.Lcanvis.Text = "Canvi"
        '
        'GB1
        '
        Me.GB1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.GB1.Controls.Add(Me.BtBorrarFitxerAdjunt)
        Me.GB1.Controls.Add(Me.ToolStrip1)
        Me.GB1.Controls.Add(Me.LFitx)
        Me.GB1.Controls.Add(Me.TxtOp)
        Me.GB1.Controls.Add(Me.TxtEstat)
        Me.GB1.Controls.Add(Me.CbFitxAd)
        Me.GB1.Controls.Add(Me.Lop)
        Me.GB1.Controls.Add(Me.txtExercici)
        Me.GB1.Controls.Add(Me.LUsr)
        Me.GB1.Controls.Add(Me.LExercici)
        Me.GB1.Controls.Add(Me.LEstat)
        Me.GB1.Controls.Add(Me.txtUsr)
        Me.GB1.Location = New System.Drawing.Point(2, 42)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(480, 85)
        Me.GB1.TabIndex = 179
        Me.GB1.TabStop = false
        '
        'BtBorrarFitxerAdjunt
        '
        Me.BtBorrarFitxerAdjunt.Location = New System.Drawing.Point(390, 54)
        Me.BtBorrarFitxerAdjunt.Name = "BtBorrarFitxerAdjunt"
        Me.BtBorrarFitxerAdjunt.Size = New System.Drawing.Size(84, 23)
        Me.BtBorrarFitxerAdjunt.TabIndex = 202
        Me.BtBorrarFitxerAdjunt.Text = "Es&borrar fitxer"
        Me.BtBorrarFitxerAdjunt.UseVisualStyleBackColor = true
        Me.BtBorrarFitxerAdjunt.Visible = false
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTPrimer, Me.TBTAnterior, Me.TBTSeguent, Me.TBTUltim})
        Me.ToolStrip1.Location = New System.Drawing.Point(7, 51)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(104, 25)
        Me.ToolStrip1.TabIndex = 195
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TBTPrimer
        '
        Me.TBTPrimer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTPrimer.Image = My.Resources.Resources.skipb_16
        Me.TBTPrimer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTPrimer.Name = "TBTPrimer"
        Me.TBTPrimer.Size = New System.Drawing.Size(23, 22)
        '
        'TBTAnterior
        '
        Me.TBTAnterior.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTAnterior.Image = My.Resources.Resources.rewnd_16
        Me.TBTAnterior.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTAnterior.Name = "TBTAnterior"
        Me.TBTAnterior.Size = New System.Drawing.Size(23, 22)
        '
        'TBTSeguent
        '
        Me.TBTSeguent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTSeguent.Image = My.Resources.Resources.fastf_16
        Me.TBTSeguent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTSeguent.Name = "TBTSeguent"
        Me.TBTSeguent.Size = New System.Drawing.Size(23, 22)
        '
        'TBTUltim
        '
        Me.TBTUltim.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTUltim.Image = My.Resources.Resources.skipf_16
        Me.TBTUltim.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTUltim.Name = "TBTUltim"
        Me.TBTUltim.Size = New System.Drawing.Size(23, 22)
        '
        'LFitx
        '
        Me.LFitx.AutoSize = true
        Me.LFitx.Location = New System.Drawing.Point(119, 59)
        Me.LFitx.Name = "LFitx"
        Me.LFitx.Size = New System.Drawing.Size(75, 13)
        Me.LFitx.TabIndex = 201
        Me.LFitx.Text = "Fitxers Adjunts"
        Me.LFitx.Visible = false
        '
        'TxtOp
        '
        Me.TxtOp.BackColor = System.Drawing.SystemColors.Control
        Me.TxtOp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtOp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.TxtOp.G2FiltraTecla = false
        Me.TxtOp.G2Numeric = false
        Me.TxtOp.G2NumeroDecimals = -1
        Me.TxtOp.Location = New System.Drawing.Point(7, 28)
        Me.TxtOp.Name = "TxtOp"
        Me.TxtOp.ReadOnly = true
        Me.TxtOp.Size = New System.Drawing.Size(104, 26)
        Me.TxtOp.TabIndex = 194
        Me.TxtOp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtEstat
        '
        Me.TxtEstat.Enabled = false
        Me.TxtEstat.FormattingEnabled = true
        Me.TxtEstat.Items.AddRange(New Object() {"Diari", "Esborrany", "Tancat"})
        Me.TxtEstat.Location = New System.Drawing.Point(223, 27)
        Me.TxtEstat.Name = "TxtEstat"
        Me.TxtEstat.Size = New System.Drawing.Size(100, 21)
        Me.TxtEstat.TabIndex = 193
        '
        'CbFitxAd
        '
        Me.CbFitxAd.FormattingEnabled = true
        Me.CbFitxAd.Location = New System.Drawing.Point(200, 56)
        Me.CbFitxAd.Name = "CbFitxAd"
        Me.CbFitxAd.Size = New System.Drawing.Size(184, 21)
        Me.CbFitxAd.TabIndex = 201
        Me.CbFitxAd.Visible = false
        '
        'Lop
        '
        Me.Lop.AutoSize = true
        Me.Lop.Location = New System.Drawing.Point(39, 11)
        Me.Lop.Name = "Lop"
        Me.Lop.Size = New System.Drawing.Size(50, 13)
        Me.Lop.TabIndex = 160
        Me.Lop.Text = "Operació"
        '
        'txtExercici
        '
        Me.txtExercici.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtExercici.Enabled = false
        Me.txtExercici.Location = New System.Drawing.Point(329, 28)
        Me.txtExercici.Name = "txtExercici"
        Me.txtExercici.ReadOnly = true
        Me.txtExercici.Size = New System.Drawing.Size(145, 20)
        Me.txtExercici.TabIndex = 171
        Me.txtExercici.TabStop = false
        '
        'LUsr
        '
        Me.LUsr.AutoSize = true
        Me.LUsr.Location = New System.Drawing.Point(143, 11)
        Me.LUsr.Name = "LUsr"
        Me.LUsr.Size = New System.Drawing.Size(37, 13)
        Me.LUsr.TabIndex = 162
        Me.LUsr.Text = "Usuari"
        '
        'LExercici
        '
        Me.LExercici.AutoSize = true
        Me.LExercici.Location = New System.Drawing.Point(326, 12)
        Me.LExercici.Name = "LExercici"
        Me.LExercici.Size = New System.Drawing.Size(44, 13)
        Me.LExercici.TabIndex = 170
        Me.LExercici.Text = "Exercici"
        '
        'LEstat
        '
        Me.LEstat.AutoSize = true
        Me.LEstat.Location = New System.Drawing.Point(252, 12)
        Me.LEstat.Name = "LEstat"
        Me.LEstat.Size = New System.Drawing.Size(31, 13)
        Me.LEstat.TabIndex = 163
        Me.LEstat.Text = "Estat"
        '
        'txtUsr
        '
        Me.txtUsr.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtUsr.Enabled = false
        Me.txtUsr.Location = New System.Drawing.Point(117, 28)
        Me.txtUsr.Name = "txtUsr"
        Me.txtUsr.ReadOnly = true
        Me.txtUsr.Size = New System.Drawing.Size(100, 20)
        Me.txtUsr.TabIndex = 158
        Me.txtUsr.TabStop = false
        Me.txtUsr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "OperacionsMajor"
        Me.BindingSource1.DataSource = Me.DsConceptes
        '
        'DsConceptes
        '
        Me.DsConceptes.DataSetName = "DsMajor"
        Me.DsConceptes.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DtFecha
        '
        Me.DtFecha.CalendarTitleBackColor = System.Drawing.Color.PaleGoldenrod
        Me.DtFecha.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsMajorEdit, "LlibreMajor.Dates", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DtFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DtFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFecha.Location = New System.Drawing.Point(14, 173)
        Me.DtFecha.Name = "DtFecha"
        Me.DtFecha.Size = New System.Drawing.Size(102, 22)
        Me.DtFecha.TabIndex = 1
        Me.DtFecha.Value = New Date(2007, 4, 2, 0, 0, 0, 0)
        '
        'DsMajorEdit
        '
        Me.DsMajorEdit.DataSetName = "DsMajor"
        Me.DsMajorEdit.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Ldata
        '
        Me.Ldata.AutoSize = true
        Me.Ldata.Location = New System.Drawing.Point(41, 157)
        Me.Ldata.Name = "Ldata"
        Me.Ldata.Size = New System.Drawing.Size(30, 13)
        Me.Ldata.TabIndex = 178
        Me.Ldata.Text = "Data"
        '
        'TxtSaldoCredit
        '
        Me.TxtSaldoCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.TxtSaldoCredit.BackColor = System.Drawing.Color.Orange
        Me.TxtSaldoCredit.Location = New System.Drawing.Point(839, 679)
        Me.TxtSaldoCredit.Name = "TxtSaldoCredit"
        Me.TxtSaldoCredit.ReadOnly = true
        Me.TxtSaldoCredit.Size = New System.Drawing.Size(81, 20)
        Me.TxtSaldoCredit.TabIndex = 192
        Me.TxtSaldoCredit.TabStop = false
        Me.TxtSaldoCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSaldoCredit.Visible = false
        '
        'TxtSumCredit
        '
        Me.TxtSumCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.TxtSumCredit.BackColor = System.Drawing.Color.White
        Me.TxtSumCredit.Location = New System.Drawing.Point(839, 658)
        Me.TxtSumCredit.MaxLength = 14
        Me.TxtSumCredit.Name = "TxtSumCredit"
        Me.TxtSumCredit.ReadOnly = true
        Me.TxtSumCredit.Size = New System.Drawing.Size(81, 20)
        Me.TxtSumCredit.TabIndex = 191
        Me.TxtSumCredit.TabStop = false
        Me.TxtSumCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSumCredit.Visible = false
        '
        'TxtSumDebit
        '
        Me.TxtSumDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.TxtSumDebit.BackColor = System.Drawing.Color.White
        Me.TxtSumDebit.Location = New System.Drawing.Point(757, 658)
        Me.TxtSumDebit.MaxLength = 14
        Me.TxtSumDebit.Name = "TxtSumDebit"
        Me.TxtSumDebit.ReadOnly = true
        Me.TxtSumDebit.Size = New System.Drawing.Size(81, 20)
        Me.TxtSumDebit.TabIndex = 190
        Me.TxtSumDebit.TabStop = false
        Me.TxtSumDebit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSumDebit.Visible = false
        '
        'txtSaldo
        '
        Me.txtSaldo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.txtSaldo.BackColor = System.Drawing.Color.Orange
        Me.txtSaldo.Location = New System.Drawing.Point(757, 679)
        Me.txtSaldo.Name = "txtSaldo"
        Me.txtSaldo.ReadOnly = true
        Me.txtSaldo.Size = New System.Drawing.Size(81, 20)
        Me.txtSaldo.TabIndex = 189
        Me.txtSaldo.TabStop = false
        Me.txtSaldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo.Visible = false
        '
        'DsPlaCompte
        '
        Me.DsPlaCompte.DataSetName = "DsMajor"
        Me.DsPlaCompte.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TimerStopEvents
        '
        Me.TimerStopEvents.Interval = 5000
        '
        'DGVisor
        '
        Me.DGVisor.AllowUserToAddRows = false
        Me.DGVisor.AllowUserToResizeRows = false
        Me.DGVisor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top or System.Windows.Forms.AnchorStyles.Bottom) _
            or System.Windows.Forms.AnchorStyles.Left) _
            or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.DGVisor.AutoGenerateColumns = false
        Me.DGVisor.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVisor.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.DGVisor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVisor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OperacioInca, Me.ApuntDataGridViewTextBoxColumn, Me.Dates, Me.ClauDataGridViewTextBoxColumn, Me.ConcepteDataGridViewTextBoxColumn, Me.CompteDataGridViewTextBoxColumn, Me.DescCompteDataGridViewTextBoxColumn, Me.CentreCostDataGridViewTextBoxColumn, Me.MonedaDataGridViewTextBoxColumn, Me.BaseImponible, Me.IGIValor, Me.DebitDataGridViewTextBoxColumn, Me.CreditDataGridViewTextBoxColumn, Me.VencimentDataGridViewTextBoxColumn, Me.EstatOperacioDataGridViewTextBoxColumn, Me.UsuariDataGridViewTextBoxColumn, Me.CanviDataGridViewTextBoxColumn, Me.IdDataGridViewTextBoxColumn, Me.ImportDataGridViewTextBoxColumn, Me.ContConciDataGridViewTextBoxColumn, Me.ConciliatDataGridViewTextBoxColumn, Me.Saldo})
        Me.DGVisor.DataMember = "Llibre"
        Me.DGVisor.DataSource = Me.DsInca
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVisor.DefaultCellStyle = DataGridViewCellStyle21
        Me.DGVisor.Location = New System.Drawing.Point(0, 247)
        Me.DGVisor.MultiSelect = false
        Me.DGVisor.Name = "DGVisor"
        Me.DGVisor.ReadOnly = true
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVisor.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVisor.RowHeadersVisible = false
        Me.DGVisor.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVisor.ShowCellErrors = false
        Me.DGVisor.ShowRowErrors = false
        Me.DGVisor.Size = New System.Drawing.Size(1342, 403)
        Me.DGVisor.TabIndex = 193
        Me.CalcManager.SetUseInCalcManager(Me.DGVisor,true)
        Me.DGVisor.Visible = false
        '
        'OperacioInca
        '
        Me.OperacioInca.DataPropertyName = "Operacio"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.OperacioInca.DefaultCellStyle = DataGridViewCellStyle2
        Me.OperacioInca.FillWeight = 50!
        Me.OperacioInca.HeaderText = "Núm."
        Me.OperacioInca.Name = "OperacioInca"
        Me.OperacioInca.ReadOnly = true
        '
        'ApuntDataGridViewTextBoxColumn
        '
        Me.ApuntDataGridViewTextBoxColumn.DataPropertyName = "Apunt"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ApuntDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.ApuntDataGridViewTextBoxColumn.FillWeight = 35!
        Me.ApuntDataGridViewTextBoxColumn.HeaderText = "Apunt"
        Me.ApuntDataGridViewTextBoxColumn.Name = "ApuntDataGridViewTextBoxColumn"
        Me.ApuntDataGridViewTextBoxColumn.ReadOnly = true
        '
        'Dates
        '
        Me.Dates.DataPropertyName = "Dates"
        Me.Dates.FillWeight = 65!
        Me.Dates.HeaderText = "Dates"
        Me.Dates.Name = "Dates"
        Me.Dates.ReadOnly = true
        '
        'ClauDataGridViewTextBoxColumn
        '
        Me.ClauDataGridViewTextBoxColumn.DataPropertyName = "Clau"
        Me.ClauDataGridViewTextBoxColumn.FillWeight = 30!
        Me.ClauDataGridViewTextBoxColumn.HeaderText = "Clau"
        Me.ClauDataGridViewTextBoxColumn.Name = "ClauDataGridViewTextBoxColumn"
        Me.ClauDataGridViewTextBoxColumn.ReadOnly = true
        '
        'ConcepteDataGridViewTextBoxColumn
        '
        Me.ConcepteDataGridViewTextBoxColumn.DataPropertyName = "Concepte"
        Me.ConcepteDataGridViewTextBoxColumn.FillWeight = 180!
        Me.ConcepteDataGridViewTextBoxColumn.HeaderText = ""
        Me.ConcepteDataGridViewTextBoxColumn.Name = "ConcepteDataGridViewTextBoxColumn"
        Me.ConcepteDataGridViewTextBoxColumn.ReadOnly = true
        '
        'CompteDataGridViewTextBoxColumn
        '
        Me.CompteDataGridViewTextBoxColumn.DataPropertyName = "Compte"
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CompteDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle8
        Me.CompteDataGridViewTextBoxColumn.FillWeight = 80!
        Me.CompteDataGridViewTextBoxColumn.HeaderText = "Compte"
        Me.CompteDataGridViewTextBoxColumn.MinimumWidth = 65
        Me.CompteDataGridViewTextBoxColumn.Name = "CompteDataGridViewTextBoxColumn"
        Me.CompteDataGridViewTextBoxColumn.ReadOnly = true
        '
        'DescCompteDataGridViewTextBoxColumn
        '
        Me.DescCompteDataGridViewTextBoxColumn.DataPropertyName = "DescCompte"
        Me.DescCompteDataGridViewTextBoxColumn.FillWeight = 180!
        Me.DescCompteDataGridViewTextBoxColumn.HeaderText = ""
        Me.DescCompteDataGridViewTextBoxColumn.Name = "DescCompteDataGridViewTextBoxColumn"
        Me.DescCompteDataGridViewTextBoxColumn.ReadOnly = true
        '
        'CentreCostDataGridViewTextBoxColumn
        '
        Me.CentreCostDataGridViewTextBoxColumn.DataPropertyName = "CentreCost"
        Me.CentreCostDataGridViewTextBoxColumn.FillWeight = 25!
        Me.CentreCostDataGridViewTextBoxColumn.HeaderText = "CC"
        Me.CentreCostDataGridViewTextBoxColumn.Name = "CentreCostDataGridViewTextBoxColumn"
        Me.CentreCostDataGridViewTextBoxColumn.ReadOnly = true
        '
        'MonedaDataGridViewTextBoxColumn
        '
        Me.MonedaDataGridViewTextBoxColumn.DataPropertyName = "Moneda"
        Me.MonedaDataGridViewTextBoxColumn.FillWeight = 25!
        Me.MonedaDataGridViewTextBoxColumn.HeaderText = "M"
        Me.MonedaDataGridViewTextBoxColumn.Name = "MonedaDataGridViewTextBoxColumn"
        Me.MonedaDataGridViewTextBoxColumn.ReadOnly = true
        '
        'BaseImponible
        '
        Me.BaseImponible.DataPropertyName = "BaseImponible"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        Me.BaseImponible.DefaultCellStyle = DataGridViewCellStyle9
        Me.BaseImponible.FillWeight = 80!
        Me.BaseImponible.HeaderText = "Base Trib."
        Me.BaseImponible.Name = "BaseImponible"
        Me.BaseImponible.ReadOnly = true
        '
        'IGIValor
        '
        Me.IGIValor.DataPropertyName = "IGIValor"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.IGIValor.DefaultCellStyle = DataGridViewCellStyle10
        Me.IGIValor.FillWeight = 35!
        Me.IGIValor.HeaderText = "%IGI"
        Me.IGIValor.Name = "IGIValor"
        Me.IGIValor.ReadOnly = true
        '
        'DebitDataGridViewTextBoxColumn
        '
        Me.DebitDataGridViewTextBoxColumn.DataPropertyName = "Debit"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DebitDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.DebitDataGridViewTextBoxColumn.FillWeight = 80!
        Me.DebitDataGridViewTextBoxColumn.HeaderText = "Debit"
        Me.DebitDataGridViewTextBoxColumn.Name = "DebitDataGridViewTextBoxColumn"
        Me.DebitDataGridViewTextBoxColumn.ReadOnly = true
        '
        'CreditDataGridViewTextBoxColumn
        '
        Me.CreditDataGridViewTextBoxColumn.DataPropertyName = "Credit"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.CreditDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle12
        Me.CreditDataGridViewTextBoxColumn.FillWeight = 80!
        Me.CreditDataGridViewTextBoxColumn.HeaderText = "Credit"
        Me.CreditDataGridViewTextBoxColumn.Name = "CreditDataGridViewTextBoxColumn"
        Me.CreditDataGridViewTextBoxColumn.ReadOnly = true
        '
        'VencimentDataGridViewTextBoxColumn
        '
        Me.VencimentDataGridViewTextBoxColumn.DataPropertyName = "Venciment"
        Me.VencimentDataGridViewTextBoxColumn.HeaderText = "Venciment"
        Me.VencimentDataGridViewTextBoxColumn.Name = "VencimentDataGridViewTextBoxColumn"
        Me.VencimentDataGridViewTextBoxColumn.ReadOnly = true
        Me.VencimentDataGridViewTextBoxColumn.Visible = false
        '
        'EstatOperacioDataGridViewTextBoxColumn
        '
        Me.EstatOperacioDataGridViewTextBoxColumn.DataPropertyName = "EstatOperacio"
        Me.EstatOperacioDataGridViewTextBoxColumn.HeaderText = "EstatOperacio"
        Me.EstatOperacioDataGridViewTextBoxColumn.Name = "EstatOperacioDataGridViewTextBoxColumn"
        Me.EstatOperacioDataGridViewTextBoxColumn.ReadOnly = true
        Me.EstatOperacioDataGridViewTextBoxColumn.Visible = false
        '
        'UsuariDataGridViewTextBoxColumn
        '
        Me.UsuariDataGridViewTextBoxColumn.DataPropertyName = "Usuari"
        Me.UsuariDataGridViewTextBoxColumn.HeaderText = "Usuari"
        Me.UsuariDataGridViewTextBoxColumn.Name = "UsuariDataGridViewTextBoxColumn"
        Me.UsuariDataGridViewTextBoxColumn.ReadOnly = true
        Me.UsuariDataGridViewTextBoxColumn.Visible = false
        '
        'CanviDataGridViewTextBoxColumn
        '
        Me.CanviDataGridViewTextBoxColumn.DataPropertyName = "Canvi"
        Me.CanviDataGridViewTextBoxColumn.HeaderText = "Canvi"
        Me.CanviDataGridViewTextBoxColumn.Name = "CanviDataGridViewTextBoxColumn"
        Me.CanviDataGridViewTextBoxColumn.ReadOnly = true
        Me.CanviDataGridViewTextBoxColumn.Visible = false
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "id"
        Me.IdDataGridViewTextBoxColumn.HeaderText = "id"
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        Me.IdDataGridViewTextBoxColumn.ReadOnly = true
        Me.IdDataGridViewTextBoxColumn.Visible = false
        '
        'ImportDataGridViewTextBoxColumn
        '
        Me.ImportDataGridViewTextBoxColumn.DataPropertyName = "Import"
        Me.ImportDataGridViewTextBoxColumn.HeaderText = "Import"
        Me.ImportDataGridViewTextBoxColumn.Name = "ImportDataGridViewTextBoxColumn"
        Me.ImportDataGridViewTextBoxColumn.ReadOnly = true
        Me.ImportDataGridViewTextBoxColumn.Visible = false
        '
        'ContConciDataGridViewTextBoxColumn
        '
        Me.ContConciDataGridViewTextBoxColumn.DataPropertyName = "ContConci"
        Me.ContConciDataGridViewTextBoxColumn.HeaderText = "ContConci"
        Me.ContConciDataGridViewTextBoxColumn.Name = "ContConciDataGridViewTextBoxColumn"
        Me.ContConciDataGridViewTextBoxColumn.ReadOnly = true
        Me.ContConciDataGridViewTextBoxColumn.Visible = false
        '
        'ConciliatDataGridViewTextBoxColumn
        '
        Me.ConciliatDataGridViewTextBoxColumn.DataPropertyName = "Conciliat"
        Me.ConciliatDataGridViewTextBoxColumn.FillWeight = 25!
        Me.ConciliatDataGridViewTextBoxColumn.HeaderText = ""
        Me.ConciliatDataGridViewTextBoxColumn.Name = "ConciliatDataGridViewTextBoxColumn"
        Me.ConciliatDataGridViewTextBoxColumn.ReadOnly = true
        '
        'Saldo
        '
        Me.Saldo.DataPropertyName = "saldo"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Saldo.DefaultCellStyle = DataGridViewCellStyle3
        Me.Saldo.HeaderText = "Saldo"
        Me.Saldo.Name = "Saldo"
        Me.Saldo.ReadOnly = true
        '
        'DsInca
        '
        Me.DsInca.DataSetName = "DsMajorSp"
        Me.DsInca.EnforceConstraints = false
        Me.DsInca.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CalcManager
        '
        Me.CalcManager.CalcFrequency = Infragistics.Win.UltraWinCalcManager.CalcFrequency.Synchronous
        Me.CalcManager.ContainingControl = Me
        '
        'BtExportar
        '
        Me.BtExportar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BtExportar.Image = My.Resources.Resources.exp_16
        Me.BtExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtExportar.Location = New System.Drawing.Point(1254, 100)
        Me.BtExportar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtExportar.Name = "BtExportar"
        Me.BtExportar.Size = New System.Drawing.Size(88, 26)
        Me.BtExportar.TabIndex = 196
        Me.BtExportar.TabStop = false
        Me.BtExportar.Text = "&Exportar"
        Me.BtExportar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtExportar.UseVisualStyleBackColor = true
        Me.BtExportar.Visible = false
        '
        'BtImprimir
        '
        Me.BtImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BtImprimir.Image = My.Resources.Resources.Impressora
        Me.BtImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtImprimir.Location = New System.Drawing.Point(1160, 100)
        Me.BtImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(88, 26)
        Me.BtImprimir.TabIndex = 195
        Me.BtImprimir.TabStop = false
        Me.BtImprimir.Text = "&Imprimir"
        Me.BtImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtImprimir.UseVisualStyleBackColor = true
        Me.BtImprimir.Visible = false
        '
        'BtVisualitzar
        '
        Me.BtVisualitzar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BtVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.BtVisualitzar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtVisualitzar.Location = New System.Drawing.Point(1066, 100)
        Me.BtVisualitzar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtVisualitzar.Name = "BtVisualitzar"
        Me.BtVisualitzar.Size = New System.Drawing.Size(88, 26)
        Me.BtVisualitzar.TabIndex = 194
        Me.BtVisualitzar.TabStop = false
        Me.BtVisualitzar.Text = "&Visualitzar"
        Me.BtVisualitzar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtVisualitzar.UseVisualStyleBackColor = true
        Me.BtVisualitzar.Visible = false
        '
        'BtPendents
        '
        Me.BtPendents.Anchor = CType((System.Windows.Forms.AnchorStyles.Top or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BtPendents.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.BtPendents.Location = New System.Drawing.Point(972, 47)
        Me.BtPendents.Name = "BtPendents"
        Me.BtPendents.Size = New System.Drawing.Size(88, 26)
        Me.BtPendents.TabIndex = 197
        Me.BtPendents.TabStop = false
        Me.BtPendents.Text = "&Pendents"
        Me.BtPendents.UseVisualStyleBackColor = true
        '
        'BTExtracte
        '
        Me.BTExtracte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BTExtracte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.BTExtracte.Location = New System.Drawing.Point(1066, 47)
        Me.BTExtracte.Name = "BTExtracte"
        Me.BTExtracte.Size = New System.Drawing.Size(88, 26)
        Me.BTExtracte.TabIndex = 198
        Me.BTExtracte.TabStop = false
        Me.BTExtracte.Text = "E&xtracte"
        Me.BTExtracte.UseVisualStyleBackColor = true
        '
        'BTDiari
        '
        Me.BTDiari.Anchor = CType((System.Windows.Forms.AnchorStyles.Top or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BTDiari.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.BTDiari.Location = New System.Drawing.Point(1160, 47)
        Me.BTDiari.Name = "BTDiari"
        Me.BTDiari.Size = New System.Drawing.Size(88, 26)
        Me.BTDiari.TabIndex = 199
        Me.BTDiari.TabStop = false
        Me.BTDiari.Text = "&Diari"
        Me.BTDiari.UseVisualStyleBackColor = true
        '
        'BtSaldo
        '
        Me.BtSaldo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BtSaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.BtSaldo.Location = New System.Drawing.Point(1254, 47)
        Me.BtSaldo.Name = "BtSaldo"
        Me.BtSaldo.Size = New System.Drawing.Size(88, 26)
        Me.BtSaldo.TabIndex = 200
        Me.BtSaldo.TabStop = false
        Me.BtSaldo.Text = "&Saldo"
        Me.BtSaldo.UseVisualStyleBackColor = true
        '
        'OFDFitxerAdj
        '
        Me.OFDFitxerAdj.Filter = "All files (*.*)|*.*"
        Me.OFDFitxerAdj.Title = "Adjuntar fitxer"
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowSomePages = true
        Me.PrintDialog.UseEXDialog = true
        '
        'TXTSQLCanvi
        '
        Me.TXTSQLCanvi.ColorFocus = System.Drawing.Color.Empty
        Me.TXTSQLCanvi.Location = New System.Drawing.Point(585, 157)
        Me.TXTSQLCanvi.MaxiLength = 0
        Me.TXTSQLCanvi.Name = "TXTSQLCanvi"
        Me.TXTSQLCanvi.setNumericDecimal = false
        Me.TXTSQLCanvi.setSenseSimbols = false
        Me.TXTSQLCanvi.Size = New System.Drawing.Size(100, 20)
        Me.TXTSQLCanvi.TabIndex = 201
        Me.TXTSQLCanvi.Visible = false
        '
        'BTTornaGraella
        '
        Me.BTTornaGraella.Anchor = CType((System.Windows.Forms.AnchorStyles.Top or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BTTornaGraella.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.BTTornaGraella.Location = New System.Drawing.Point(878, 47)
        Me.BTTornaGraella.Name = "BTTornaGraella"
        Me.BTTornaGraella.Size = New System.Drawing.Size(88, 26)
        Me.BTTornaGraella.TabIndex = 202
        Me.BTTornaGraella.TabStop = false
        Me.BTTornaGraella.Text = "&Graella"
        Me.BTTornaGraella.UseVisualStyleBackColor = true
        Me.BTTornaGraella.Visible = false
        '
        'TXTSQLCanviSaldo
        '
        Me.TXTSQLCanviSaldo.ColorFocus = System.Drawing.Color.Empty
        Me.TXTSQLCanviSaldo.Location = New System.Drawing.Point(479, 157)
        Me.TXTSQLCanviSaldo.MaxiLength = 0
        Me.TXTSQLCanviSaldo.Name = "TXTSQLCanviSaldo"
        Me.TXTSQLCanviSaldo.setNumericDecimal = false
        Me.TXTSQLCanviSaldo.setSenseSimbols = false
        Me.TXTSQLCanviSaldo.Size = New System.Drawing.Size(100, 20)
        Me.TXTSQLCanviSaldo.TabIndex = 203
        Me.TXTSQLCanviSaldo.Text = "0"
        Me.TXTSQLCanviSaldo.Visible = false
        '
        'lblSdoAnt1
        '
        Me.lblSdoAnt1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblSdoAnt1.AutoSize = true
        Me.lblSdoAnt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblSdoAnt1.Location = New System.Drawing.Point(1124, 101)
        Me.lblSdoAnt1.Name = "lblSdoAnt1"
        Me.lblSdoAnt1.Size = New System.Drawing.Size(90, 13)
        Me.lblSdoAnt1.TabIndex = 204
        Me.lblSdoAnt1.Text = "Saldo anterior:"
        Me.lblSdoAnt1.Visible = false
        '
        'lblSdoAnt2
        '
        Me.lblSdoAnt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblSdoAnt2.Location = New System.Drawing.Point(927, 103)
        Me.lblSdoAnt2.Name = "lblSdoAnt2"
        Me.lblSdoAnt2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblSdoAnt2.Size = New System.Drawing.Size(81, 19)
        Me.lblSdoAnt2.TabIndex = 205
        Me.lblSdoAnt2.Visible = false
        '
        'btnDuplicar
        '
        Me.btnDuplicar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.btnDuplicar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnDuplicar.Image = My.Resources.Resources.duplicar
        Me.btnDuplicar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDuplicar.Location = New System.Drawing.Point(12, 656)
        Me.btnDuplicar.Name = "btnDuplicar"
        Me.btnDuplicar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDuplicar.Size = New System.Drawing.Size(117, 46)
        Me.btnDuplicar.TabIndex = 206
        Me.btnDuplicar.Text = "D&uplicar"
        Me.btnDuplicar.UseVisualStyleBackColor = true
        '
        'bPagaments
        '
        Me.bPagaments.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.bPagaments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bPagaments.Image = My.Resources.Resources.pagar40x40
        Me.bPagaments.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bPagaments.Location = New System.Drawing.Point(257, 656)
        Me.bPagaments.Name = "bPagaments"
        Me.bPagaments.Size = New System.Drawing.Size(119, 46)
        Me.bPagaments.TabIndex = 218
        Me.bPagaments.Text = "     Pagaments"
        Me.bPagaments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bPagaments.UseVisualStyleBackColor = true
        '
        'bCobraments
        '
        Me.bCobraments.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.bCobraments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bCobraments.Image = My.Resources.Resources.cobrar40x40
        Me.bCobraments.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bCobraments.Location = New System.Drawing.Point(135, 656)
        Me.bCobraments.Name = "bCobraments"
        Me.bCobraments.Size = New System.Drawing.Size(117, 46)
        Me.bCobraments.TabIndex = 217
        Me.bCobraments.Text = "      Cobraments"
        Me.bCobraments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bCobraments.UseVisualStyleBackColor = true
        '
        'lSaldo
        '
        Me.lSaldo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lSaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lSaldo.ForeColor = System.Drawing.Color.DarkRed
        Me.lSaldo.Location = New System.Drawing.Point(1124, 76)
        Me.lSaldo.Name = "lSaldo"
        Me.lSaldo.Size = New System.Drawing.Size(215, 16)
        Me.lSaldo.TabIndex = 219
        Me.lSaldo.Text = "Saldo"
        Me.lSaldo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lSaldo.Visible = false
        '
        'pBases
        '
        Me.pBases.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.pBases.BackColor = System.Drawing.Color.White
        Me.pBases.Controls.Add(Me.lImportIGI3)
        Me.pBases.Controls.Add(Me.lImportIGIText3)
        Me.pBases.Controls.Add(Me.lIGI3)
        Me.pBases.Controls.Add(Me.lIGIText3)
        Me.pBases.Controls.Add(Me.lBaseImponibleText3)
        Me.pBases.Controls.Add(Me.lBaseImponible3)
        Me.pBases.Controls.Add(Me.lImportIGI2)
        Me.pBases.Controls.Add(Me.lImportIGIText2)
        Me.pBases.Controls.Add(Me.lIGI2)
        Me.pBases.Controls.Add(Me.lIGIText2)
        Me.pBases.Controls.Add(Me.lBaseImponible2)
        Me.pBases.Controls.Add(Me.lBaseImponibleText2)
        Me.pBases.Controls.Add(Me.lImportIGI)
        Me.pBases.Controls.Add(Me.lImportIGIText)
        Me.pBases.Controls.Add(Me.lIGI)
        Me.pBases.Controls.Add(Me.lIGIText)
        Me.pBases.Controls.Add(Me.lBaseImponibleText)
        Me.pBases.Controls.Add(Me.lNRTText)
        Me.pBases.Controls.Add(Me.lNRT)
        Me.pBases.Controls.Add(Me.lBaseImponible)
        Me.pBases.Location = New System.Drawing.Point(2, 596)
        Me.pBases.Name = "pBases"
        Me.pBases.Size = New System.Drawing.Size(673, 54)
        Me.pBases.TabIndex = 232
        Me.pBases.Visible = false
        '
        'lImportIGI3
        '
        Me.lImportIGI3.BackColor = System.Drawing.Color.White
        Me.lImportIGI3.Location = New System.Drawing.Point(478, 36)
        Me.lImportIGI3.Name = "lImportIGI3"
        Me.lImportIGI3.Size = New System.Drawing.Size(61, 13)
        Me.lImportIGI3.TabIndex = 251
        Me.lImportIGI3.Text = "252.000,00"
        Me.lImportIGI3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lImportIGI3.Visible = false
        '
        'lImportIGIText3
        '
        Me.lImportIGIText3.AutoSize = true
        Me.lImportIGIText3.BackColor = System.Drawing.Color.White
        Me.lImportIGIText3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lImportIGIText3.Location = New System.Drawing.Point(408, 36)
        Me.lImportIGIText3.Name = "lImportIGIText3"
        Me.lImportIGIText3.Size = New System.Drawing.Size(67, 13)
        Me.lImportIGIText3.TabIndex = 250
        Me.lImportIGIText3.Text = "Import IGI:"
        Me.lImportIGIText3.Visible = false
        '
        'lIGI3
        '
        Me.lIGI3.BackColor = System.Drawing.Color.White
        Me.lIGI3.Location = New System.Drawing.Point(355, 36)
        Me.lIGI3.Name = "lIGI3"
        Me.lIGI3.Size = New System.Drawing.Size(34, 13)
        Me.lIGI3.TabIndex = 249
        Me.lIGI3.Text = "21.00"
        Me.lIGI3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lIGI3.Visible = false
        '
        'lIGIText3
        '
        Me.lIGIText3.AutoSize = true
        Me.lIGIText3.BackColor = System.Drawing.Color.White
        Me.lIGIText3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lIGIText3.Location = New System.Drawing.Point(316, 36)
        Me.lIGIText3.Name = "lIGIText3"
        Me.lIGIText3.Size = New System.Drawing.Size(37, 13)
        Me.lIGIText3.TabIndex = 248
        Me.lIGIText3.Text = "%IGI:"
        Me.lIGIText3.Visible = false
        '
        'lBaseImponibleText3
        '
        Me.lBaseImponibleText3.AutoSize = true
        Me.lBaseImponibleText3.BackColor = System.Drawing.Color.White
        Me.lBaseImponibleText3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lBaseImponibleText3.Location = New System.Drawing.Point(118, 36)
        Me.lBaseImponibleText3.Name = "lBaseImponibleText3"
        Me.lBaseImponibleText3.Size = New System.Drawing.Size(100, 13)
        Me.lBaseImponibleText3.TabIndex = 247
        Me.lBaseImponibleText3.Text = "Base Tributació:"
        Me.lBaseImponibleText3.Visible = false
        '
        'lBaseImponible3
        '
        Me.lBaseImponible3.BackColor = System.Drawing.Color.White
        Me.lBaseImponible3.Location = New System.Drawing.Point(220, 36)
        Me.lBaseImponible3.Name = "lBaseImponible3"
        Me.lBaseImponible3.Size = New System.Drawing.Size(74, 13)
        Me.lBaseImponible3.TabIndex = 246
        Me.lBaseImponible3.Text = "1.200.000,00"
        Me.lBaseImponible3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lBaseImponible3.Visible = false
        '
        'lImportIGI2
        '
        Me.lImportIGI2.BackColor = System.Drawing.Color.White
        Me.lImportIGI2.Location = New System.Drawing.Point(478, 21)
        Me.lImportIGI2.Name = "lImportIGI2"
        Me.lImportIGI2.Size = New System.Drawing.Size(61, 13)
        Me.lImportIGI2.TabIndex = 245
        Me.lImportIGI2.Text = "252.000,00"
        Me.lImportIGI2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lImportIGI2.Visible = false
        '
        'lImportIGIText2
        '
        Me.lImportIGIText2.AutoSize = true
        Me.lImportIGIText2.BackColor = System.Drawing.Color.White
        Me.lImportIGIText2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lImportIGIText2.Location = New System.Drawing.Point(408, 21)
        Me.lImportIGIText2.Name = "lImportIGIText2"
        Me.lImportIGIText2.Size = New System.Drawing.Size(67, 13)
        Me.lImportIGIText2.TabIndex = 244
        Me.lImportIGIText2.Text = "Import IGI:"
        Me.lImportIGIText2.Visible = false
        '
        'lIGI2
        '
        Me.lIGI2.BackColor = System.Drawing.Color.White
        Me.lIGI2.Location = New System.Drawing.Point(355, 21)
        Me.lIGI2.Name = "lIGI2"
        Me.lIGI2.Size = New System.Drawing.Size(34, 13)
        Me.lIGI2.TabIndex = 243
        Me.lIGI2.Text = "21.00"
        Me.lIGI2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lIGI2.Visible = false
        '
        'lIGIText2
        '
        Me.lIGIText2.AutoSize = true
        Me.lIGIText2.BackColor = System.Drawing.Color.White
        Me.lIGIText2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lIGIText2.Location = New System.Drawing.Point(316, 21)
        Me.lIGIText2.Name = "lIGIText2"
        Me.lIGIText2.Size = New System.Drawing.Size(37, 13)
        Me.lIGIText2.TabIndex = 242
        Me.lIGIText2.Text = "%IGI:"
        Me.lIGIText2.Visible = false
        '
        'lBaseImponible2
        '
        Me.lBaseImponible2.BackColor = System.Drawing.Color.White
        Me.lBaseImponible2.Location = New System.Drawing.Point(220, 21)
        Me.lBaseImponible2.Name = "lBaseImponible2"
        Me.lBaseImponible2.Size = New System.Drawing.Size(74, 13)
        Me.lBaseImponible2.TabIndex = 241
        Me.lBaseImponible2.Text = "1.200.000,00"
        Me.lBaseImponible2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lBaseImponible2.Visible = false
        '
        'lBaseImponibleText2
        '
        Me.lBaseImponibleText2.AutoSize = true
        Me.lBaseImponibleText2.BackColor = System.Drawing.Color.White
        Me.lBaseImponibleText2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lBaseImponibleText2.Location = New System.Drawing.Point(118, 21)
        Me.lBaseImponibleText2.Name = "lBaseImponibleText2"
        Me.lBaseImponibleText2.Size = New System.Drawing.Size(100, 13)
        Me.lBaseImponibleText2.TabIndex = 240
        Me.lBaseImponibleText2.Text = "Base Tributació:"
        Me.lBaseImponibleText2.Visible = false
        '
        'lImportIGI
        '
        Me.lImportIGI.BackColor = System.Drawing.Color.White
        Me.lImportIGI.Location = New System.Drawing.Point(478, 6)
        Me.lImportIGI.Name = "lImportIGI"
        Me.lImportIGI.Size = New System.Drawing.Size(61, 13)
        Me.lImportIGI.TabIndex = 239
        Me.lImportIGI.Text = "252.000,00"
        Me.lImportIGI.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lImportIGI.Visible = false
        '
        'lImportIGIText
        '
        Me.lImportIGIText.AutoSize = true
        Me.lImportIGIText.BackColor = System.Drawing.Color.White
        Me.lImportIGIText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lImportIGIText.Location = New System.Drawing.Point(408, 6)
        Me.lImportIGIText.Name = "lImportIGIText"
        Me.lImportIGIText.Size = New System.Drawing.Size(67, 13)
        Me.lImportIGIText.TabIndex = 238
        Me.lImportIGIText.Text = "Import IGI:"
        Me.lImportIGIText.Visible = false
        '
        'lIGI
        '
        Me.lIGI.BackColor = System.Drawing.Color.White
        Me.lIGI.Location = New System.Drawing.Point(355, 6)
        Me.lIGI.Name = "lIGI"
        Me.lIGI.Size = New System.Drawing.Size(35, 13)
        Me.lIGI.TabIndex = 237
        Me.lIGI.Text = "21,00"
        Me.lIGI.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lIGI.Visible = false
        '
        'lIGIText
        '
        Me.lIGIText.AutoSize = true
        Me.lIGIText.BackColor = System.Drawing.Color.White
        Me.lIGIText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lIGIText.Location = New System.Drawing.Point(316, 6)
        Me.lIGIText.Name = "lIGIText"
        Me.lIGIText.Size = New System.Drawing.Size(37, 13)
        Me.lIGIText.TabIndex = 236
        Me.lIGIText.Text = "%IGI:"
        Me.lIGIText.Visible = false
        '
        'lBaseImponibleText
        '
        Me.lBaseImponibleText.AutoSize = true
        Me.lBaseImponibleText.BackColor = System.Drawing.Color.White
        Me.lBaseImponibleText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lBaseImponibleText.Location = New System.Drawing.Point(118, 6)
        Me.lBaseImponibleText.Name = "lBaseImponibleText"
        Me.lBaseImponibleText.Size = New System.Drawing.Size(100, 13)
        Me.lBaseImponibleText.TabIndex = 235
        Me.lBaseImponibleText.Text = "Base Tributació:"
        Me.lBaseImponibleText.Visible = false
        '
        'lNRTText
        '
        Me.lNRTText.AutoSize = true
        Me.lNRTText.BackColor = System.Drawing.Color.White
        Me.lNRTText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lNRTText.Location = New System.Drawing.Point(7, 6)
        Me.lNRTText.Name = "lNRTText"
        Me.lNRTText.Size = New System.Drawing.Size(37, 13)
        Me.lNRTText.TabIndex = 234
        Me.lNRTText.Text = "NRT:"
        Me.lNRTText.Visible = false
        '
        'lNRT
        '
        Me.lNRT.AutoSize = true
        Me.lNRT.BackColor = System.Drawing.Color.White
        Me.lNRT.Location = New System.Drawing.Point(44, 6)
        Me.lNRT.Name = "lNRT"
        Me.lNRT.Size = New System.Drawing.Size(64, 13)
        Me.lNRT.TabIndex = 233
        Me.lNRT.Text = "33333333M"
        Me.lNRT.Visible = false
        '
        'lBaseImponible
        '
        Me.lBaseImponible.BackColor = System.Drawing.Color.White
        Me.lBaseImponible.Location = New System.Drawing.Point(220, 6)
        Me.lBaseImponible.Name = "lBaseImponible"
        Me.lBaseImponible.Size = New System.Drawing.Size(74, 13)
        Me.lBaseImponible.TabIndex = 232
        Me.lBaseImponible.Text = "1.200.000,00"
        Me.lBaseImponible.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lBaseImponible.Visible = false
        '
        'DGVEditable
        '
        Me.DGVEditable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top or System.Windows.Forms.AnchorStyles.Bottom) _
            or System.Windows.Forms.AnchorStyles.Left) _
            or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.DGVEditable.CalcManager = Me.CalcManager
        Me.DGVEditable.DataMember = "LlibreMajor"
        Me.DGVEditable.DataSource = Me.DsMajorEdit
        Appearance56.BackColor = System.Drawing.Color.White
        Appearance56.BackColor2 = System.Drawing.Color.Red
        Appearance56.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.DGVEditable.DisplayLayout.Appearance = Appearance56
        Me.DGVEditable.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.CardSettings.AllowSizing = false
        UltraGridColumn1.Header.Enabled = false
        UltraGridColumn1.Header.VisiblePosition = 20
        UltraGridColumn1.Hidden = true
        UltraGridColumn1.ProportionalResize = true
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.TextHAlignAsString = "Right"
        UltraGridColumn2.CellAppearance = Appearance19
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridColumn2.ProportionalResize = true
        UltraGridColumn2.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn2.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(35, 16)
        UltraGridColumn2.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(23, 24)
        UltraGridColumn2.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn2.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn2.TabIndex = 1
        UltraGridColumn2.TabStop = false
        UltraGridColumn2.Width = 75
        UltraGridColumn3.Format = ""
        UltraGridColumn3.Header.VisiblePosition = 11
        UltraGridColumn3.Hidden = true
        UltraGridColumn3.TabStop = false
        UltraGridColumn4.Header.Caption = "Mo"
        UltraGridColumn4.Header.VisiblePosition = 5
        UltraGridColumn4.MaxLength = 3
        UltraGridColumn4.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn4.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn4.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(17, 16)
        UltraGridColumn4.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(14, 24)
        UltraGridColumn4.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn4.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn4.TabIndex = 6
        UltraGridColumn4.Width = 28
        UltraGridColumn5.Header.VisiblePosition = 12
        UltraGridColumn5.Hidden = true
        UltraGridColumn5.TabStop = false
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.FontData.SizeInPoints = 10!
        UltraGridColumn6.CellAppearance = Appearance21
        UltraGridColumn6.Header.VisiblePosition = 3
        UltraGridColumn6.MaskDataMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn6.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn6.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn6.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn6.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(126, 0)
        UltraGridColumn6.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(53, 24)
        UltraGridColumn6.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn6.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn6.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        UltraGridColumn6.TabIndex = 4
        UltraGridColumn6.Width = 77
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Appearance22.TextHAlignAsString = "Left"
        UltraGridColumn7.CellButtonAppearance = Appearance22
        UltraGridColumn7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        UltraGridColumn7.Header.VisiblePosition = 1
        UltraGridColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn7.ProportionalResize = true
        UltraGridColumn7.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn7.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn7.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(54, 16)
        UltraGridColumn7.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(29, 24)
        UltraGridColumn7.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn7.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn7.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        UltraGridColumn7.TabIndex = 2
        UltraGridColumn7.Width = 75
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.FontData.SizeInPoints = 10!
        Appearance23.TextHAlignAsString = "Right"
        UltraGridColumn8.CellAppearance = Appearance23
        UltraGridColumn8.Format = "N2"
        UltraGridColumn8.Header.Caption = "Dèbit"
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.MaxLength = 15
        UltraGridColumn8.ProportionalResize = true
        UltraGridColumn8.RowLayoutColumnInfo.OriginX = 16
        UltraGridColumn8.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn8.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(151, 16)
        UltraGridColumn8.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(61, 24)
        UltraGridColumn8.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn8.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn8.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        UltraGridColumn8.TabIndex = 8
        UltraGridColumn8.Width = 100
        UltraGridColumn9.Format = ""
        UltraGridColumn9.Header.Caption = "Venc"
        UltraGridColumn9.Header.VisiblePosition = 9
        UltraGridColumn9.RowLayoutColumnInfo.OriginX = 20
        UltraGridColumn9.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn9.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(42, 16)
        UltraGridColumn9.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(29, 24)
        UltraGridColumn9.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn9.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn9.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Edit
        UltraGridColumn9.TabIndex = 10
        UltraGridColumn9.Width = 37
        UltraGridColumn10.Header.VisiblePosition = 14
        UltraGridColumn10.Hidden = true
        UltraGridColumn10.TabStop = false
        UltraGridColumn11.Header.VisiblePosition = 15
        UltraGridColumn11.Hidden = true
        UltraGridColumn11.TabStop = false
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.FontData.SizeInPoints = 10!
        Appearance24.TextHAlignAsString = "Right"
        UltraGridColumn12.CellAppearance = Appearance24
        UltraGridColumn12.Format = "N2"
        UltraGridColumn12.Header.Caption = "Crèdit"
        UltraGridColumn12.Header.VisiblePosition = 8
        UltraGridColumn12.MaxLength = 15
        UltraGridColumn12.ProportionalResize = true
        UltraGridColumn12.RowLayoutColumnInfo.OriginX = 18
        UltraGridColumn12.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn12.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(153, 16)
        UltraGridColumn12.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(47, 24)
        UltraGridColumn12.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn12.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn12.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        UltraGridColumn12.TabIndex = 9
        UltraGridColumn12.Width = 100
        UltraGridColumn13.Header.VisiblePosition = 13
        UltraGridColumn13.Hidden = true
        UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn14.Header.Caption = "CC"
        UltraGridColumn14.Header.VisiblePosition = 6
        UltraGridColumn14.MaxLength = 5
        UltraGridColumn14.RowLayoutColumnInfo.OriginX = 12
        UltraGridColumn14.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn14.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(48, 16)
        UltraGridColumn14.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(22, 24)
        UltraGridColumn14.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn14.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn14.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        UltraGridColumn14.TabIndex = 7
        UltraGridColumn14.Width = 28
        UltraGridColumn15.Header.VisiblePosition = 16
        UltraGridColumn15.Hidden = true
        UltraGridColumn15.TabStop = false
        UltraGridColumn16.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn16.Header.Caption = ""
        UltraGridColumn16.Header.VisiblePosition = 2
        UltraGridColumn16.MaskDataMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn16.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn16.MaxLength = 50
        UltraGridColumn16.ProportionalResize = true
        UltraGridColumn16.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn16.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn16.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(319, 0)
        UltraGridColumn16.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(172, 24)
        UltraGridColumn16.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn16.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn16.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        UltraGridColumn16.TabIndex = 3
        UltraGridColumn16.Width = 150
        UltraGridColumn17.Header.VisiblePosition = 10
        UltraGridColumn17.RowLayoutColumnInfo.OriginX = 22
        UltraGridColumn17.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn17.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(27, 16)
        UltraGridColumn17.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(13, 24)
        UltraGridColumn17.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn17.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn17.TabIndex = 11
        UltraGridColumn17.TabStop = false
        UltraGridColumn17.Width = 30
        UltraGridColumn18.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn18.Header.Caption = "Designació Compte"
        UltraGridColumn18.Header.VisiblePosition = 4
        UltraGridColumn18.ProportionalResize = true
        UltraGridColumn18.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn18.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn18.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(304, 16)
        UltraGridColumn18.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(91, 24)
        UltraGridColumn18.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn18.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn18.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        UltraGridColumn18.TabIndex = 5
        UltraGridColumn18.Width = 150
        UltraGridColumn19.Header.VisiblePosition = 17
        UltraGridColumn19.Hidden = true
        UltraGridColumn19.TabStop = false
        UltraGridColumn20.Header.VisiblePosition = 18
        UltraGridColumn20.Hidden = true
        UltraGridColumn21.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn21.Header.VisiblePosition = 19
        UltraGridColumn21.Hidden = true
        UltraGridColumn21.TabStop = false
        UltraGridColumn22.Header.VisiblePosition = 21
        UltraGridColumn22.Hidden = true
        UltraGridColumn23.Header.VisiblePosition = 22
        UltraGridColumn23.Hidden = true
        UltraGridColumn24.Header.VisiblePosition = 23
        UltraGridColumn24.Hidden = true
        UltraGridColumn25.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn25.Format = "0.00"
        UltraGridColumn25.Header.Caption = "%IGI"
        UltraGridColumn25.Header.VisiblePosition = 24
        UltraGridColumn25.Nullable = Infragistics.Win.UltraWinGrid.Nullable.EmptyString
        UltraGridColumn25.RowLayoutColumnInfo.OriginX = 14
        UltraGridColumn25.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn25.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(47, 0)
        UltraGridColumn25.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn25.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn25.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Edit
        UltraGridColumn25.TabStop = false
        UltraGridColumn25.Width = 37
        UltraGridColumn26.Header.VisiblePosition = 25
        UltraGridColumn26.Hidden = true
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26})
        UltraGridBand1.GroupHeadersVisible = false
        UltraGridBand1.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        UltraGridBand1.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button
        Appearance25.BorderAlpha = Infragistics.Win.Alpha.Transparent
        UltraGridBand1.Override.SummaryFooterAppearance = Appearance25
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.SizeInPoints = 10!
        Appearance10.TextHAlignAsString = "Right"
        SummarySettings1.Appearance = Appearance10
        SummarySettings1.DisplayFormat = "{0:N2}"
        SummarySettings1.GroupBySummaryValueAppearance = Appearance11
        SummarySettings1.ShowCalculatingText = Infragistics.Win.DefaultableBoolean.[False]
        SummarySettings1.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.FontData.SizeInPoints = 10!
        Appearance12.TextHAlignAsString = "Right"
        SummarySettings2.Appearance = Appearance12
        SummarySettings2.DisplayFormat = "{0:N2}"
        SummarySettings2.GroupBySummaryValueAppearance = Appearance13
        SummarySettings2.ShowCalculatingText = Infragistics.Win.DefaultableBoolean.[False]
        SummarySettings2.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.SizeInPoints = 10!
        Appearance17.TextHAlignAsString = "Right"
        SummarySettings3.Appearance = Appearance17
        SummarySettings3.DisplayFormat = "{0:N2}"
        SummarySettings3.GroupBySummaryValueAppearance = Appearance18
        SummarySettings3.ShowCalculatingText = Infragistics.Win.DefaultableBoolean.[False]
        SummarySettings3.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        SummarySettings3.ToolTipText = "Diferencia entre debit i credit"
        UltraGridBand1.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings1, SummarySettings2, SummarySettings3})
        UltraGridBand1.SummaryFooterCaption = ""
        UltraGridBand1.UseRowLayout = true
        Me.DGVEditable.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.DGVEditable.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DGVEditable.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.DGVEditable.DisplayLayout.ColScrollRegions.Add(ColScrollRegion1)
        Me.DGVEditable.DisplayLayout.ColScrollRegions.Add(ColScrollRegion2)
        Me.DGVEditable.DisplayLayout.EmptyRowSettings.ShowEmptyRows = true
        Appearance1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.SystemColors.Window
        Me.DGVEditable.DisplayLayout.GroupByBox.Appearance = Appearance1
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.DGVEditable.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance2
        Me.DGVEditable.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DGVEditable.DisplayLayout.GroupByBox.Hidden = true
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.DGVEditable.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.DGVEditable.DisplayLayout.MaxColScrollRegions = 1
        Me.DGVEditable.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVEditable.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVEditable.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.DGVEditable.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.DGVEditable.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.WithinBand
        Me.DGVEditable.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.DGVEditable.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Me.DGVEditable.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.DGVEditable.DisplayLayout.Override.CellAppearance = Appearance7
        Me.DGVEditable.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.DGVEditable.DisplayLayout.Override.CellPadding = 0
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.DGVEditable.DisplayLayout.Override.EditCellAppearance = Appearance8
        Me.DGVEditable.DisplayLayout.Override.FixedRowStyle = Infragistics.Win.UltraWinGrid.FixedRowStyle.Top
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.DGVEditable.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Me.DGVEditable.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCells
        Appearance14.TextHAlignAsString = "Left"
        Me.DGVEditable.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.DGVEditable.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.DGVEditable.DisplayLayout.Override.RowAppearance = Appearance20
        Me.DGVEditable.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ExtendFirstColumn
        Me.DGVEditable.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.DGVEditable.DisplayLayout.Override.SelectedRowAppearance = Appearance15
        Me.DGVEditable.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.DGVEditable.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.DGVEditable.DisplayLayout.Override.SelectTypeGroupByRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.DGVEditable.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.DGVEditable.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DGVEditable.DisplayLayout.Override.TemplateAddRowAppearance = Appearance16
        Me.DGVEditable.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.DGVEditable.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.DGVEditable.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DGVEditable.Location = New System.Drawing.Point(0, 247)
        Me.DGVEditable.Name = "DGVEditable"
        Me.DGVEditable.Size = New System.Drawing.Size(1344, 408)
        Me.DGVEditable.TabIndex = 7
        '
        'EntradaDades
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1344, 711)
        Me.Controls.Add(Me.pBases)
        Me.Controls.Add(Me.lSaldo)
        Me.Controls.Add(Me.bPagaments)
        Me.Controls.Add(Me.bCobraments)
        Me.Controls.Add(Me.BTTornaGraella)
        Me.Controls.Add(Me.DtFecha)
        Me.Controls.Add(Me.TBEines)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.BtSaldo)
        Me.Controls.Add(Me.BtExportar)
        Me.Controls.Add(Me.BTDiari)
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.BTExtracte)
        Me.Controls.Add(Me.BtVisualitzar)
        Me.Controls.Add(Me.Ldata)
        Me.Controls.Add(Me.TxtSumCredit)
        Me.Controls.Add(Me.BtPendents)
        Me.Controls.Add(Me.TxtSumDebit)
        Me.Controls.Add(Me.TxtSaldoCredit)
        Me.Controls.Add(Me.txtSaldo)
        Me.Controls.Add(Me.GBDivises)
        Me.Controls.Add(Me.lblSdoAnt2)
        Me.Controls.Add(Me.lblSdoAnt1)
        Me.Controls.Add(Me.btnDuplicar)
        Me.Controls.Add(Me.DGVisor)
        Me.Controls.Add(Me.DGVEditable)
        Me.Controls.Add(Me.TXTSQLCanviSaldo)
        Me.Controls.Add(Me.TXTSQLCanvi)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.KeyPreview = true
        Me.Name = "EntradaDades"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Entrada d'apunts"
        Me.TBEines.ResumeLayout(false)
        Me.TBEines.PerformLayout
        Me.GBDivises.ResumeLayout(false)
        Me.GBDivises.PerformLayout
        CType(Me.DsDivA,System.ComponentModel.ISupportInitialize).EndInit
        Me.GB1.ResumeLayout(false)
        Me.GB1.PerformLayout
        Me.ToolStrip1.ResumeLayout(false)
        Me.ToolStrip1.PerformLayout
        CType(Me.BindingSource1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DsConceptes,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DsMajorEdit,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DsPlaCompte,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DGVisor,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DsInca,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CalcManager,System.ComponentModel.ISupportInitialize).EndInit
        Me.pBases.ResumeLayout(false)
        Me.pBases.PerformLayout
        CType(Me.DGVEditable,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

End Class
