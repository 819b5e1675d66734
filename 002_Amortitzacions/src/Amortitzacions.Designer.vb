Partial Class Amortitzacions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Amortitzacions", -1)
        Dim NumAmortitzacio As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumAmortitzacio")
        Dim Apunt As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Apunt", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Dates As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dates")
        Dim DataMax As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DataMax")
        Dim MonedaB As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Moneda")
        Dim Canvi As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Canvi")
        Dim Compte As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Compte")
        Dim appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Clau As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Clau")
        Dim appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Debit As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Debit")
        Dim appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Venciment As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Venciment")
        Dim Estat As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EstatOperacio")
        Dim Usuari As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Usuari")
        Dim Credit As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Credit")
        Dim appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim NomExercici As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NomExercici")
        Dim CentreCost1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CentreCost")
        Dim id As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("id")
        Dim Concepte1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Concepte")
        Dim appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Conciliat As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Conciliat")
        Dim DescCompte As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DescCompte")
        Dim appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Import1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Imports")
        Dim Empresa As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdEmpresa")
        Dim Descriptiu As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Descriptiu")
        Dim Quota1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Periode")
        Dim Tipus1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tipus")
        Dim Quantitat1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuantitatMesos")
        Dim Quota2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CuotaMensual")
        Dim DataCompra As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DataCompra")
        Dim Valor As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Valor")
        Dim ImportCompra As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImportCompra")
        Dim CtaAm As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompteAmortitzacio")
        Dim DescCtaAm As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DescCompteAmortitzacio")
        Dim CtaImm As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompteImmobilitzat")
        Dim DescCtaImm As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DescCompteImmobilitzat")
        Dim Parada As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Parada")
        Dim Comentari1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Comentari")
        Dim SummarySettings1 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("TotalDebit", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Debit", 8, True, "Amortitzacions", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Debit", 8, True)
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings2 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("TotalCredit", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Credit", 12, True, "Amortitzacions", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Credit", 12, True)
        Dim Appearance2a As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2b As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings3 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("DifDebit", Infragistics.Win.UltraWinGrid.SummaryType.Formula, "[TotalDebit()]-[TotalCredit()]", Nothing, -1, False, Nothing, -1, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Debit", 8, True)
        Dim Appearance2c As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2d As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2e As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2f As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Amortitzacions))
        Me.DSGralDades = New DataSetGeneral.DatasetGral
        Me.DSAmortitzacions = New DataSetGeneral.DatasetGral
        Me.TBEines = New System.Windows.Forms.ToolStrip
        Me.TBTNou = New System.Windows.Forms.ToolStripButton
        Me.TBTGuardar = New System.Windows.Forms.ToolStripButton
        Me.TBTBorrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TBTAjudaRef = New System.Windows.Forms.ToolStripButton
        Me.TBTCalculadora = New System.Windows.Forms.ToolStripButton
        Me.UGAmortitzacions = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.CalcManager = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
        Me.DGMesosRecuperats = New System.Windows.Forms.DataGridView
        Me.AnoGrid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumAmortitzacioGrid = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.DesembreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.IdEmpresaGrid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NomExerciciGrid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGResumAmortitzacio = New System.Windows.Forms.DataGridView
        Me.DataIniDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataFiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImportIniDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumMesosDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImportAmortitzat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MesosAmortitzatsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImportPendentDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MesosPendentsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TXTNumAmortitzacio = New ControlsNetHermes.G2MaskedTextBox
        Me.TXTNumeroMesos = New ControlsNetHermes.G2MaskedTextBox
        Me.TXTCuotaMensual = New ControlsNetHermes.G2MaskedTextBox
        Me.TxtValor = New ControlsNetHermes.G2MaskedTextBox
        Me.DataInicial = New System.Windows.Forms.DateTimePicker
        Me.DataFinal = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.CBTipus = New System.Windows.Forms.ComboBox
        Me.CBLineal = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TXTCompte = New ControlsNetHermes.G2MaskedTextBox
        Me.TXTDescCompte = New ControlsNetHermes.G2MaskedTextBox
        Me.DSGralDades2 = New DataSetGeneral.DatasetGral
        Me.TXTDescriptiu = New ControlsNetHermes.G2MaskedTextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.GBDivises = New System.Windows.Forms.GroupBox
        Me.TxtValorB = New G2NETControls.G2TextBox
        Me.TXTValorA = New G2NETControls.G2TextBox
        Me.LDivB = New System.Windows.Forms.Label
        Me.LdivA = New System.Windows.Forms.Label
        Me.CbDivisa = New System.Windows.Forms.ComboBox
        Me.Ldivisa = New System.Windows.Forms.Label
        Me.CBDivB = New System.Windows.Forms.ComboBox
        Me.Lcanvis = New System.Windows.Forms.Label
        Me.TxtEstat = New System.Windows.Forms.ComboBox
        Me.txtExercici = New System.Windows.Forms.TextBox
        Me.LExercici = New System.Windows.Forms.Label
        Me.LEstat = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbComentari = New System.Windows.Forms.TextBox
        Me.cbxParada = New System.Windows.Forms.CheckBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TBTPrimer = New System.Windows.Forms.ToolStripButton
        Me.TBTAnterior = New System.Windows.Forms.ToolStripButton
        Me.TBTSeguent = New System.Windows.Forms.ToolStripButton
        Me.TBTUltim = New System.Windows.Forms.ToolStripButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.BtAjudaCompteIm = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.TXTDescCompteIm = New ControlsNetHermes.G2MaskedTextBox
        Me.TxtCompteIm = New ControlsNetHermes.G2MaskedTextBox
        Me.BtImprimir = New System.Windows.Forms.Button
        Me.BtExportar = New System.Windows.Forms.Button
        Me.BTAjudaCompte = New System.Windows.Forms.Button
        Me.BTVisualitzar = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TxtValorCompra = New ControlsNetHermes.G2MaskedTextBox
        Me.DataCompra = New System.Windows.Forms.DateTimePicker
        Me.Label13 = New System.Windows.Forms.Label
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BTSituacioAmortitzacio = New System.Windows.Forms.Button
        Me.PrintDialog = New System.Windows.Forms.PrintDialog
        CType(Me.DSGralDades, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSAmortitzacions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBEines.SuspendLayout()
        CType(Me.UGAmortitzacions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGMesosRecuperats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGResumAmortitzacio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSGralDades2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBDivises.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DSGralDades
        '
        Me.DSGralDades.DataSetName = "DatasetGral"
        Me.DSGralDades.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DSAmortitzacions
        '
        Me.DSAmortitzacions.DataSetName = "DatasetGral"
        Me.DSAmortitzacions.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TBEines
        '
        Me.TBEines.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTNou, Me.TBTGuardar, Me.TBTBorrar, Me.ToolStripSeparator1, Me.TBTAjudaRef, Me.TBTCalculadora})
        Me.TBEines.Location = New System.Drawing.Point(0, 0)
        Me.TBEines.Name = "TBEines"
        Me.TBEines.Size = New System.Drawing.Size(1008, 25)
        Me.TBEines.TabIndex = 0
        Me.TBEines.Text = "ToolStrip1"
        '
        'TBTNou
        '
        Me.TBTNou.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTNou.Image = My.Resources.Resources.Nou
        Me.TBTNou.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTNou.Name = "TBTNou"
        Me.TBTNou.Size = New System.Drawing.Size(23, 22)
        Me.TBTNou.Text = "Nou"
        Me.TBTNou.ToolTipText = "Nova amortització (Ctrl+N)"
        '
        'TBTGuardar
        '
        Me.TBTGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTGuardar.Image = My.Resources.Resources.Diskette
        Me.TBTGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTGuardar.Name = "TBTGuardar"
        Me.TBTGuardar.Size = New System.Drawing.Size(23, 22)
        Me.TBTGuardar.Text = "Guardar"
        Me.TBTGuardar.ToolTipText = "Guardar amortització (Ctrl+S)"
        '
        'TBTBorrar
        '
        Me.TBTBorrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTBorrar.Image = My.Resources.Resources.Paperera
        Me.TBTBorrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTBorrar.Name = "TBTBorrar"
        Me.TBTBorrar.Size = New System.Drawing.Size(23, 22)
        Me.TBTBorrar.Text = "Borrar"
        Me.TBTBorrar.ToolTipText = "Eliminar amortització"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TBTAjudaRef
        '
        Me.TBTAjudaRef.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTAjudaRef.Image = My.Resources.Resources.Interrogant2_32x32
        Me.TBTAjudaRef.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTAjudaRef.Name = "TBTAjudaRef"
        Me.TBTAjudaRef.Size = New System.Drawing.Size(23, 22)
        Me.TBTAjudaRef.Text = "Ajuda"
        Me.TBTAjudaRef.ToolTipText = "Ajuda amortitzacions"
        '
        'TBTCalculadora
        '
        Me.TBTCalculadora.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TBTCalculadora.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTCalculadora.Image = My.Resources.Resources.CalculadoraXP
        Me.TBTCalculadora.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTCalculadora.Name = "TBTCalculadora"
        Me.TBTCalculadora.Size = New System.Drawing.Size(23, 22)
        Me.TBTCalculadora.Text = "Calculador (F5)"
        '
        'UGAmortitzacions
        '
        Me.UGAmortitzacions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UGAmortitzacions.CalcManager = Me.CalcManager
        Me.UGAmortitzacions.DataMember = "Amortitzacions"
        Me.UGAmortitzacions.DataSource = Me.DSAmortitzacions
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UGAmortitzacions.DisplayLayout.Appearance = Appearance1
        Me.UGAmortitzacions.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        NumAmortitzacio.Header.VisiblePosition = 0
        NumAmortitzacio.Hidden = True
        Apunt.Header.VisiblePosition = 1
        Apunt.TabStop = False
        Apunt.Width = 14
        Dates.Header.VisiblePosition = 13
        Dates.Hidden = True
        DataMax.Header.VisiblePosition = 14
        DataMax.Hidden = True
        MonedaB.Header.VisiblePosition = 6
        MonedaB.Hidden = True
        MonedaB.Width = 26
        Canvi.Header.VisiblePosition = 15
        Canvi.Hidden = True
        Compte.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        appearance26.TextHAlignAsString = "Left"
        Compte.CellButtonAppearance = appearance26
        Compte.Header.VisiblePosition = 4
        Compte.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        Compte.Width = 167
        Clau.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        appearance27.TextHAlignAsString = "Left"
        Clau.CellButtonAppearance = appearance27
        Clau.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Clau.Header.VisiblePosition = 2
        Clau.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        Clau.Width = 24
        Debit.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
        appearance28.TextHAlignAsString = "Right"
        Debit.CellAppearance = appearance28
        Debit.Format = "#,###,##0.00"
        Debit.Header.VisiblePosition = 8
        Debit.Width = 123
        Venciment.Header.Caption = ""
        Venciment.Header.VisiblePosition = 10
        Venciment.Hidden = True
        Venciment.Width = 24
        Estat.Header.VisiblePosition = 18
        Estat.Hidden = True
        Usuari.Header.VisiblePosition = 19
        Usuari.Hidden = True
        appearance29.TextHAlignAsString = "Right"
        Credit.CellAppearance = appearance29
        Credit.Format = "#,###,##0.00"
        Credit.Header.VisiblePosition = 9
        Credit.Width = 116
        NomExercici.Header.VisiblePosition = 17
        NomExercici.Hidden = True
        CentreCost1.Header.Caption = "CC"
        CentreCost1.Header.VisiblePosition = 7
        CentreCost1.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        CentreCost1.Width = 54
        id.Header.VisiblePosition = 20
        id.Hidden = True
        Concepte1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        appearance30.TextHAlignAsString = "Left"
        Concepte1.CellButtonAppearance = appearance30
        Concepte1.Header.VisiblePosition = 3
        Concepte1.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        Concepte1.Width = 229
        Conciliat.Header.VisiblePosition = 11
        Conciliat.Hidden = True
        DescCompte.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        appearance31.TextHAlignAsString = "Left"
        DescCompte.CellButtonAppearance = appearance31
        DescCompte.Header.Caption = "Designació Compte"
        DescCompte.Header.VisiblePosition = 5
        DescCompte.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
        DescCompte.Width = 248
        Import1.Header.VisiblePosition = 21
        Import1.Hidden = True
        Empresa.Header.VisiblePosition = 12
        Empresa.Hidden = True
        Descriptiu.Header.VisiblePosition = 22
        Descriptiu.Hidden = True
        Quota1.Header.VisiblePosition = 23
        Quota1.Hidden = True
        Tipus1.Header.VisiblePosition = 16
        Tipus1.Hidden = True
        Quantitat1.Header.VisiblePosition = 24
        Quantitat1.Hidden = True
        Quota2.Header.VisiblePosition = 25
        Quota2.Hidden = True
        DataCompra.Header.VisiblePosition = 26
        DataCompra.Hidden = True
        Valor.Header.VisiblePosition = 27
        Valor.Hidden = True
        ImportCompra.Header.VisiblePosition = 28
        ImportCompra.Hidden = True
        CtaAm.Header.VisiblePosition = 29
        CtaAm.Hidden = True
        CtaAm.Width = 98
        DescCtaAm.Header.VisiblePosition = 30
        DescCtaAm.Hidden = True
        DescCtaAm.Width = 117
        CtaImm.Header.VisiblePosition = 31
        CtaImm.Hidden = True
        CtaImm.Width = 96
        DescCtaImm.Header.VisiblePosition = 32
        DescCtaImm.Hidden = True
        DescCtaImm.Width = 116
        Parada.Header.VisiblePosition = 33
        Parada.Hidden = True
        Parada.Width = 56
        Comentari1.Header.VisiblePosition = 34
        Comentari1.Hidden = True
        Comentari1.Width = 89
        UltraGridBand1.Columns.AddRange(New Object() {NumAmortitzacio, Apunt, Dates, DataMax, MonedaB, Canvi, Compte, Clau, Debit, Venciment, Estat, Usuari, Credit, NomExercici, CentreCost1, id, Concepte1, Conciliat, DescCompte, Import1, Empresa, Descriptiu, Quota1, Tipus1, Quantitat1, Quota2, DataCompra, Valor, ImportCompra, CtaAm, DescCtaAm, CtaImm, DescCtaImm, Parada, Comentari1})
        Appearance24.BackColor = System.Drawing.Color.White
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.FontData.SizeInPoints = 10.0!
        Appearance24.TextHAlignAsString = "Right"
        SummarySettings1.Appearance = Appearance24
        SummarySettings1.DisplayFormat = "{0:N2}"
        SummarySettings1.GroupBySummaryValueAppearance = Appearance25
        SummarySettings1.ShowCalculatingText = Infragistics.Win.DefaultableBoolean.[False]
        SummarySettings1.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Appearance2a.BackColor = System.Drawing.Color.White
        Appearance2a.FontData.BoldAsString = "True"
        Appearance2a.FontData.SizeInPoints = 10.0!
        Appearance2a.TextHAlignAsString = "Right"
        SummarySettings2.Appearance = Appearance2a
        SummarySettings2.DisplayFormat = "{0:N2}"
        SummarySettings2.GroupBySummaryValueAppearance = Appearance2b
        SummarySettings2.ShowCalculatingText = Infragistics.Win.DefaultableBoolean.[False]
        SummarySettings2.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Appearance2c.BackColor = System.Drawing.Color.White
        Appearance2c.FontData.BoldAsString = "True"
        Appearance2c.FontData.SizeInPoints = 10.0!
        Appearance2c.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance2c.TextHAlignAsString = "Right"
        SummarySettings3.Appearance = Appearance2c
        SummarySettings3.DisplayFormat = "{0:N2}"
        SummarySettings3.GroupBySummaryValueAppearance = Appearance2d
        SummarySettings3.ShowCalculatingText = Infragistics.Win.DefaultableBoolean.[False]
        SummarySettings3.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        SummarySettings3.ToolTipText = "Diferencia entre debit i credit"
        UltraGridBand1.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings1, SummarySettings2, SummarySettings3})
        UltraGridBand1.SummaryFooterCaption = ""
        Me.UGAmortitzacions.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UGAmortitzacions.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UGAmortitzacions.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2e.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2e.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2e.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2e.BorderColor = System.Drawing.SystemColors.Window
        Me.UGAmortitzacions.DisplayLayout.GroupByBox.Appearance = Appearance2e
        Appearance2f.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UGAmortitzacions.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance2f
        Me.UGAmortitzacions.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance32.BackColor2 = System.Drawing.SystemColors.Control
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UGAmortitzacions.DisplayLayout.GroupByBox.PromptAppearance = Appearance32
        Me.UGAmortitzacions.DisplayLayout.MaxColScrollRegions = 1
        Me.UGAmortitzacions.DisplayLayout.MaxRowScrollRegions = 1
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UGAmortitzacions.DisplayLayout.Override.ActiveCellAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.SystemColors.Highlight
        Appearance4.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UGAmortitzacions.DisplayLayout.Override.ActiveRowAppearance = Appearance4
        Me.UGAmortitzacions.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.WithinBand
        Me.UGAmortitzacions.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
        Me.UGAmortitzacions.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.WithinBand
        Me.UGAmortitzacions.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UGAmortitzacions.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Me.UGAmortitzacions.DisplayLayout.Override.CardAreaAppearance = Appearance5
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Appearance6.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UGAmortitzacions.DisplayLayout.Override.CellAppearance = Appearance6
        Me.UGAmortitzacions.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UGAmortitzacions.DisplayLayout.Override.CellPadding = 0
        Me.UGAmortitzacions.DisplayLayout.Override.ColumnSizingArea = Infragistics.Win.UltraWinGrid.ColumnSizingArea.EntireColumn
        Appearance7.BackColor = System.Drawing.SystemColors.Control
        Appearance7.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.BorderColor = System.Drawing.SystemColors.Window
        Me.UGAmortitzacions.DisplayLayout.Override.GroupByRowAppearance = Appearance7
        Appearance8.TextHAlignAsString = "Left"
        Me.UGAmortitzacions.DisplayLayout.Override.HeaderAppearance = Appearance8
        Me.UGAmortitzacions.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UGAmortitzacions.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.UGAmortitzacions.DisplayLayout.Override.RowAppearance = Appearance9
        Me.UGAmortitzacions.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.UGAmortitzacions.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.UGAmortitzacions.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Me.UGAmortitzacions.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.UGAmortitzacions.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UGAmortitzacions.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.UGAmortitzacions.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Me.UGAmortitzacions.DisplayLayout.Override.SupportDataErrorInfo = Infragistics.Win.UltraWinGrid.SupportDataErrorInfo.RowsAndCells
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UGAmortitzacions.DisplayLayout.Override.TemplateAddRowAppearance = Appearance10
        Me.UGAmortitzacions.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UGAmortitzacions.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UGAmortitzacions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UGAmortitzacions.Location = New System.Drawing.Point(0, 269)
        Me.UGAmortitzacions.Name = "UGAmortitzacions"
        Me.UGAmortitzacions.Size = New System.Drawing.Size(1008, 191)
        Me.UGAmortitzacions.TabIndex = 12
        Me.UGAmortitzacions.Text = "UltraGrid1"
        '
        'CalcManager
        '
        Me.CalcManager.ContainingControl = Me
        '
        'DGMesosRecuperats
        '
        Me.DGMesosRecuperats.AllowUserToAddRows = False
        Me.DGMesosRecuperats.AllowUserToDeleteRows = False
        Me.DGMesosRecuperats.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGMesosRecuperats.AutoGenerateColumns = False
        Me.DGMesosRecuperats.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGMesosRecuperats.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGMesosRecuperats.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AnoGrid, Me.NumAmortitzacioGrid, Me.GenerDataGridViewTextBoxColumn, Me.FebrerDataGridViewTextBoxColumn, Me.MarcDataGridViewTextBoxColumn, Me.AbrilDataGridViewTextBoxColumn, Me.MaigDataGridViewTextBoxColumn, Me.JunyDataGridViewTextBoxColumn, Me.JuliolDataGridViewTextBoxColumn, Me.AgostDataGridViewTextBoxColumn, Me.SetembreDataGridViewTextBoxColumn, Me.OctubreDataGridViewTextBoxColumn, Me.NovembreDataGridViewTextBoxColumn, Me.DesembreDataGridViewTextBoxColumn, Me.IdEmpresaGrid, Me.NomExerciciGrid})
        Me.DGMesosRecuperats.DataMember = "MarcaAmortitzacions"
        Me.DGMesosRecuperats.DataSource = Me.DSGralDades
        Me.DGMesosRecuperats.Location = New System.Drawing.Point(0, 488)
        Me.DGMesosRecuperats.Name = "DGMesosRecuperats"
        Me.DGMesosRecuperats.ReadOnly = True
        Me.DGMesosRecuperats.Size = New System.Drawing.Size(1008, 98)
        Me.DGMesosRecuperats.TabIndex = 300
        Me.DGMesosRecuperats.TabStop = False
        Me.CalcManager.SetUseInCalcManager(Me.DGMesosRecuperats, True)
        '
        'AnoGrid
        '
        Me.AnoGrid.DataPropertyName = "Ano"
        Me.AnoGrid.HeaderText = "Any"
        Me.AnoGrid.Name = "AnoGrid"
        Me.AnoGrid.ReadOnly = True
        '
        'NumAmortitzacioGrid
        '
        Me.NumAmortitzacioGrid.DataPropertyName = "NumAmortitzacio"
        Me.NumAmortitzacioGrid.HeaderText = "NumAmortitzacio"
        Me.NumAmortitzacioGrid.Name = "NumAmortitzacioGrid"
        Me.NumAmortitzacioGrid.ReadOnly = True
        Me.NumAmortitzacioGrid.Visible = False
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
        'DesembreDataGridViewTextBoxColumn
        '
        Me.DesembreDataGridViewTextBoxColumn.DataPropertyName = "Desembre"
        Me.DesembreDataGridViewTextBoxColumn.HeaderText = "Desembre"
        Me.DesembreDataGridViewTextBoxColumn.Name = "DesembreDataGridViewTextBoxColumn"
        Me.DesembreDataGridViewTextBoxColumn.ReadOnly = True
        Me.DesembreDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DesembreDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'IdEmpresaGrid
        '
        Me.IdEmpresaGrid.DataPropertyName = "IdEmpresa"
        Me.IdEmpresaGrid.HeaderText = "IdEmpresa"
        Me.IdEmpresaGrid.Name = "IdEmpresaGrid"
        Me.IdEmpresaGrid.ReadOnly = True
        Me.IdEmpresaGrid.Visible = False
        '
        'NomExerciciGrid
        '
        Me.NomExerciciGrid.DataPropertyName = "NomExercici"
        Me.NomExerciciGrid.HeaderText = "NomExercici"
        Me.NomExerciciGrid.Name = "NomExerciciGrid"
        Me.NomExerciciGrid.ReadOnly = True
        Me.NomExerciciGrid.Visible = False
        '
        'DGResumAmortitzacio
        '
        Me.DGResumAmortitzacio.AllowUserToAddRows = False
        Me.DGResumAmortitzacio.AllowUserToDeleteRows = False
        Me.DGResumAmortitzacio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGResumAmortitzacio.AutoGenerateColumns = False
        Me.DGResumAmortitzacio.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGResumAmortitzacio.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGResumAmortitzacio.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataIniDataGridViewTextBoxColumn, Me.DataFiDataGridViewTextBoxColumn, Me.ImportIniDataGridViewTextBoxColumn, Me.NumMesosDataGridViewTextBoxColumn, Me.ImportAmortitzat, Me.MesosAmortitzatsDataGridViewTextBoxColumn, Me.ImportPendentDataGridViewTextBoxColumn, Me.MesosPendentsDataGridViewTextBoxColumn, Me.IdDataGridViewTextBoxColumn})
        Me.DGResumAmortitzacio.DataMember = "ResumAmortitzacio"
        Me.DGResumAmortitzacio.DataSource = Me.DSGralDades
        Me.DGResumAmortitzacio.Location = New System.Drawing.Point(0, 614)
        Me.DGResumAmortitzacio.Name = "DGResumAmortitzacio"
        Me.DGResumAmortitzacio.ReadOnly = True
        Me.DGResumAmortitzacio.Size = New System.Drawing.Size(1008, 48)
        Me.DGResumAmortitzacio.TabIndex = 400
        Me.DGResumAmortitzacio.TabStop = False
        Me.CalcManager.SetUseInCalcManager(Me.DGResumAmortitzacio, True)
        '
        'DataIniDataGridViewTextBoxColumn
        '
        Me.DataIniDataGridViewTextBoxColumn.DataPropertyName = "DataIni"
        Me.DataIniDataGridViewTextBoxColumn.HeaderText = "Data Inicial"
        Me.DataIniDataGridViewTextBoxColumn.Name = "DataIniDataGridViewTextBoxColumn"
        Me.DataIniDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DataFiDataGridViewTextBoxColumn
        '
        Me.DataFiDataGridViewTextBoxColumn.DataPropertyName = "DataFi"
        Me.DataFiDataGridViewTextBoxColumn.HeaderText = "Data Final"
        Me.DataFiDataGridViewTextBoxColumn.Name = "DataFiDataGridViewTextBoxColumn"
        Me.DataFiDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ImportIniDataGridViewTextBoxColumn
        '
        Me.ImportIniDataGridViewTextBoxColumn.DataPropertyName = "ImportIni"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.ImportIniDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.ImportIniDataGridViewTextBoxColumn.HeaderText = "Import Total"
        Me.ImportIniDataGridViewTextBoxColumn.Name = "ImportIniDataGridViewTextBoxColumn"
        Me.ImportIniDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NumMesosDataGridViewTextBoxColumn
        '
        Me.NumMesosDataGridViewTextBoxColumn.DataPropertyName = "NumMesos"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NumMesosDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.NumMesosDataGridViewTextBoxColumn.HeaderText = "Total de Mesos"
        Me.NumMesosDataGridViewTextBoxColumn.Name = "NumMesosDataGridViewTextBoxColumn"
        Me.NumMesosDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ImportAmortitzat
        '
        Me.ImportAmortitzat.DataPropertyName = "ImportAmortitzat"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.ImportAmortitzat.DefaultCellStyle = DataGridViewCellStyle3
        Me.ImportAmortitzat.HeaderText = "Import Amortitzat"
        Me.ImportAmortitzat.Name = "ImportAmortitzat"
        Me.ImportAmortitzat.ReadOnly = True
        '
        'MesosAmortitzatsDataGridViewTextBoxColumn
        '
        Me.MesosAmortitzatsDataGridViewTextBoxColumn.DataPropertyName = "MesosAmortitzats"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.NullValue = Nothing
        Me.MesosAmortitzatsDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.MesosAmortitzatsDataGridViewTextBoxColumn.HeaderText = "Mesos Amortitzats"
        Me.MesosAmortitzatsDataGridViewTextBoxColumn.Name = "MesosAmortitzatsDataGridViewTextBoxColumn"
        Me.MesosAmortitzatsDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ImportPendentDataGridViewTextBoxColumn
        '
        Me.ImportPendentDataGridViewTextBoxColumn.DataPropertyName = "ImportPendent"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.ImportPendentDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.ImportPendentDataGridViewTextBoxColumn.HeaderText = "Import Pendent"
        Me.ImportPendentDataGridViewTextBoxColumn.Name = "ImportPendentDataGridViewTextBoxColumn"
        Me.ImportPendentDataGridViewTextBoxColumn.ReadOnly = True
        '
        'MesosPendentsDataGridViewTextBoxColumn
        '
        Me.MesosPendentsDataGridViewTextBoxColumn.DataPropertyName = "MesosPendents"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.MesosPendentsDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.MesosPendentsDataGridViewTextBoxColumn.HeaderText = "Mesos Pendents"
        Me.MesosPendentsDataGridViewTextBoxColumn.Name = "MesosPendentsDataGridViewTextBoxColumn"
        Me.MesosPendentsDataGridViewTextBoxColumn.ReadOnly = True
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "Id"
        Me.IdDataGridViewTextBoxColumn.HeaderText = "Id"
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        Me.IdDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdDataGridViewTextBoxColumn.Visible = False
        '
        'TXTNumAmortitzacio
        '
        Me.TXTNumAmortitzacio.ColorFocus = System.Drawing.Color.Empty
        Me.TXTNumAmortitzacio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTNumAmortitzacio.Location = New System.Drawing.Point(6, 27)
        Me.TXTNumAmortitzacio.MaxiLength = 6
        Me.TXTNumAmortitzacio.Name = "TXTNumAmortitzacio"
        Me.TXTNumAmortitzacio.ReadOnly = True
        Me.TXTNumAmortitzacio.setNumericDecimal = True
        Me.TXTNumAmortitzacio.setSenseSimbols = True
        Me.TXTNumAmortitzacio.Size = New System.Drawing.Size(100, 26)
        Me.TXTNumAmortitzacio.TabIndex = 300
        Me.TXTNumAmortitzacio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXTNumeroMesos
        '
        Me.TXTNumeroMesos.BackColor = System.Drawing.Color.White
        Me.TXTNumeroMesos.ColorFocus = System.Drawing.Color.Empty
        Me.TXTNumeroMesos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTNumeroMesos.Location = New System.Drawing.Point(753, 126)
        Me.TXTNumeroMesos.MaxiLength = 0
        Me.TXTNumeroMesos.Name = "TXTNumeroMesos"
        Me.TXTNumeroMesos.ReadOnly = True
        Me.TXTNumeroMesos.setNumericDecimal = False
        Me.TXTNumeroMesos.setSenseSimbols = False
        Me.TXTNumeroMesos.Size = New System.Drawing.Size(64, 20)
        Me.TXTNumeroMesos.TabIndex = 15
        Me.TXTNumeroMesos.TabStop = False
        Me.TXTNumeroMesos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TXTCuotaMensual
        '
        Me.TXTCuotaMensual.BackColor = System.Drawing.Color.White
        Me.TXTCuotaMensual.ColorFocus = System.Drawing.Color.Empty
        Me.TXTCuotaMensual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTCuotaMensual.Location = New System.Drawing.Point(916, 126)
        Me.TXTCuotaMensual.MaxiLength = 0
        Me.TXTCuotaMensual.Name = "TXTCuotaMensual"
        Me.TXTCuotaMensual.ReadOnly = True
        Me.TXTCuotaMensual.setNumericDecimal = False
        Me.TXTCuotaMensual.setSenseSimbols = False
        Me.TXTCuotaMensual.Size = New System.Drawing.Size(85, 20)
        Me.TXTCuotaMensual.TabIndex = 16
        Me.TXTCuotaMensual.TabStop = False
        Me.TXTCuotaMensual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtValor
        '
        Me.TxtValor.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtValor.Location = New System.Drawing.Point(397, 125)
        Me.TxtValor.MaxiLength = 14
        Me.TxtValor.Name = "TxtValor"
        Me.TxtValor.setNumericDecimal = True
        Me.TxtValor.setSenseSimbols = True
        Me.TxtValor.Size = New System.Drawing.Size(103, 20)
        Me.TxtValor.TabIndex = 12
        Me.TxtValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DataInicial
        '
        Me.DataInicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataInicial.Location = New System.Drawing.Point(122, 125)
        Me.DataInicial.Name = "DataInicial"
        Me.DataInicial.Size = New System.Drawing.Size(85, 20)
        Me.DataInicial.TabIndex = 10
        '
        'DataFinal
        '
        Me.DataFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataFinal.Location = New System.Drawing.Point(269, 125)
        Me.DataFinal.Name = "DataFinal"
        Me.DataFinal.Size = New System.Drawing.Size(85, 20)
        Me.DataFinal.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(57, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Data inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(211, 129)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Data final"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(709, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Mesos"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(360, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Valor"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(832, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Quota mensual"
        '
        'CBTipus
        '
        Me.CBTipus.FormattingEnabled = True
        Me.CBTipus.Items.AddRange(New Object() {"Anual", "Trimestral", "Mensual"})
        Me.CBTipus.Location = New System.Drawing.Point(506, 125)
        Me.CBTipus.Name = "CBTipus"
        Me.CBTipus.Size = New System.Drawing.Size(81, 21)
        Me.CBTipus.TabIndex = 13
        Me.CBTipus.TabStop = False
        '
        'CBLineal
        '
        Me.CBLineal.FormattingEnabled = True
        Me.CBLineal.Items.AddRange(New Object() {"Lineal"})
        Me.CBLineal.Location = New System.Drawing.Point(593, 125)
        Me.CBLineal.Name = "CBLineal"
        Me.CBLineal.Size = New System.Drawing.Size(86, 21)
        Me.CBLineal.TabIndex = 14
        Me.CBLineal.TabStop = False
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(858, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(146, 24)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Amortitzacions"
        '
        'TXTCompte
        '
        Me.TXTCompte.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXTCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTCompte.Location = New System.Drawing.Point(122, 98)
        Me.TXTCompte.MaxiLength = 8
        Me.TXTCompte.Name = "TXTCompte"
        Me.TXTCompte.setNumericDecimal = True
        Me.TXTCompte.setSenseSimbols = False
        Me.TXTCompte.Size = New System.Drawing.Size(80, 21)
        Me.TXTCompte.TabIndex = 7
        '
        'TXTDescCompte
        '
        Me.TXTDescCompte.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXTDescCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTDescCompte.Location = New System.Drawing.Point(208, 98)
        Me.TXTDescCompte.MaxiLength = 50
        Me.TXTDescCompte.Name = "TXTDescCompte"
        Me.TXTDescCompte.setNumericDecimal = False
        Me.TXTDescCompte.setSenseSimbols = False
        Me.TXTDescCompte.Size = New System.Drawing.Size(378, 21)
        Me.TXTDescCompte.TabIndex = 8
        '
        'DSGralDades2
        '
        Me.DSGralDades2.DataSetName = "DatasetGral"
        Me.DSGralDades2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TXTDescriptiu
        '
        Me.TXTDescriptiu.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXTDescriptiu.Location = New System.Drawing.Point(122, 42)
        Me.TXTDescriptiu.MaxiLength = 50
        Me.TXTDescriptiu.Name = "TXTDescriptiu"
        Me.TXTDescriptiu.setNumericDecimal = False
        Me.TXTDescriptiu.setSenseSimbols = False
        Me.TXTDescriptiu.Size = New System.Drawing.Size(378, 20)
        Me.TXTDescriptiu.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(62, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 13)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Descriptiu"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 103)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 13)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Compte d'amortització"
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(0, 460)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(1024, 27)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "Mesos recuperats"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBDivises
        '
        Me.GBDivises.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.GBDivises.Controls.Add(Me.TxtValorB)
        Me.GBDivises.Controls.Add(Me.TXTValorA)
        Me.GBDivises.Controls.Add(Me.LDivB)
        Me.GBDivises.Controls.Add(Me.LdivA)
        Me.GBDivises.Controls.Add(Me.CbDivisa)
        Me.GBDivises.Controls.Add(Me.Ldivisa)
        Me.GBDivises.Controls.Add(Me.CBDivB)
        Me.GBDivises.Controls.Add(Me.Lcanvis)
        Me.GBDivises.Location = New System.Drawing.Point(492, 35)
        Me.GBDivises.Margin = New System.Windows.Forms.Padding(0)
        Me.GBDivises.Name = "GBDivises"
        Me.GBDivises.Size = New System.Drawing.Size(222, 80)
        Me.GBDivises.TabIndex = 600
        Me.GBDivises.TabStop = False
        Me.GBDivises.Visible = False
        '
        'TxtValorB
        '
        Me.TxtValorB.G2FiltraTecla = False
        Me.TxtValorB.G2Numeric = False
        Me.TxtValorB.G2NumeroDecimals = -1
        Me.TxtValorB.Location = New System.Drawing.Point(115, 54)
        Me.TxtValorB.Name = "TxtValorB"
        Me.TxtValorB.Size = New System.Drawing.Size(100, 20)
        Me.TxtValorB.TabIndex = 12
        Me.TxtValorB.TabStop = False
        Me.TxtValorB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TXTValorA
        '
        Me.TXTValorA.G2FiltraTecla = False
        Me.TXTValorA.G2Numeric = False
        Me.TXTValorA.G2NumeroDecimals = -1
        Me.TXTValorA.Location = New System.Drawing.Point(115, 28)
        Me.TXTValorA.Name = "TXTValorA"
        Me.TXTValorA.Size = New System.Drawing.Size(100, 20)
        Me.TXTValorA.TabIndex = 10
        Me.TXTValorA.TabStop = False
        Me.TXTValorA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LDivB
        '
        Me.LDivB.AutoSize = True
        Me.LDivB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDivB.Location = New System.Drawing.Point(9, 58)
        Me.LDivB.Name = "LDivB"
        Me.LDivB.Size = New System.Drawing.Size(15, 13)
        Me.LDivB.TabIndex = 190
        Me.LDivB.Text = "B"
        '
        'LdivA
        '
        Me.LdivA.AutoSize = True
        Me.LdivA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LdivA.Location = New System.Drawing.Point(9, 31)
        Me.LdivA.Name = "LdivA"
        Me.LdivA.Size = New System.Drawing.Size(15, 13)
        Me.LdivA.TabIndex = 189
        Me.LdivA.Text = "A"
        '
        'CbDivisa
        '
        Me.CbDivisa.DataSource = Me.DSGralDades.Moneda
        Me.CbDivisa.DisplayMember = "NomMoneda"
        Me.CbDivisa.FormattingEnabled = True
        Me.CbDivisa.Location = New System.Drawing.Point(29, 27)
        Me.CbDivisa.Name = "CbDivisa"
        Me.CbDivisa.Size = New System.Drawing.Size(77, 21)
        Me.CbDivisa.TabIndex = 9
        Me.CbDivisa.TabStop = False
        Me.CbDivisa.ValueMember = "id"
        '
        'Ldivisa
        '
        Me.Ldivisa.AutoSize = True
        Me.Ldivisa.Location = New System.Drawing.Point(32, 12)
        Me.Ldivisa.Name = "Ldivisa"
        Me.Ldivisa.Size = New System.Drawing.Size(36, 13)
        Me.Ldivisa.TabIndex = 167
        Me.Ldivisa.Text = "Divisa"
        '
        'CBDivB
        '
        Me.CBDivB.DataSource = Me.DSGralDades2.Moneda
        Me.CBDivB.DisplayMember = "NomMoneda"
        Me.CBDivB.FormattingEnabled = True
        Me.CBDivB.Location = New System.Drawing.Point(29, 54)
        Me.CBDivB.Name = "CBDivB"
        Me.CBDivB.Size = New System.Drawing.Size(77, 21)
        Me.CBDivB.TabIndex = 11
        Me.CBDivB.TabStop = False
        Me.CBDivB.ValueMember = "id"
        '
        'Lcanvis
        '
        Me.Lcanvis.AutoSize = True
        Me.Lcanvis.Location = New System.Drawing.Point(141, 12)
        Me.Lcanvis.Name = "Lcanvis"
        Me.Lcanvis.Size = New System.Drawing.Size(34, 13)
        Me.Lcanvis.TabIndex = 168
        Me.Lcanvis.Text = "Canvi"
        '
        'TxtEstat
        '
        Me.TxtEstat.Enabled = False
        Me.TxtEstat.FormattingEnabled = True
        Me.TxtEstat.Items.AddRange(New Object() {"Diari", "Esborrany", "Tancat"})
        Me.TxtEstat.Location = New System.Drawing.Point(112, 27)
        Me.TxtEstat.Name = "TxtEstat"
        Me.TxtEstat.Size = New System.Drawing.Size(100, 21)
        Me.TxtEstat.TabIndex = 400
        '
        'txtExercici
        '
        Me.txtExercici.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtExercici.Location = New System.Drawing.Point(723, 55)
        Me.txtExercici.Name = "txtExercici"
        Me.txtExercici.ReadOnly = True
        Me.txtExercici.Size = New System.Drawing.Size(138, 20)
        Me.txtExercici.TabIndex = 196
        Me.txtExercici.TabStop = False
        Me.txtExercici.Visible = False
        '
        'LExercici
        '
        Me.LExercici.AutoSize = True
        Me.LExercici.Location = New System.Drawing.Point(764, 39)
        Me.LExercici.Name = "LExercici"
        Me.LExercici.Size = New System.Drawing.Size(44, 13)
        Me.LExercici.TabIndex = 195
        Me.LExercici.Text = "Exercici"
        Me.LExercici.Visible = False
        '
        'LEstat
        '
        Me.LEstat.AutoSize = True
        Me.LEstat.Location = New System.Drawing.Point(146, 11)
        Me.LEstat.Name = "LEstat"
        Me.LEstat.Size = New System.Drawing.Size(31, 13)
        Me.LEstat.TabIndex = 194
        Me.LEstat.Text = "Estat"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.tbComentari)
        Me.GroupBox1.Controls.Add(Me.cbxParada)
        Me.GroupBox1.Controls.Add(Me.ToolStrip1)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TXTNumAmortitzacio)
        Me.GroupBox1.Controls.Add(Me.TxtEstat)
        Me.GroupBox1.Controls.Add(Me.LEstat)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(483, 88)
        Me.GroupBox1.TabIndex = 500
        Me.GroupBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(218, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(259, 13)
        Me.Label7.TabIndex = 610
        Me.Label7.Text = "Comentari"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbComentari
        '
        Me.tbComentari.Location = New System.Drawing.Point(218, 27)
        Me.tbComentari.MaxLength = 255
        Me.tbComentari.Name = "tbComentari"
        Me.tbComentari.Size = New System.Drawing.Size(259, 20)
        Me.tbComentari.TabIndex = 609
        '
        'cbxParada
        '
        Me.cbxParada.AutoSize = True
        Me.cbxParada.Location = New System.Drawing.Point(112, 65)
        Me.cbxParada.Name = "cbxParada"
        Me.cbxParada.Size = New System.Drawing.Size(136, 17)
        Me.cbxParada.TabIndex = 608
        Me.cbxParada.Text = "Desactivar amortització"
        Me.cbxParada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbxParada.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTPrimer, Me.TBTAnterior, Me.TBTSeguent, Me.TBTUltim})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 56)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(104, 25)
        Me.ToolStrip1.TabIndex = 401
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
        Me.TBTSeguent.Image = My.Resources.Resources.fewnd_16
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
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 13)
        Me.Label12.TabIndex = 198
        Me.Label12.Text = "Número d'amortització"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BtAjudaCompteIm)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TXTDescCompteIm)
        Me.GroupBox2.Controls.Add(Me.TxtCompteIm)
        Me.GroupBox2.Controls.Add(Me.BtImprimir)
        Me.GroupBox2.Controls.Add(Me.BtExportar)
        Me.GroupBox2.Controls.Add(Me.BTAjudaCompte)
        Me.GroupBox2.Controls.Add(Me.BTVisualitzar)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.TxtValor)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TxtValorCompra)
        Me.GroupBox2.Controls.Add(Me.DataCompra)
        Me.GroupBox2.Controls.Add(Me.CBTipus)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.CBLineal)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.TXTDescriptiu)
        Me.GroupBox2.Controls.Add(Me.TXTNumeroMesos)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.DataInicial)
        Me.GroupBox2.Controls.Add(Me.TXTDescCompte)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.DataFinal)
        Me.GroupBox2.Controls.Add(Me.TXTCompte)
        Me.GroupBox2.Controls.Add(Me.TXTCuotaMensual)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 112)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1013, 153)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'BtAjudaCompteIm
        '
        Me.BtAjudaCompteIm.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BtAjudaCompteIm.Location = New System.Drawing.Point(592, 14)
        Me.BtAjudaCompteIm.Name = "BtAjudaCompteIm"
        Me.BtAjudaCompteIm.Size = New System.Drawing.Size(20, 23)
        Me.BtAjudaCompteIm.TabIndex = 3
        Me.BtAjudaCompteIm.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 13)
        Me.Label6.TabIndex = 607
        Me.Label6.Text = "Compte immobilitzat"
        '
        'TXTDescCompteIm
        '
        Me.TXTDescCompteIm.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXTDescCompteIm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTDescCompteIm.Location = New System.Drawing.Point(208, 15)
        Me.TXTDescCompteIm.MaxiLength = 50
        Me.TXTDescCompteIm.Name = "TXTDescCompteIm"
        Me.TXTDescCompteIm.setNumericDecimal = False
        Me.TXTDescCompteIm.setSenseSimbols = False
        Me.TXTDescCompteIm.Size = New System.Drawing.Size(378, 21)
        Me.TXTDescCompteIm.TabIndex = 2
        '
        'TxtCompteIm
        '
        Me.TxtCompteIm.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCompteIm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompteIm.Location = New System.Drawing.Point(122, 15)
        Me.TxtCompteIm.MaxiLength = 8
        Me.TxtCompteIm.Name = "TxtCompteIm"
        Me.TxtCompteIm.setNumericDecimal = True
        Me.TxtCompteIm.setSenseSimbols = False
        Me.TxtCompteIm.Size = New System.Drawing.Size(80, 21)
        Me.TxtCompteIm.TabIndex = 1
        '
        'BtImprimir
        '
        Me.BtImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtImprimir.Image = My.Resources.Resources.Impressora
        Me.BtImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtImprimir.Location = New System.Drawing.Point(840, 27)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(75, 23)
        Me.BtImprimir.TabIndex = 18
        Me.BtImprimir.TabStop = False
        Me.BtImprimir.Text = "&Imprimir"
        Me.BtImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtImprimir.UseVisualStyleBackColor = True
        '
        'BtExportar
        '
        Me.BtExportar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtExportar.Image = My.Resources.Resources.exp_16
        Me.BtExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtExportar.Location = New System.Drawing.Point(921, 27)
        Me.BtExportar.Name = "BtExportar"
        Me.BtExportar.Size = New System.Drawing.Size(75, 23)
        Me.BtExportar.TabIndex = 19
        Me.BtExportar.TabStop = False
        Me.BtExportar.Text = "&Exportar"
        Me.BtExportar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtExportar.UseVisualStyleBackColor = True
        '
        'BTAjudaCompte
        '
        Me.BTAjudaCompte.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BTAjudaCompte.Location = New System.Drawing.Point(592, 96)
        Me.BTAjudaCompte.Name = "BTAjudaCompte"
        Me.BTAjudaCompte.Size = New System.Drawing.Size(20, 23)
        Me.BTAjudaCompte.TabIndex = 9
        Me.BTAjudaCompte.UseVisualStyleBackColor = True
        '
        'BTVisualitzar
        '
        Me.BTVisualitzar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.BTVisualitzar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTVisualitzar.Location = New System.Drawing.Point(753, 27)
        Me.BTVisualitzar.Name = "BTVisualitzar"
        Me.BTVisualitzar.Size = New System.Drawing.Size(81, 23)
        Me.BTVisualitzar.TabIndex = 17
        Me.BTVisualitzar.TabStop = False
        Me.BTVisualitzar.Text = "&Visualitzar"
        Me.BTVisualitzar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTVisualitzar.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(215, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(69, 13)
        Me.Label15.TabIndex = 204
        Me.Label15.Text = "Valor compra"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(48, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 13)
        Me.Label14.TabIndex = 203
        Me.Label14.Text = "Data compra"
        '
        'TxtValorCompra
        '
        Me.TxtValorCompra.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtValorCompra.Location = New System.Drawing.Point(291, 68)
        Me.TxtValorCompra.MaxiLength = 14
        Me.TxtValorCompra.Name = "TxtValorCompra"
        Me.TxtValorCompra.setNumericDecimal = True
        Me.TxtValorCompra.setSenseSimbols = False
        Me.TxtValorCompra.Size = New System.Drawing.Size(100, 20)
        Me.TxtValorCompra.TabIndex = 6
        Me.TxtValorCompra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DataCompra
        '
        Me.DataCompra.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataCompra.Location = New System.Drawing.Point(122, 68)
        Me.DataCompra.Name = "DataCompra"
        Me.DataCompra.Size = New System.Drawing.Size(85, 20)
        Me.DataCompra.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(0, 587)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(1024, 27)
        Me.Label13.TabIndex = 200
        Me.Label13.Text = "Estat amortització"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "Amortitzacions"
        Me.BindingSource1.DataSource = Me.DSGralDades2
        '
        'BTSituacioAmortitzacio
        '
        Me.BTSituacioAmortitzacio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTSituacioAmortitzacio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTSituacioAmortitzacio.Location = New System.Drawing.Point(759, 87)
        Me.BTSituacioAmortitzacio.Name = "BTSituacioAmortitzacio"
        Me.BTSituacioAmortitzacio.Size = New System.Drawing.Size(243, 28)
        Me.BTSituacioAmortitzacio.TabIndex = 601
        Me.BTSituacioAmortitzacio.Text = "&Quadre d'amortitzacions"
        Me.BTSituacioAmortitzacio.UseVisualStyleBackColor = True
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowSomePages = True
        Me.PrintDialog.UseEXDialog = True
        '
        'Amortitzacions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.Controls.Add(Me.BTSituacioAmortitzacio)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GBDivises)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtExercici)
        Me.Controls.Add(Me.DGResumAmortitzacio)
        Me.Controls.Add(Me.DGMesosRecuperats)
        Me.Controls.Add(Me.LExercici)
        Me.Controls.Add(Me.UGAmortitzacions)
        Me.Controls.Add(Me.TBEines)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Amortitzacions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Amortitzacions"
        CType(Me.DSGralDades, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSAmortitzacions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TBEines.ResumeLayout(False)
        Me.TBEines.PerformLayout()
        CType(Me.UGAmortitzacions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGMesosRecuperats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGResumAmortitzacio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSGralDades2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBDivises.ResumeLayout(False)
        Me.GBDivises.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
