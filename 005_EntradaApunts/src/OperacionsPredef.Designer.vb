Partial Class OperacionsPredef
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OpePredefi", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Operacio")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Apunt")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dates")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DataMax")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Moneda")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Canvi")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Compte")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Clau")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Debit")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Venciment")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EstatOperacio")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Usuari")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Credit")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NomExercici")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CentreCost")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("id")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Concepte")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Conciliat")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DescCompte")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Import")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdEmpresa")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IGIValor")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BaseImponible")
        Dim TotalDebit As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("TotalDebit", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Debit", 8, True, "OpePredefi", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Debit", 8, True)
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TotalCredit As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("TotalCredit", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Credit", 12, True, "OpePredefi", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Credit", 12, True)
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DifDebit As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("DifDebit", Infragistics.Win.UltraWinGrid.SummaryType.Formula, "[TotalCredit()]-[TotalDebit()]", Nothing, -1, False, Nothing, -1, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Debit", 8, True)
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ColScrollRegion1 As Infragistics.Win.UltraWinGrid.ColScrollRegion = New Infragistics.Win.UltraWinGrid.ColScrollRegion(1001)
        Dim ColScrollRegion2 As Infragistics.Win.UltraWinGrid.ColScrollRegion = New Infragistics.Win.UltraWinGrid.ColScrollRegion(-284)
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OperacionsPredef))
        Me.TBEines = New System.Windows.Forms.ToolStrip
        Me.TBTNou = New System.Windows.Forms.ToolStripButton
        Me.TBTGuardar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.TBTBorrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TBTDesfer = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TBTAdjuntarArxiu = New System.Windows.Forms.ToolStripButton
        Me.TBTVisualitzar = New System.Windows.Forms.ToolStripButton
        Me.TBTImprimir = New System.Windows.Forms.ToolStripButton
        Me.TbtVisualSaldos = New System.Windows.Forms.ToolStripButton
        Me.TBTDiari = New System.Windows.Forms.ToolStripButton
        Me.TBTExtractes = New System.Windows.Forms.ToolStripButton
        Me.TBTOpesInca = New System.Windows.Forms.ToolStripButton
        Me.TBTExportar = New System.Windows.Forms.ToolStripButton
        Me.BtRefAjuda = New System.Windows.Forms.ToolStripButton
        Me.TbTCalculadora = New System.Windows.Forms.ToolStripButton
        Me.CMBorrar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BorrarApuntToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GBDivises = New System.Windows.Forms.GroupBox
        Me.TxtValorB = New G2NETControls.G2TextBox
        Me.TxtValor = New G2NETControls.G2TextBox
        Me.LDivB = New System.Windows.Forms.Label
        Me.LdivA = New System.Windows.Forms.Label
        Me.CbDivisa = New System.Windows.Forms.ComboBox
        Me.DsDivA = New DsMajor
        Me.Ldivisa = New System.Windows.Forms.Label
        Me.CBDivB = New System.Windows.Forms.ComboBox
        Me.Lcanvis = New System.Windows.Forms.Label
        Me.GB1 = New System.Windows.Forms.GroupBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TBTPrimer = New System.Windows.Forms.ToolStripButton
        Me.TBTAnterior = New System.Windows.Forms.ToolStripButton
        Me.TBTSeguent = New System.Windows.Forms.ToolStripButton
        Me.TBTUltim = New System.Windows.Forms.ToolStripButton
        Me.LFitx = New System.Windows.Forms.Label
        Me.TxtOp = New G2NETControls.G2TextBox
        Me.TxtEstat = New System.Windows.Forms.ComboBox
        Me.CbFitxAd = New System.Windows.Forms.ComboBox
        Me.Lop = New System.Windows.Forms.Label
        Me.txtExercici = New System.Windows.Forms.TextBox
        Me.LUsr = New System.Windows.Forms.Label
        Me.LExercici = New System.Windows.Forms.Label
        Me.LEstat = New System.Windows.Forms.Label
        Me.txtUsr = New System.Windows.Forms.TextBox
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsConceptes = New DsMajor
        Me.DtFecha = New System.Windows.Forms.DateTimePicker
        Me.DsMajorEdit = New DsMajor
        Me.Ldata = New System.Windows.Forms.Label
        Me.TxtSaldoCredit = New System.Windows.Forms.TextBox
        Me.TxtSumCredit = New System.Windows.Forms.TextBox
        Me.TxtSumDebit = New System.Windows.Forms.TextBox
        Me.txtSaldo = New System.Windows.Forms.TextBox
        Me.DsPlaCompte = New DsMajor
        Me.TimerStopEvents = New System.Windows.Forms.Timer(Me.components)
        Me.DGVisor = New System.Windows.Forms.DataGridView
        Me.OperacioInca = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ApuntDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DatesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ClauDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ConcepteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DescCompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MonedaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IGIValor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DebitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CreditDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VencimentDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EstatOperacioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UsuariDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CanviDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CentreCostDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ConciliatDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImportDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DsInca = New DsMajorSp
        Me.DGVEditable = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.CalcManager = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
        Me.DGOpMes = New System.Windows.Forms.DataGridView
        Me.Ano = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OperacioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GenerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.FebrerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.MarcDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.AbrilDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.MaigDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.JunyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.JuliolDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.AgostDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.SetembreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OctubreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.NovembreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Desembre = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.IdEmpresaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NomExercici = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BtPendents = New System.Windows.Forms.Button
        Me.BTExtracte = New System.Windows.Forms.Button
        Me.BTDiari = New System.Windows.Forms.Button
        Me.BtSaldo = New System.Windows.Forms.Button
        Me.OFDFitxerAdj = New System.Windows.Forms.OpenFileDialog
        Me.DataMax = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PrintDialog = New System.Windows.Forms.PrintDialog
        Me.BtRelacio = New System.Windows.Forms.Button
        Me.TxtSqlCanvi = New ControlsNetHermes.G2MaskedTextBox
        Me.pBases = New System.Windows.Forms.Panel
        Me.lImportIGI3 = New System.Windows.Forms.Label
        Me.lImportIGIText3 = New System.Windows.Forms.Label
        Me.lIGI3 = New System.Windows.Forms.Label
        Me.lIGIText3 = New System.Windows.Forms.Label
        Me.lBaseImponibleText3 = New System.Windows.Forms.Label
        Me.lBaseImponible3 = New System.Windows.Forms.Label
        Me.lImportIGI2 = New System.Windows.Forms.Label
        Me.lImportIGIText2 = New System.Windows.Forms.Label
        Me.lIGI2 = New System.Windows.Forms.Label
        Me.lIGIText2 = New System.Windows.Forms.Label
        Me.lBaseImponible2 = New System.Windows.Forms.Label
        Me.lBaseImponibleText2 = New System.Windows.Forms.Label
        Me.lImportIGI = New System.Windows.Forms.Label
        Me.lImportIGIText = New System.Windows.Forms.Label
        Me.lIGI = New System.Windows.Forms.Label
        Me.lIGIText = New System.Windows.Forms.Label
        Me.lBaseImponibleText = New System.Windows.Forms.Label
        Me.lNRTText = New System.Windows.Forms.Label
        Me.lNRT = New System.Windows.Forms.Label
        Me.lBaseImponible = New System.Windows.Forms.Label
        Me.TBEines.SuspendLayout()
        Me.CMBorrar.SuspendLayout()
        Me.GBDivises.SuspendLayout()
        CType(Me.DsDivA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsConceptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsMajorEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsPlaCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVisor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsInca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVEditable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGOpMes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pBases.SuspendLayout()
        Me.SuspendLayout()
        '
        'TBEines
        '
        Me.TBEines.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTNou, Me.TBTGuardar, Me.ToolStripLabel1, Me.TBTBorrar, Me.ToolStripSeparator1, Me.TBTDesfer, Me.ToolStripSeparator2, Me.TBTAdjuntarArxiu, Me.TBTVisualitzar, Me.TBTImprimir, Me.TbtVisualSaldos, Me.TBTDiari, Me.TBTExtractes, Me.TBTOpesInca, Me.TBTExportar, Me.BtRefAjuda, Me.TbTCalculadora})
        Me.TBEines.Location = New System.Drawing.Point(0, 0)
        Me.TBEines.Name = "TBEines"
        Me.TBEines.Size = New System.Drawing.Size(1018, 25)
        Me.TBEines.TabIndex = 2
        Me.TBEines.Text = "ToolStrip1"
        '
        'TBTNou
        '
        Me.TBTNou.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTNou.Image = My.Resources.Resources.Nou
        Me.TBTNou.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTNou.Name = "TBTNou"
        Me.TBTNou.Size = New System.Drawing.Size(23, 22)
        Me.TBTNou.Text = "ToolStripButton1"
        Me.TBTNou.ToolTipText = "Nova operació (Ctrl+N)"
        '
        'TBTGuardar
        '
        Me.TBTGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTGuardar.Image = My.Resources.Resources.Diskette
        Me.TBTGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTGuardar.Name = "TBTGuardar"
        Me.TBTGuardar.Size = New System.Drawing.Size(23, 22)
        Me.TBTGuardar.Text = "ToolStripButton2"
        Me.TBTGuardar.ToolTipText = "Guardar operació (Ctrl+S)"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(19, 22)
        Me.ToolStripLabel1.Text = "    "
        '
        'TBTBorrar
        '
        Me.TBTBorrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTBorrar.Image = My.Resources.Resources.Paperera
        Me.TBTBorrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTBorrar.Name = "TBTBorrar"
        Me.TBTBorrar.Size = New System.Drawing.Size(23, 22)
        Me.TBTBorrar.Text = "ToolStripButton3"
        Me.TBTBorrar.ToolTipText = "Eliminar operació"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TBTDesfer
        '
        Me.TBTDesfer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTDesfer.Image = My.Resources.Resources.Desfer
        Me.TBTDesfer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTDesfer.Name = "TBTDesfer"
        Me.TBTDesfer.Size = New System.Drawing.Size(23, 22)
        Me.TBTDesfer.Text = "ToolStripButton4"
        Me.TBTDesfer.ToolTipText = "Desfer canvis"
        Me.TBTDesfer.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator2.Visible = False
        '
        'TBTAdjuntarArxiu
        '
        Me.TBTAdjuntarArxiu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTAdjuntarArxiu.Image = My.Resources.Resources.new_16
        Me.TBTAdjuntarArxiu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTAdjuntarArxiu.Name = "TBTAdjuntarArxiu"
        Me.TBTAdjuntarArxiu.Size = New System.Drawing.Size(23, 22)
        Me.TBTAdjuntarArxiu.ToolTipText = "Adjuntar document"
        Me.TBTAdjuntarArxiu.Visible = False
        '
        'TBTVisualitzar
        '
        Me.TBTVisualitzar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.TBTVisualitzar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTVisualitzar.Name = "TBTVisualitzar"
        Me.TBTVisualitzar.Size = New System.Drawing.Size(23, 22)
        Me.TBTVisualitzar.Text = "Previsualitzar impressió"
        Me.TBTVisualitzar.Visible = False
        '
        'TBTImprimir
        '
        Me.TBTImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTImprimir.Image = My.Resources.Resources.Impressora
        Me.TBTImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTImprimir.Name = "TBTImprimir"
        Me.TBTImprimir.Size = New System.Drawing.Size(23, 22)
        Me.TBTImprimir.Text = "Imprimir"
        Me.TBTImprimir.ToolTipText = "Imprimir"
        Me.TBTImprimir.Visible = False
        '
        'TbtVisualSaldos
        '
        Me.TbtVisualSaldos.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TbtVisualSaldos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtVisualSaldos.Image = My.Resources.Resources.S
        Me.TbtVisualSaldos.ImageTransparentColor = System.Drawing.Color.White
        Me.TbtVisualSaldos.Name = "TbtVisualSaldos"
        Me.TbtVisualSaldos.Size = New System.Drawing.Size(23, 22)
        Me.TbtVisualSaldos.ToolTipText = "Visualització de saldos"
        Me.TbtVisualSaldos.Visible = False
        '
        'TBTDiari
        '
        Me.TBTDiari.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TBTDiari.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTDiari.Image = My.Resources.Resources.D
        Me.TBTDiari.ImageTransparentColor = System.Drawing.Color.White
        Me.TBTDiari.Name = "TBTDiari"
        Me.TBTDiari.Size = New System.Drawing.Size(23, 22)
        Me.TBTDiari.Text = "ToolStripButton2"
        Me.TBTDiari.Visible = False
        '
        'TBTExtractes
        '
        Me.TBTExtractes.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TBTExtractes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTExtractes.Image = My.Resources.Resources.E
        Me.TBTExtractes.ImageTransparentColor = System.Drawing.Color.White
        Me.TBTExtractes.Name = "TBTExtractes"
        Me.TBTExtractes.Size = New System.Drawing.Size(23, 22)
        Me.TBTExtractes.ToolTipText = "Extractes"
        Me.TBTExtractes.Visible = False
        '
        'TBTOpesInca
        '
        Me.TBTOpesInca.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TBTOpesInca.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTOpesInca.Image = My.Resources.Resources.P
        Me.TBTOpesInca.ImageTransparentColor = System.Drawing.Color.White
        Me.TBTOpesInca.Name = "TBTOpesInca"
        Me.TBTOpesInca.Size = New System.Drawing.Size(23, 22)
        Me.TBTOpesInca.Text = "Operacions en estat esborrany"
        Me.TBTOpesInca.Visible = False
        '
        'TBTExportar
        '
        Me.TBTExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTExportar.Image = My.Resources.Resources.exp_161
        Me.TBTExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTExportar.Name = "TBTExportar"
        Me.TBTExportar.Size = New System.Drawing.Size(23, 22)
        Me.TBTExportar.Text = "Exportar"
        Me.TBTExportar.Visible = False
        '
        'BtRefAjuda
        '
        Me.BtRefAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtRefAjuda.Image = My.Resources.Resources.Interrogant2_32x32
        Me.BtRefAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtRefAjuda.Name = "BtRefAjuda"
        Me.BtRefAjuda.Size = New System.Drawing.Size(23, 22)
        Me.BtRefAjuda.Text = "Ajuda sobre operacions predefinides"
        Me.BtRefAjuda.ToolTipText = "Ajuda operacions predefinides"
        '
        'TbTCalculadora
        '
        Me.TbTCalculadora.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TbTCalculadora.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbTCalculadora.Image = My.Resources.Resources.CalculadoraXP
        Me.TbTCalculadora.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbTCalculadora.Name = "TbTCalculadora"
        Me.TbTCalculadora.Size = New System.Drawing.Size(23, 22)
        Me.TbTCalculadora.Text = "Calculadora"
        '
        'CMBorrar
        '
        Me.CMBorrar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BorrarApuntToolStripMenuItem})
        Me.CMBorrar.Name = "CMBorrar"
        Me.CMBorrar.Size = New System.Drawing.Size(143, 26)
        '
        'BorrarApuntToolStripMenuItem
        '
        Me.BorrarApuntToolStripMenuItem.Name = "BorrarApuntToolStripMenuItem"
        Me.BorrarApuntToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.BorrarApuntToolStripMenuItem.Text = "Borrar Apunt"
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
        Me.GBDivises.Location = New System.Drawing.Point(286, 121)
        Me.GBDivises.Name = "GBDivises"
        Me.GBDivises.Size = New System.Drawing.Size(222, 85)
        Me.GBDivises.TabIndex = 3
        Me.GBDivises.TabStop = False
        '
        'TxtValorB
        '
        Me.TxtValorB.G2FiltraTecla = False
        Me.TxtValorB.G2Numeric = False
        Me.TxtValorB.G2NumeroDecimals = -1
        Me.TxtValorB.Location = New System.Drawing.Point(115, 56)
        Me.TxtValorB.Name = "TxtValorB"
        Me.TxtValorB.Size = New System.Drawing.Size(100, 20)
        Me.TxtValorB.TabIndex = 7
        Me.TxtValorB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtValor
        '
        Me.TxtValor.G2FiltraTecla = False
        Me.TxtValor.G2Numeric = False
        Me.TxtValor.G2NumeroDecimals = -1
        Me.TxtValor.Location = New System.Drawing.Point(115, 30)
        Me.TxtValor.Name = "TxtValor"
        Me.TxtValor.Size = New System.Drawing.Size(100, 20)
        Me.TxtValor.TabIndex = 5
        Me.TxtValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LDivB
        '
        Me.LDivB.AutoSize = True
        Me.LDivB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDivB.Location = New System.Drawing.Point(9, 60)
        Me.LDivB.Name = "LDivB"
        Me.LDivB.Size = New System.Drawing.Size(15, 13)
        Me.LDivB.TabIndex = 190
        Me.LDivB.Text = "B"
        '
        'LdivA
        '
        Me.LdivA.AutoSize = True
        Me.LdivA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.CbDivisa.FormattingEnabled = True
        Me.CbDivisa.Location = New System.Drawing.Point(29, 29)
        Me.CbDivisa.Name = "CbDivisa"
        Me.CbDivisa.Size = New System.Drawing.Size(77, 21)
        Me.CbDivisa.TabIndex = 4
        Me.CbDivisa.ValueMember = "id"
        '
        'DsDivA
        '
        Me.DsDivA.DataSetName = "DsMajor"
        Me.DsDivA.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Ldivisa
        '
        Me.Ldivisa.AutoSize = True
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
        Me.CBDivB.FormattingEnabled = True
        Me.CBDivB.Location = New System.Drawing.Point(29, 56)
        Me.CBDivB.Name = "CBDivB"
        Me.CBDivB.Size = New System.Drawing.Size(77, 21)
        Me.CBDivB.TabIndex = 6
        Me.CBDivB.ValueMember = "id"
        '
        'Lcanvis
        '
        Me.Lcanvis.AutoSize = True
        Me.Lcanvis.Location = New System.Drawing.Point(141, 14)
        Me.Lcanvis.Name = "Lcanvis"
        Me.Lcanvis.Size = New System.Drawing.Size(34, 13)
        Me.Lcanvis.TabIndex = 168
        Me.Lcanvis.Text = "Canvi"
        '
        'GB1
        '
        Me.GB1.BackColor = System.Drawing.SystemColors.ActiveBorder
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
        Me.GB1.Location = New System.Drawing.Point(3, 28)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(480, 85)
        Me.GB1.TabIndex = 179
        Me.GB1.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTPrimer, Me.TBTAnterior, Me.TBTSeguent, Me.TBTUltim})
        Me.ToolStrip1.Location = New System.Drawing.Point(11, 56)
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
        Me.LFitx.AutoSize = True
        Me.LFitx.Location = New System.Drawing.Point(119, 59)
        Me.LFitx.Name = "LFitx"
        Me.LFitx.Size = New System.Drawing.Size(75, 13)
        Me.LFitx.TabIndex = 201
        Me.LFitx.Text = "Fitxers Adjunts"
        Me.LFitx.Visible = False
        '
        'TxtOp
        '
        Me.TxtOp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOp.G2FiltraTecla = False
        Me.TxtOp.G2Numeric = False
        Me.TxtOp.G2NumeroDecimals = -1
        Me.TxtOp.Location = New System.Drawing.Point(11, 28)
        Me.TxtOp.Name = "TxtOp"
        Me.TxtOp.Size = New System.Drawing.Size(100, 26)
        Me.TxtOp.TabIndex = 194
        Me.TxtOp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtEstat
        '
        Me.TxtEstat.Enabled = False
        Me.TxtEstat.FormattingEnabled = True
        Me.TxtEstat.Items.AddRange(New Object() {"Diari", "Esborrany", "Tancat"})
        Me.TxtEstat.Location = New System.Drawing.Point(223, 27)
        Me.TxtEstat.Name = "TxtEstat"
        Me.TxtEstat.Size = New System.Drawing.Size(100, 21)
        Me.TxtEstat.TabIndex = 193
        '
        'CbFitxAd
        '
        Me.CbFitxAd.FormattingEnabled = True
        Me.CbFitxAd.Location = New System.Drawing.Point(200, 56)
        Me.CbFitxAd.Name = "CbFitxAd"
        Me.CbFitxAd.Size = New System.Drawing.Size(184, 21)
        Me.CbFitxAd.TabIndex = 201
        Me.CbFitxAd.Visible = False
        '
        'Lop
        '
        Me.Lop.AutoSize = True
        Me.Lop.Location = New System.Drawing.Point(38, 12)
        Me.Lop.Name = "Lop"
        Me.Lop.Size = New System.Drawing.Size(50, 13)
        Me.Lop.TabIndex = 160
        Me.Lop.Text = "Operació"
        '
        'txtExercici
        '
        Me.txtExercici.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtExercici.Location = New System.Drawing.Point(329, 28)
        Me.txtExercici.Name = "txtExercici"
        Me.txtExercici.ReadOnly = True
        Me.txtExercici.Size = New System.Drawing.Size(138, 20)
        Me.txtExercici.TabIndex = 171
        Me.txtExercici.TabStop = False
        '
        'LUsr
        '
        Me.LUsr.AutoSize = True
        Me.LUsr.Location = New System.Drawing.Point(143, 11)
        Me.LUsr.Name = "LUsr"
        Me.LUsr.Size = New System.Drawing.Size(37, 13)
        Me.LUsr.TabIndex = 162
        Me.LUsr.Text = "Usuari"
        '
        'LExercici
        '
        Me.LExercici.AutoSize = True
        Me.LExercici.Location = New System.Drawing.Point(326, 12)
        Me.LExercici.Name = "LExercici"
        Me.LExercici.Size = New System.Drawing.Size(44, 13)
        Me.LExercici.TabIndex = 170
        Me.LExercici.Text = "Exercici"
        '
        'LEstat
        '
        Me.LEstat.AutoSize = True
        Me.LEstat.Location = New System.Drawing.Point(252, 12)
        Me.LEstat.Name = "LEstat"
        Me.LEstat.Size = New System.Drawing.Size(31, 13)
        Me.LEstat.TabIndex = 163
        Me.LEstat.Text = "Estat"
        '
        'txtUsr
        '
        Me.txtUsr.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtUsr.Location = New System.Drawing.Point(117, 28)
        Me.txtUsr.Name = "txtUsr"
        Me.txtUsr.ReadOnly = True
        Me.txtUsr.Size = New System.Drawing.Size(100, 20)
        Me.txtUsr.TabIndex = 158
        Me.txtUsr.TabStop = False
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
        Me.DtFecha.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsMajorEdit, "OpePredefi.Dates", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DtFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFecha.Location = New System.Drawing.Point(56, 132)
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
        Me.Ldata.AutoSize = True
        Me.Ldata.Location = New System.Drawing.Point(0, 136)
        Me.Ldata.Name = "Ldata"
        Me.Ldata.Size = New System.Drawing.Size(50, 13)
        Me.Ldata.TabIndex = 178
        Me.Ldata.Text = "Dates de"
        '
        'TxtSaldoCredit
        '
        Me.TxtSaldoCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtSaldoCredit.BackColor = System.Drawing.Color.Orange
        Me.TxtSaldoCredit.Location = New System.Drawing.Point(835, 390)
        Me.TxtSaldoCredit.Name = "TxtSaldoCredit"
        Me.TxtSaldoCredit.ReadOnly = True
        Me.TxtSaldoCredit.Size = New System.Drawing.Size(81, 20)
        Me.TxtSaldoCredit.TabIndex = 192
        Me.TxtSaldoCredit.TabStop = False
        Me.TxtSaldoCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSaldoCredit.Visible = False
        '
        'TxtSumCredit
        '
        Me.TxtSumCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtSumCredit.BackColor = System.Drawing.Color.White
        Me.TxtSumCredit.Location = New System.Drawing.Point(835, 369)
        Me.TxtSumCredit.MaxLength = 14
        Me.TxtSumCredit.Name = "TxtSumCredit"
        Me.TxtSumCredit.ReadOnly = True
        Me.TxtSumCredit.Size = New System.Drawing.Size(81, 20)
        Me.TxtSumCredit.TabIndex = 191
        Me.TxtSumCredit.TabStop = False
        Me.TxtSumCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSumCredit.Visible = False
        '
        'TxtSumDebit
        '
        Me.TxtSumDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtSumDebit.BackColor = System.Drawing.Color.White
        Me.TxtSumDebit.Location = New System.Drawing.Point(753, 369)
        Me.TxtSumDebit.MaxLength = 14
        Me.TxtSumDebit.Name = "TxtSumDebit"
        Me.TxtSumDebit.ReadOnly = True
        Me.TxtSumDebit.Size = New System.Drawing.Size(81, 20)
        Me.TxtSumDebit.TabIndex = 190
        Me.TxtSumDebit.TabStop = False
        Me.TxtSumDebit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSumDebit.Visible = False
        '
        'txtSaldo
        '
        Me.txtSaldo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSaldo.BackColor = System.Drawing.Color.Orange
        Me.txtSaldo.Location = New System.Drawing.Point(753, 390)
        Me.txtSaldo.Name = "txtSaldo"
        Me.txtSaldo.ReadOnly = True
        Me.txtSaldo.Size = New System.Drawing.Size(81, 20)
        Me.txtSaldo.TabIndex = 189
        Me.txtSaldo.TabStop = False
        Me.txtSaldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldo.Visible = False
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
        Me.DGVisor.AllowUserToAddRows = False
        Me.DGVisor.AllowUserToResizeRows = False
        Me.DGVisor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVisor.AutoGenerateColumns = False
        Me.DGVisor.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVisor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVisor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OperacioInca, Me.ApuntDataGridViewTextBoxColumn, Me.DatesDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn1, Me.ClauDataGridViewTextBoxColumn, Me.ConcepteDataGridViewTextBoxColumn, Me.CompteDataGridViewTextBoxColumn, Me.DescCompteDataGridViewTextBoxColumn, Me.MonedaDataGridViewTextBoxColumn, Me.IGIValor, Me.DebitDataGridViewTextBoxColumn, Me.CreditDataGridViewTextBoxColumn, Me.VencimentDataGridViewTextBoxColumn, Me.EstatOperacioDataGridViewTextBoxColumn, Me.UsuariDataGridViewTextBoxColumn, Me.CanviDataGridViewTextBoxColumn, Me.CentreCostDataGridViewTextBoxColumn, Me.IdDataGridViewTextBoxColumn, Me.ConciliatDataGridViewTextBoxColumn, Me.ImportDataGridViewTextBoxColumn})
        Me.DGVisor.DataMember = "LlibreOpePreDalvanix"
        Me.DGVisor.DataSource = Me.DsInca
        Me.DGVisor.Location = New System.Drawing.Point(0, 246)
        Me.DGVisor.MultiSelect = False
        Me.DGVisor.Name = "DGVisor"
        Me.DGVisor.ReadOnly = True
        Me.DGVisor.RowHeadersVisible = False
        Me.DGVisor.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVisor.ShowCellErrors = False
        Me.DGVisor.ShowRowErrors = False
        Me.DGVisor.Size = New System.Drawing.Size(1006, 338)
        Me.DGVisor.TabIndex = 193
        Me.CalcManager.SetUseInCalcManager(Me.DGVisor, True)
        Me.DGVisor.Visible = False
        '
        'OperacioInca
        '
        Me.OperacioInca.DataPropertyName = "Operacio"
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OperacioInca.DefaultCellStyle = DataGridViewCellStyle1
        Me.OperacioInca.FillWeight = 29.04775!
        Me.OperacioInca.HeaderText = "Operació"
        Me.OperacioInca.Name = "OperacioInca"
        Me.OperacioInca.ReadOnly = True
        '
        'ApuntDataGridViewTextBoxColumn
        '
        Me.ApuntDataGridViewTextBoxColumn.DataPropertyName = "Apunt"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ApuntDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.ApuntDataGridViewTextBoxColumn.FillWeight = 21.45065!
        Me.ApuntDataGridViewTextBoxColumn.HeaderText = "Apunt"
        Me.ApuntDataGridViewTextBoxColumn.Name = "ApuntDataGridViewTextBoxColumn"
        Me.ApuntDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DatesDataGridViewTextBoxColumn
        '
        Me.DatesDataGridViewTextBoxColumn.DataPropertyName = "Dates"
        Me.DatesDataGridViewTextBoxColumn.FillWeight = 44.68885!
        Me.DatesDataGridViewTextBoxColumn.HeaderText = "Data Min"
        Me.DatesDataGridViewTextBoxColumn.Name = "DatesDataGridViewTextBoxColumn"
        Me.DatesDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "DataMax"
        Me.DataGridViewTextBoxColumn1.FillWeight = 44.68885!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Max"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'ClauDataGridViewTextBoxColumn
        '
        Me.ClauDataGridViewTextBoxColumn.DataPropertyName = "Clau"
        Me.ClauDataGridViewTextBoxColumn.FillWeight = 32.0!
        Me.ClauDataGridViewTextBoxColumn.HeaderText = "Concepte"
        Me.ClauDataGridViewTextBoxColumn.Name = "ClauDataGridViewTextBoxColumn"
        Me.ClauDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ConcepteDataGridViewTextBoxColumn
        '
        Me.ConcepteDataGridViewTextBoxColumn.DataPropertyName = "Concepte"
        Me.ConcepteDataGridViewTextBoxColumn.FillWeight = 93.84658!
        Me.ConcepteDataGridViewTextBoxColumn.HeaderText = ""
        Me.ConcepteDataGridViewTextBoxColumn.Name = "ConcepteDataGridViewTextBoxColumn"
        Me.ConcepteDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CompteDataGridViewTextBoxColumn
        '
        Me.CompteDataGridViewTextBoxColumn.DataPropertyName = "Compte"
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompteDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.CompteDataGridViewTextBoxColumn.FillWeight = 37.98552!
        Me.CompteDataGridViewTextBoxColumn.HeaderText = "Compte"
        Me.CompteDataGridViewTextBoxColumn.Name = "CompteDataGridViewTextBoxColumn"
        Me.CompteDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DescCompteDataGridViewTextBoxColumn
        '
        Me.DescCompteDataGridViewTextBoxColumn.DataPropertyName = "DescCompte"
        Me.DescCompteDataGridViewTextBoxColumn.FillWeight = 84.90881!
        Me.DescCompteDataGridViewTextBoxColumn.HeaderText = ""
        Me.DescCompteDataGridViewTextBoxColumn.Name = "DescCompteDataGridViewTextBoxColumn"
        Me.DescCompteDataGridViewTextBoxColumn.ReadOnly = True
        '
        'MonedaDataGridViewTextBoxColumn
        '
        Me.MonedaDataGridViewTextBoxColumn.DataPropertyName = "Moneda"
        Me.MonedaDataGridViewTextBoxColumn.FillWeight = 13.40666!
        Me.MonedaDataGridViewTextBoxColumn.HeaderText = "Mo"
        Me.MonedaDataGridViewTextBoxColumn.Name = "MonedaDataGridViewTextBoxColumn"
        Me.MonedaDataGridViewTextBoxColumn.ReadOnly = True
        '
        'IGIValor
        '
        Me.IGIValor.DataPropertyName = "IGIValor"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.IGIValor.DefaultCellStyle = DataGridViewCellStyle4
        Me.IGIValor.FillWeight = 25.0!
        Me.IGIValor.HeaderText = "%IGI"
        Me.IGIValor.Name = "IGIValor"
        Me.IGIValor.ReadOnly = True
        '
        'DebitDataGridViewTextBoxColumn
        '
        Me.DebitDataGridViewTextBoxColumn.DataPropertyName = "Debit"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DebitDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.DebitDataGridViewTextBoxColumn.FillWeight = 44.68885!
        Me.DebitDataGridViewTextBoxColumn.HeaderText = "Dèbit"
        Me.DebitDataGridViewTextBoxColumn.Name = "DebitDataGridViewTextBoxColumn"
        Me.DebitDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CreditDataGridViewTextBoxColumn
        '
        Me.CreditDataGridViewTextBoxColumn.DataPropertyName = "Credit"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.CreditDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.CreditDataGridViewTextBoxColumn.FillWeight = 44.68885!
        Me.CreditDataGridViewTextBoxColumn.HeaderText = "Crèdit"
        Me.CreditDataGridViewTextBoxColumn.Name = "CreditDataGridViewTextBoxColumn"
        Me.CreditDataGridViewTextBoxColumn.ReadOnly = True
        '
        'VencimentDataGridViewTextBoxColumn
        '
        Me.VencimentDataGridViewTextBoxColumn.DataPropertyName = "Venciment"
        Me.VencimentDataGridViewTextBoxColumn.HeaderText = "Venciment"
        Me.VencimentDataGridViewTextBoxColumn.Name = "VencimentDataGridViewTextBoxColumn"
        Me.VencimentDataGridViewTextBoxColumn.ReadOnly = True
        Me.VencimentDataGridViewTextBoxColumn.Visible = False
        '
        'EstatOperacioDataGridViewTextBoxColumn
        '
        Me.EstatOperacioDataGridViewTextBoxColumn.DataPropertyName = "EstatOperacio"
        Me.EstatOperacioDataGridViewTextBoxColumn.HeaderText = "EstatOperacio"
        Me.EstatOperacioDataGridViewTextBoxColumn.Name = "EstatOperacioDataGridViewTextBoxColumn"
        Me.EstatOperacioDataGridViewTextBoxColumn.ReadOnly = True
        Me.EstatOperacioDataGridViewTextBoxColumn.Visible = False
        '
        'UsuariDataGridViewTextBoxColumn
        '
        Me.UsuariDataGridViewTextBoxColumn.DataPropertyName = "Usuari"
        Me.UsuariDataGridViewTextBoxColumn.HeaderText = "Usuari"
        Me.UsuariDataGridViewTextBoxColumn.Name = "UsuariDataGridViewTextBoxColumn"
        Me.UsuariDataGridViewTextBoxColumn.ReadOnly = True
        Me.UsuariDataGridViewTextBoxColumn.Visible = False
        '
        'CanviDataGridViewTextBoxColumn
        '
        Me.CanviDataGridViewTextBoxColumn.DataPropertyName = "Canvi"
        Me.CanviDataGridViewTextBoxColumn.HeaderText = "Canvi"
        Me.CanviDataGridViewTextBoxColumn.Name = "CanviDataGridViewTextBoxColumn"
        Me.CanviDataGridViewTextBoxColumn.ReadOnly = True
        Me.CanviDataGridViewTextBoxColumn.Visible = False
        '
        'CentreCostDataGridViewTextBoxColumn
        '
        Me.CentreCostDataGridViewTextBoxColumn.DataPropertyName = "CentreCost"
        Me.CentreCostDataGridViewTextBoxColumn.HeaderText = "CentreCost"
        Me.CentreCostDataGridViewTextBoxColumn.Name = "CentreCostDataGridViewTextBoxColumn"
        Me.CentreCostDataGridViewTextBoxColumn.ReadOnly = True
        Me.CentreCostDataGridViewTextBoxColumn.Visible = False
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "id"
        Me.IdDataGridViewTextBoxColumn.HeaderText = "id"
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        Me.IdDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdDataGridViewTextBoxColumn.Visible = False
        '
        'ConciliatDataGridViewTextBoxColumn
        '
        Me.ConciliatDataGridViewTextBoxColumn.DataPropertyName = "Conciliat"
        Me.ConciliatDataGridViewTextBoxColumn.HeaderText = "Conciliat"
        Me.ConciliatDataGridViewTextBoxColumn.Name = "ConciliatDataGridViewTextBoxColumn"
        Me.ConciliatDataGridViewTextBoxColumn.ReadOnly = True
        Me.ConciliatDataGridViewTextBoxColumn.Visible = False
        '
        'ImportDataGridViewTextBoxColumn
        '
        Me.ImportDataGridViewTextBoxColumn.DataPropertyName = "Import"
        Me.ImportDataGridViewTextBoxColumn.HeaderText = "Import"
        Me.ImportDataGridViewTextBoxColumn.Name = "ImportDataGridViewTextBoxColumn"
        Me.ImportDataGridViewTextBoxColumn.ReadOnly = True
        Me.ImportDataGridViewTextBoxColumn.Visible = False
        '
        'DsInca
        '
        Me.DsInca.DataSetName = "DsMajorSp"
        Me.DsInca.EnforceConstraints = False
        Me.DsInca.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DGVEditable
        '
        Me.DGVEditable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVEditable.CalcManager = Me.CalcManager
        Me.DGVEditable.DataMember = "OpePredefi"
        Me.DGVEditable.DataSource = Me.DsMajorEdit
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BackColor2 = System.Drawing.Color.Red
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.DGVEditable.DisplayLayout.Appearance = Appearance1
        Me.DGVEditable.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.CardSettings.AllowSizing = False
        UltraGridColumn1.Header.Caption = "Operació"
        UltraGridColumn1.Header.Enabled = False
        UltraGridColumn1.Header.VisiblePosition = 19
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.ProportionalResize = True
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.TextHAlignAsString = "Right"
        UltraGridColumn2.CellAppearance = Appearance2
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridColumn2.ProportionalResize = True
        UltraGridColumn2.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn2.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(47, 16)
        UltraGridColumn2.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(23, 24)
        UltraGridColumn2.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn2.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn2.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn2.TabIndex = 1
        UltraGridColumn2.TabStop = False
        UltraGridColumn2.Width = 75
        UltraGridColumn3.Format = ""
        UltraGridColumn3.Header.VisiblePosition = 12
        UltraGridColumn3.Hidden = True
        UltraGridColumn3.TabStop = False
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.Header.Caption = "Mo"
        UltraGridColumn5.Header.VisiblePosition = 6
        UltraGridColumn5.MaxLength = 3
        UltraGridColumn5.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn5.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn5.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(28, 16)
        UltraGridColumn5.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(14, 24)
        UltraGridColumn5.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn5.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn5.TabIndex = 6
        UltraGridColumn5.Width = 28
        UltraGridColumn6.Header.VisiblePosition = 13
        UltraGridColumn6.Hidden = True
        UltraGridColumn6.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn6.TabStop = False
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.SizeInPoints = 10.0!
        UltraGridColumn7.CellAppearance = Appearance3
        UltraGridColumn7.Header.VisiblePosition = 4
        UltraGridColumn7.MaskDataMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn7.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn7.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn7.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn7.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(93, 0)
        UltraGridColumn7.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(53, 24)
        UltraGridColumn7.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn7.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn7.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn7.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        UltraGridColumn7.TabIndex = 4
        UltraGridColumn7.Width = 77
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Appearance4.TextHAlignAsString = "Left"
        UltraGridColumn8.CellButtonAppearance = Appearance4
        UltraGridColumn8.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        UltraGridColumn8.Header.Caption = "Concepte"
        UltraGridColumn8.Header.VisiblePosition = 1
        UltraGridColumn8.ProportionalResize = True
        UltraGridColumn8.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn8.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn8.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(55, 16)
        UltraGridColumn8.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(29, 24)
        UltraGridColumn8.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn8.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn8.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn8.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        UltraGridColumn8.TabIndex = 2
        UltraGridColumn8.Width = 75
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.SizeInPoints = 10.0!
        Appearance5.TextHAlignAsString = "Right"
        UltraGridColumn9.CellAppearance = Appearance5
        UltraGridColumn9.Format = "N2"
        UltraGridColumn9.Header.Caption = "Dèbit"
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.ProportionalResize = True
        UltraGridColumn9.RowLayoutColumnInfo.OriginX = 16
        UltraGridColumn9.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn9.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(103, 16)
        UltraGridColumn9.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(61, 24)
        UltraGridColumn9.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn9.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn9.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn9.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        UltraGridColumn9.TabIndex = 8
        UltraGridColumn9.Width = 100
        UltraGridColumn10.DefaultCellValue = "False"
        UltraGridColumn10.Format = ""
        UltraGridColumn10.Header.Caption = "Venc."
        UltraGridColumn10.Header.ToolTipText = "Indicar venciment"
        UltraGridColumn10.Header.VisiblePosition = 10
        UltraGridColumn10.RowLayoutColumnInfo.OriginX = 20
        UltraGridColumn10.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn10.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(41, 16)
        UltraGridColumn10.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(29, 24)
        UltraGridColumn10.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn10.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn10.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn10.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn10.TabIndex = 10
        UltraGridColumn10.Width = 37
        UltraGridColumn11.Header.VisiblePosition = 15
        UltraGridColumn11.Hidden = True
        UltraGridColumn11.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn11.TabStop = False
        UltraGridColumn12.Header.VisiblePosition = 16
        UltraGridColumn12.Hidden = True
        UltraGridColumn12.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn12.TabStop = False
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.SizeInPoints = 10.0!
        Appearance6.TextHAlignAsString = "Right"
        UltraGridColumn13.CellAppearance = Appearance6
        UltraGridColumn13.Format = "N2"
        UltraGridColumn13.Header.Caption = "Crèdit"
        UltraGridColumn13.Header.VisiblePosition = 9
        UltraGridColumn13.ProportionalResize = True
        UltraGridColumn13.RowLayoutColumnInfo.OriginX = 18
        UltraGridColumn13.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn13.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(95, 16)
        UltraGridColumn13.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(47, 24)
        UltraGridColumn13.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn13.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn13.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn13.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        UltraGridColumn13.TabIndex = 9
        UltraGridColumn13.Width = 100
        UltraGridColumn14.Header.VisiblePosition = 14
        UltraGridColumn14.Hidden = True
        UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn15.Header.Caption = "CC"
        UltraGridColumn15.Header.VisiblePosition = 7
        UltraGridColumn15.RowLayoutColumnInfo.OriginX = 12
        UltraGridColumn15.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn15.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(31, 16)
        UltraGridColumn15.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(22, 24)
        UltraGridColumn15.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn15.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn15.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn15.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        UltraGridColumn15.TabIndex = 7
        UltraGridColumn15.Width = 28
        UltraGridColumn16.Header.VisiblePosition = 17
        UltraGridColumn16.Hidden = True
        UltraGridColumn16.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn16.TabStop = False
        UltraGridColumn17.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn17.Header.Caption = ""
        UltraGridColumn17.Header.VisiblePosition = 2
        UltraGridColumn17.MaskDataMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn17.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn17.ProportionalResize = True
        UltraGridColumn17.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn17.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn17.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(220, 0)
        UltraGridColumn17.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(172, 24)
        UltraGridColumn17.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn17.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn17.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn17.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        UltraGridColumn17.TabIndex = 3
        UltraGridColumn17.Width = 150
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn18.Header.Caption = ""
        UltraGridColumn18.Header.VisiblePosition = 11
        UltraGridColumn18.RowLayoutColumnInfo.OriginX = 22
        UltraGridColumn18.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn18.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(18, 16)
        UltraGridColumn18.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(13, 24)
        UltraGridColumn18.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn18.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn18.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn18.TabIndex = 11
        UltraGridColumn18.TabStop = False
        UltraGridColumn18.Width = 30
        UltraGridColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn19.Header.Caption = "Designació Compte"
        UltraGridColumn19.Header.VisiblePosition = 5
        UltraGridColumn19.ProportionalResize = True
        UltraGridColumn19.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn19.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn19.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(221, 16)
        UltraGridColumn19.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(91, 24)
        UltraGridColumn19.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn19.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn19.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn19.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        UltraGridColumn19.TabIndex = 5
        UltraGridColumn19.Width = 150
        UltraGridColumn20.Header.VisiblePosition = 18
        UltraGridColumn20.Hidden = True
        UltraGridColumn20.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
        UltraGridColumn20.TabStop = False
        UltraGridColumn21.Header.VisiblePosition = 20
        UltraGridColumn21.Hidden = True
        UltraGridColumn22.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Appearance7.TextHAlignAsString = "Right"
        UltraGridColumn22.CellAppearance = Appearance7
        UltraGridColumn22.Format = "0.00"
        UltraGridColumn22.Header.Caption = "%IGI"
        UltraGridColumn22.Header.VisiblePosition = 21
        UltraGridColumn22.Nullable = Infragistics.Win.UltraWinGrid.Nullable.EmptyString
        UltraGridColumn22.RowLayoutColumnInfo.OriginX = 14
        UltraGridColumn22.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn22.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(37, 0)
        UltraGridColumn22.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn22.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn22.TabStop = False
        UltraGridColumn23.Header.VisiblePosition = 22
        UltraGridColumn23.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23})
        UltraGridBand1.GroupHeadersVisible = False
        UltraGridBand1.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        UltraGridBand1.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.SizeInPoints = 10.0!
        Appearance8.TextHAlignAsString = "Right"
        TotalDebit.Appearance = Appearance8
        TotalDebit.DisplayFormat = "{0:N2}"
        TotalDebit.GroupBySummaryValueAppearance = Appearance9
        TotalDebit.ShowCalculatingText = Infragistics.Win.DefaultableBoolean.[False]
        TotalDebit.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.SizeInPoints = 10.0!
        Appearance10.TextHAlignAsString = "Right"
        TotalCredit.Appearance = Appearance10
        TotalCredit.DisplayFormat = "{0:N2}"
        TotalCredit.GroupBySummaryValueAppearance = Appearance11
        TotalCredit.ShowCalculatingText = Infragistics.Win.DefaultableBoolean.[False]
        TotalCredit.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.FontData.SizeInPoints = 10.0!
        Appearance12.TextHAlignAsString = "Right"
        DifDebit.Appearance = Appearance12
        DifDebit.DisplayFormat = "{0:N2}"
        DifDebit.GroupBySummaryValueAppearance = Appearance13
        DifDebit.ShowCalculatingText = Infragistics.Win.DefaultableBoolean.[False]
        DifDebit.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        DifDebit.ToolTipText = "Diferencia entre debit i credit"
        UltraGridBand1.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {TotalDebit, TotalCredit, DifDebit})
        UltraGridBand1.SummaryFooterCaption = ""
        UltraGridBand1.UseRowLayout = True
        Me.DGVEditable.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.DGVEditable.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DGVEditable.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.DGVEditable.DisplayLayout.ColScrollRegions.Add(ColScrollRegion1)
        Me.DGVEditable.DisplayLayout.ColScrollRegions.Add(ColScrollRegion2)
        Me.DGVEditable.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.DGVEditable.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.DGVEditable.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.DGVEditable.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DGVEditable.DisplayLayout.GroupByBox.Hidden = True
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.DGVEditable.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.DGVEditable.DisplayLayout.MaxColScrollRegions = 1
        Me.DGVEditable.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVEditable.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVEditable.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.DGVEditable.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.DGVEditable.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.DGVEditable.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.DGVEditable.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.DGVEditable.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.DGVEditable.DisplayLayout.Override.CellAppearance = Appearance20
        Me.DGVEditable.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.DGVEditable.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DGVEditable.DisplayLayout.Override.EditCellAppearance = Appearance21
        Me.DGVEditable.DisplayLayout.Override.FixedRowStyle = Infragistics.Win.UltraWinGrid.FixedRowStyle.Top
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.DGVEditable.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Me.DGVEditable.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCells
        Appearance23.TextHAlignAsString = "Left"
        Me.DGVEditable.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.DGVEditable.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.DGVEditable.DisplayLayout.Override.RowAppearance = Appearance24
        Me.DGVEditable.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.DGVEditable.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DGVEditable.DisplayLayout.Override.SelectedRowAppearance = Appearance25
        Me.DGVEditable.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.DGVEditable.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.DGVEditable.DisplayLayout.Override.SelectTypeGroupByRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.DGVEditable.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.DGVEditable.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DGVEditable.DisplayLayout.Override.TemplateAddRowAppearance = Appearance26
        Me.DGVEditable.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.DGVEditable.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.DGVEditable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVEditable.Location = New System.Drawing.Point(3, 221)
        Me.DGVEditable.Name = "DGVEditable"
        Me.DGVEditable.Size = New System.Drawing.Size(1003, 338)
        Me.DGVEditable.TabIndex = 8
        '
        'CalcManager
        '
        Me.CalcManager.CalcFrequency = Infragistics.Win.UltraWinCalcManager.CalcFrequency.Synchronous
        Me.CalcManager.ContainingControl = Me
        '
        'DGOpMes
        '
        Me.DGOpMes.AllowUserToAddRows = False
        Me.DGOpMes.AllowUserToDeleteRows = False
        Me.DGOpMes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGOpMes.AutoGenerateColumns = False
        Me.DGOpMes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGOpMes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGOpMes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Ano, Me.OperacioDataGridViewTextBoxColumn, Me.GenerDataGridViewTextBoxColumn, Me.FebrerDataGridViewTextBoxColumn, Me.MarcDataGridViewTextBoxColumn, Me.AbrilDataGridViewTextBoxColumn, Me.MaigDataGridViewTextBoxColumn, Me.JunyDataGridViewTextBoxColumn, Me.JuliolDataGridViewTextBoxColumn, Me.AgostDataGridViewTextBoxColumn, Me.SetembreDataGridViewTextBoxColumn, Me.OctubreDataGridViewTextBoxColumn, Me.NovembreDataGridViewTextBoxColumn, Me.Desembre, Me.IdEmpresaDataGridViewTextBoxColumn, Me.NomExercici})
        Me.DGOpMes.DataMember = "MarcaOpePredefi"
        Me.DGOpMes.DataSource = Me.DsPlaCompte
        Me.DGOpMes.Location = New System.Drawing.Point(3, 590)
        Me.DGOpMes.Name = "DGOpMes"
        Me.DGOpMes.ReadOnly = True
        Me.DGOpMes.RowHeadersVisible = False
        Me.DGOpMes.Size = New System.Drawing.Size(1012, 69)
        Me.DGOpMes.TabIndex = 204
        Me.CalcManager.SetUseInCalcManager(Me.DGOpMes, True)
        '
        'Ano
        '
        Me.Ano.DataPropertyName = "Ano"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Ano.DefaultCellStyle = DataGridViewCellStyle7
        Me.Ano.HeaderText = "Any"
        Me.Ano.Name = "Ano"
        Me.Ano.ReadOnly = True
        '
        'OperacioDataGridViewTextBoxColumn
        '
        Me.OperacioDataGridViewTextBoxColumn.DataPropertyName = "Operacio"
        Me.OperacioDataGridViewTextBoxColumn.HeaderText = "Operacio"
        Me.OperacioDataGridViewTextBoxColumn.Name = "OperacioDataGridViewTextBoxColumn"
        Me.OperacioDataGridViewTextBoxColumn.ReadOnly = True
        '
        'GenerDataGridViewTextBoxColumn
        '
        Me.GenerDataGridViewTextBoxColumn.DataPropertyName = "Gener"
        Me.GenerDataGridViewTextBoxColumn.HeaderText = "Gener"
        Me.GenerDataGridViewTextBoxColumn.Name = "GenerDataGridViewTextBoxColumn"
        Me.GenerDataGridViewTextBoxColumn.ReadOnly = True
        Me.GenerDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GenerDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'FebrerDataGridViewTextBoxColumn
        '
        Me.FebrerDataGridViewTextBoxColumn.DataPropertyName = "Febrer"
        Me.FebrerDataGridViewTextBoxColumn.HeaderText = "Febrer"
        Me.FebrerDataGridViewTextBoxColumn.Name = "FebrerDataGridViewTextBoxColumn"
        Me.FebrerDataGridViewTextBoxColumn.ReadOnly = True
        Me.FebrerDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FebrerDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'MarcDataGridViewTextBoxColumn
        '
        Me.MarcDataGridViewTextBoxColumn.DataPropertyName = "Marc"
        Me.MarcDataGridViewTextBoxColumn.HeaderText = "Marc"
        Me.MarcDataGridViewTextBoxColumn.Name = "MarcDataGridViewTextBoxColumn"
        Me.MarcDataGridViewTextBoxColumn.ReadOnly = True
        Me.MarcDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MarcDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'AbrilDataGridViewTextBoxColumn
        '
        Me.AbrilDataGridViewTextBoxColumn.DataPropertyName = "Abril"
        Me.AbrilDataGridViewTextBoxColumn.HeaderText = "Abril"
        Me.AbrilDataGridViewTextBoxColumn.Name = "AbrilDataGridViewTextBoxColumn"
        Me.AbrilDataGridViewTextBoxColumn.ReadOnly = True
        Me.AbrilDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AbrilDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'MaigDataGridViewTextBoxColumn
        '
        Me.MaigDataGridViewTextBoxColumn.DataPropertyName = "Maig"
        Me.MaigDataGridViewTextBoxColumn.HeaderText = "Maig"
        Me.MaigDataGridViewTextBoxColumn.Name = "MaigDataGridViewTextBoxColumn"
        Me.MaigDataGridViewTextBoxColumn.ReadOnly = True
        Me.MaigDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MaigDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'JunyDataGridViewTextBoxColumn
        '
        Me.JunyDataGridViewTextBoxColumn.DataPropertyName = "Juny"
        Me.JunyDataGridViewTextBoxColumn.HeaderText = "Juny"
        Me.JunyDataGridViewTextBoxColumn.Name = "JunyDataGridViewTextBoxColumn"
        Me.JunyDataGridViewTextBoxColumn.ReadOnly = True
        Me.JunyDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.JunyDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'JuliolDataGridViewTextBoxColumn
        '
        Me.JuliolDataGridViewTextBoxColumn.DataPropertyName = "Juliol"
        Me.JuliolDataGridViewTextBoxColumn.HeaderText = "Juliol"
        Me.JuliolDataGridViewTextBoxColumn.Name = "JuliolDataGridViewTextBoxColumn"
        Me.JuliolDataGridViewTextBoxColumn.ReadOnly = True
        Me.JuliolDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.JuliolDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'AgostDataGridViewTextBoxColumn
        '
        Me.AgostDataGridViewTextBoxColumn.DataPropertyName = "Agost"
        Me.AgostDataGridViewTextBoxColumn.HeaderText = "Agost"
        Me.AgostDataGridViewTextBoxColumn.Name = "AgostDataGridViewTextBoxColumn"
        Me.AgostDataGridViewTextBoxColumn.ReadOnly = True
        Me.AgostDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AgostDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'SetembreDataGridViewTextBoxColumn
        '
        Me.SetembreDataGridViewTextBoxColumn.DataPropertyName = "Setembre"
        Me.SetembreDataGridViewTextBoxColumn.HeaderText = "Setembre"
        Me.SetembreDataGridViewTextBoxColumn.Name = "SetembreDataGridViewTextBoxColumn"
        Me.SetembreDataGridViewTextBoxColumn.ReadOnly = True
        Me.SetembreDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SetembreDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'OctubreDataGridViewTextBoxColumn
        '
        Me.OctubreDataGridViewTextBoxColumn.DataPropertyName = "Octubre"
        Me.OctubreDataGridViewTextBoxColumn.HeaderText = "Octubre"
        Me.OctubreDataGridViewTextBoxColumn.Name = "OctubreDataGridViewTextBoxColumn"
        Me.OctubreDataGridViewTextBoxColumn.ReadOnly = True
        Me.OctubreDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OctubreDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'NovembreDataGridViewTextBoxColumn
        '
        Me.NovembreDataGridViewTextBoxColumn.DataPropertyName = "Novembre"
        Me.NovembreDataGridViewTextBoxColumn.HeaderText = "Novembre"
        Me.NovembreDataGridViewTextBoxColumn.Name = "NovembreDataGridViewTextBoxColumn"
        Me.NovembreDataGridViewTextBoxColumn.ReadOnly = True
        Me.NovembreDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NovembreDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Desembre
        '
        Me.Desembre.DataPropertyName = "Desembre"
        Me.Desembre.HeaderText = "Desembre"
        Me.Desembre.Name = "Desembre"
        Me.Desembre.ReadOnly = True
        Me.Desembre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Desembre.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'IdEmpresaDataGridViewTextBoxColumn
        '
        Me.IdEmpresaDataGridViewTextBoxColumn.DataPropertyName = "IdEmpresa"
        Me.IdEmpresaDataGridViewTextBoxColumn.HeaderText = "IdEmpresa"
        Me.IdEmpresaDataGridViewTextBoxColumn.Name = "IdEmpresaDataGridViewTextBoxColumn"
        Me.IdEmpresaDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdEmpresaDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IdEmpresaDataGridViewTextBoxColumn.Visible = False
        '
        'NomExercici
        '
        Me.NomExercici.DataPropertyName = "NomExercici"
        Me.NomExercici.HeaderText = "NomExercici"
        Me.NomExercici.Name = "NomExercici"
        Me.NomExercici.ReadOnly = True
        Me.NomExercici.Visible = False
        '
        'BtPendents
        '
        Me.BtPendents.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtPendents.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtPendents.Location = New System.Drawing.Point(918, 56)
        Me.BtPendents.Name = "BtPendents"
        Me.BtPendents.Size = New System.Drawing.Size(88, 26)
        Me.BtPendents.TabIndex = 197
        Me.BtPendents.Text = "&Pendents"
        Me.BtPendents.UseVisualStyleBackColor = True
        Me.BtPendents.Visible = False
        '
        'BTExtracte
        '
        Me.BTExtracte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTExtracte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTExtracte.Location = New System.Drawing.Point(594, 349)
        Me.BTExtracte.Name = "BTExtracte"
        Me.BTExtracte.Size = New System.Drawing.Size(88, 26)
        Me.BTExtracte.TabIndex = 198
        Me.BTExtracte.Text = "Extracte"
        Me.BTExtracte.UseVisualStyleBackColor = True
        Me.BTExtracte.Visible = False
        '
        'BTDiari
        '
        Me.BTDiari.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTDiari.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTDiari.Location = New System.Drawing.Point(688, 349)
        Me.BTDiari.Name = "BTDiari"
        Me.BTDiari.Size = New System.Drawing.Size(88, 26)
        Me.BTDiari.TabIndex = 199
        Me.BTDiari.Text = "Diari"
        Me.BTDiari.UseVisualStyleBackColor = True
        Me.BTDiari.Visible = False
        '
        'BtSaldo
        '
        Me.BtSaldo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtSaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtSaldo.Location = New System.Drawing.Point(782, 349)
        Me.BtSaldo.Name = "BtSaldo"
        Me.BtSaldo.Size = New System.Drawing.Size(88, 26)
        Me.BtSaldo.TabIndex = 200
        Me.BtSaldo.Text = "Saldo"
        Me.BtSaldo.UseVisualStyleBackColor = True
        Me.BtSaldo.Visible = False
        '
        'OFDFitxerAdj
        '
        Me.OFDFitxerAdj.Filter = "All files (*.*)|*.*"
        Me.OFDFitxerAdj.Title = "Adjuntar fitxer"
        '
        'DataMax
        '
        Me.DataMax.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsMajorEdit, "OpePredefi.DataMax", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMax.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataMax.Location = New System.Drawing.Point(178, 132)
        Me.DataMax.Name = "DataMax"
        Me.DataMax.Size = New System.Drawing.Size(102, 22)
        Me.DataMax.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(164, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 202
        Me.Label1.Text = "a"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(598, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(415, 24)
        Me.Label2.TabIndex = 203
        Me.Label2.Text = "OPERACIONS MENSUALS PREDEFINIDES"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-1, 562)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 24)
        Me.Label3.TabIndex = 205
        Me.Label3.Text = "Mesos recuperats"
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowSomePages = True
        Me.PrintDialog.UseEXDialog = True
        '
        'BtRelacio
        '
        Me.BtRelacio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtRelacio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtRelacio.Location = New System.Drawing.Point(918, 181)
        Me.BtRelacio.Name = "BtRelacio"
        Me.BtRelacio.Size = New System.Drawing.Size(88, 26)
        Me.BtRelacio.TabIndex = 206
        Me.BtRelacio.Text = "&Relació"
        Me.BtRelacio.UseVisualStyleBackColor = True
        '
        'TxtSqlCanvi
        '
        Me.TxtSqlCanvi.ColorFocus = System.Drawing.Color.Empty
        Me.TxtSqlCanvi.Location = New System.Drawing.Point(430, 373)
        Me.TxtSqlCanvi.MaxiLength = 0
        Me.TxtSqlCanvi.Name = "TxtSqlCanvi"
        Me.TxtSqlCanvi.setNumericDecimal = False
        Me.TxtSqlCanvi.setSenseSimbols = False
        Me.TxtSqlCanvi.Size = New System.Drawing.Size(100, 20)
        Me.TxtSqlCanvi.TabIndex = 207
        Me.TxtSqlCanvi.Visible = False
        '
        'pBases
        '
        Me.pBases.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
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
        Me.pBases.Location = New System.Drawing.Point(6, 500)
        Me.pBases.Name = "pBases"
        Me.pBases.Size = New System.Drawing.Size(732, 54)
        Me.pBases.TabIndex = 233
        Me.pBases.Visible = False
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
        Me.lImportIGI3.Visible = False
        '
        'lImportIGIText3
        '
        Me.lImportIGIText3.AutoSize = True
        Me.lImportIGIText3.BackColor = System.Drawing.Color.White
        Me.lImportIGIText3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lImportIGIText3.Location = New System.Drawing.Point(408, 36)
        Me.lImportIGIText3.Name = "lImportIGIText3"
        Me.lImportIGIText3.Size = New System.Drawing.Size(67, 13)
        Me.lImportIGIText3.TabIndex = 250
        Me.lImportIGIText3.Text = "Import IGI:"
        Me.lImportIGIText3.Visible = False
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
        Me.lIGI3.Visible = False
        '
        'lIGIText3
        '
        Me.lIGIText3.AutoSize = True
        Me.lIGIText3.BackColor = System.Drawing.Color.White
        Me.lIGIText3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lIGIText3.Location = New System.Drawing.Point(316, 36)
        Me.lIGIText3.Name = "lIGIText3"
        Me.lIGIText3.Size = New System.Drawing.Size(37, 13)
        Me.lIGIText3.TabIndex = 248
        Me.lIGIText3.Text = "%IGI:"
        Me.lIGIText3.Visible = False
        '
        'lBaseImponibleText3
        '
        Me.lBaseImponibleText3.AutoSize = True
        Me.lBaseImponibleText3.BackColor = System.Drawing.Color.White
        Me.lBaseImponibleText3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lBaseImponibleText3.Location = New System.Drawing.Point(118, 36)
        Me.lBaseImponibleText3.Name = "lBaseImponibleText3"
        Me.lBaseImponibleText3.Size = New System.Drawing.Size(100, 13)
        Me.lBaseImponibleText3.TabIndex = 247
        Me.lBaseImponibleText3.Text = "Base Tributació:"
        Me.lBaseImponibleText3.Visible = False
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
        Me.lBaseImponible3.Visible = False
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
        Me.lImportIGI2.Visible = False
        '
        'lImportIGIText2
        '
        Me.lImportIGIText2.AutoSize = True
        Me.lImportIGIText2.BackColor = System.Drawing.Color.White
        Me.lImportIGIText2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lImportIGIText2.Location = New System.Drawing.Point(408, 21)
        Me.lImportIGIText2.Name = "lImportIGIText2"
        Me.lImportIGIText2.Size = New System.Drawing.Size(67, 13)
        Me.lImportIGIText2.TabIndex = 244
        Me.lImportIGIText2.Text = "Import IGI:"
        Me.lImportIGIText2.Visible = False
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
        Me.lIGI2.Visible = False
        '
        'lIGIText2
        '
        Me.lIGIText2.AutoSize = True
        Me.lIGIText2.BackColor = System.Drawing.Color.White
        Me.lIGIText2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lIGIText2.Location = New System.Drawing.Point(316, 21)
        Me.lIGIText2.Name = "lIGIText2"
        Me.lIGIText2.Size = New System.Drawing.Size(37, 13)
        Me.lIGIText2.TabIndex = 242
        Me.lIGIText2.Text = "%IGI:"
        Me.lIGIText2.Visible = False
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
        Me.lBaseImponible2.Visible = False
        '
        'lBaseImponibleText2
        '
        Me.lBaseImponibleText2.AutoSize = True
        Me.lBaseImponibleText2.BackColor = System.Drawing.Color.White
        Me.lBaseImponibleText2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lBaseImponibleText2.Location = New System.Drawing.Point(118, 21)
        Me.lBaseImponibleText2.Name = "lBaseImponibleText2"
        Me.lBaseImponibleText2.Size = New System.Drawing.Size(100, 13)
        Me.lBaseImponibleText2.TabIndex = 240
        Me.lBaseImponibleText2.Text = "Base Tributació:"
        Me.lBaseImponibleText2.Visible = False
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
        Me.lImportIGI.Visible = False
        '
        'lImportIGIText
        '
        Me.lImportIGIText.AutoSize = True
        Me.lImportIGIText.BackColor = System.Drawing.Color.White
        Me.lImportIGIText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lImportIGIText.Location = New System.Drawing.Point(408, 6)
        Me.lImportIGIText.Name = "lImportIGIText"
        Me.lImportIGIText.Size = New System.Drawing.Size(67, 13)
        Me.lImportIGIText.TabIndex = 238
        Me.lImportIGIText.Text = "Import IGI:"
        Me.lImportIGIText.Visible = False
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
        Me.lIGI.Visible = False
        '
        'lIGIText
        '
        Me.lIGIText.AutoSize = True
        Me.lIGIText.BackColor = System.Drawing.Color.White
        Me.lIGIText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lIGIText.Location = New System.Drawing.Point(316, 6)
        Me.lIGIText.Name = "lIGIText"
        Me.lIGIText.Size = New System.Drawing.Size(37, 13)
        Me.lIGIText.TabIndex = 236
        Me.lIGIText.Text = "%IGI:"
        Me.lIGIText.Visible = False
        '
        'lBaseImponibleText
        '
        Me.lBaseImponibleText.AutoSize = True
        Me.lBaseImponibleText.BackColor = System.Drawing.Color.White
        Me.lBaseImponibleText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lBaseImponibleText.Location = New System.Drawing.Point(118, 6)
        Me.lBaseImponibleText.Name = "lBaseImponibleText"
        Me.lBaseImponibleText.Size = New System.Drawing.Size(100, 13)
        Me.lBaseImponibleText.TabIndex = 235
        Me.lBaseImponibleText.Text = "Base Tributació:"
        Me.lBaseImponibleText.Visible = False
        '
        'lNRTText
        '
        Me.lNRTText.AutoSize = True
        Me.lNRTText.BackColor = System.Drawing.Color.White
        Me.lNRTText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lNRTText.Location = New System.Drawing.Point(7, 6)
        Me.lNRTText.Name = "lNRTText"
        Me.lNRTText.Size = New System.Drawing.Size(37, 13)
        Me.lNRTText.TabIndex = 234
        Me.lNRTText.Text = "NRT:"
        Me.lNRTText.Visible = False
        '
        'lNRT
        '
        Me.lNRT.AutoSize = True
        Me.lNRT.BackColor = System.Drawing.Color.White
        Me.lNRT.Location = New System.Drawing.Point(41, 6)
        Me.lNRT.Name = "lNRT"
        Me.lNRT.Size = New System.Drawing.Size(64, 13)
        Me.lNRT.TabIndex = 233
        Me.lNRT.Text = "33333333M"
        Me.lNRT.Visible = False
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
        Me.lBaseImponible.Visible = False
        '
        'OperacionsPredef
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 662)
        Me.Controls.Add(Me.pBases)
        Me.Controls.Add(Me.BtRelacio)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.DGOpMes)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TBEines)
        Me.Controls.Add(Me.DataMax)
        Me.Controls.Add(Me.GBDivises)
        Me.Controls.Add(Me.BtPendents)
        Me.Controls.Add(Me.DtFecha)
        Me.Controls.Add(Me.Ldata)
        Me.Controls.Add(Me.DGVisor)
        Me.Controls.Add(Me.DGVEditable)
        Me.Controls.Add(Me.TxtSumCredit)
        Me.Controls.Add(Me.TxtSumDebit)
        Me.Controls.Add(Me.txtSaldo)
        Me.Controls.Add(Me.TxtSaldoCredit)
        Me.Controls.Add(Me.BtSaldo)
        Me.Controls.Add(Me.BTDiari)
        Me.Controls.Add(Me.BTExtracte)
        Me.Controls.Add(Me.TxtSqlCanvi)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "OperacionsPredef"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Entrada d'apunts predefinits"
        Me.TBEines.ResumeLayout(False)
        Me.TBEines.PerformLayout()
        Me.CMBorrar.ResumeLayout(False)
        Me.GBDivises.ResumeLayout(False)
        Me.GBDivises.PerformLayout()
        CType(Me.DsDivA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB1.ResumeLayout(False)
        Me.GB1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsConceptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsMajorEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsPlaCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVisor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsInca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVEditable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGOpMes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pBases.ResumeLayout(False)
        Me.pBases.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
