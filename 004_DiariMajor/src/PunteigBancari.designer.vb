Partial Class PunteigBancari
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PunteigBancari))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TBTNou = New System.Windows.Forms.ToolStripButton()
        Me.TBTComparar = New System.Windows.Forms.ToolStripButton()
        Me.TBTVisualitzar = New System.Windows.Forms.ToolStripButton()
        Me.TBTImprimir = New System.Windows.Forms.ToolStripButton()
        Me.TBTExportar = New System.Windows.Forms.ToolStripButton()
        Me.BtRefAjuda = New System.Windows.Forms.ToolStripButton()
        Me.TBTCalculadora = New System.Windows.Forms.ToolStripButton()
        Me.TxtCompte = New ControlsNetHermes.G2MaskedTextBox()
        Me.BancsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsGralBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsGral = New DiariMajor.DsDades()
        Me.TxtDescCompte = New ControlsNetHermes.G2MaskedTextBox()
        Me.BtAjuda = New System.Windows.Forms.Button()
        Me.GBControls = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RBSeguimentFitxer = New System.Windows.Forms.RadioButton()
        Me.RBNouFitxer = New System.Windows.Forms.RadioButton()
        Me.opCompte = New System.Windows.Forms.RadioButton()
        Me.opBanc = New System.Windows.Forms.RadioButton()
        Me.btBancs = New System.Windows.Forms.Button()
        Me.cbBancs = New System.Windows.Forms.ComboBox()
        Me.pInfoEXCEL = New System.Windows.Forms.PictureBox()
        Me.pInfoABA = New System.Windows.Forms.PictureBox()
        Me.bImportarExcel = New System.Windows.Forms.Button()
        Me.btnExtracteABA = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataMax = New System.Windows.Forms.DateTimePicker()
        Me.DataMin = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CBDivises = New System.Windows.Forms.ComboBox()
        Me.BtComprovar = New System.Windows.Forms.Button()
        Me.BtExportar = New System.Windows.Forms.Button()
        Me.BtImprimir = New System.Windows.Forms.Button()
        Me.BtVisualitzar = New System.Windows.Forms.Button()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.btnTornar = New System.Windows.Forms.Button()
        Me.ObrirFitxer = New System.Windows.Forms.OpenFileDialog()
        Me.txtDebit = New System.Windows.Forms.TextBox()
        Me.txtCredit = New System.Windows.Forms.TextBox()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.bIntAuto = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.VisorResum = New System.Windows.Forms.DataGridView()
        Me.DGVEditable = New System.Windows.Forms.DataGridView()
        Me.Compte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescCompte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Moneda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Linia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Concepte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdEmpresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Debit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Verificat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataIni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataFi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btSelTot = New System.Windows.Forms.Button()
        Me.btSelCap = New System.Windows.Forms.Button()
        Me.btSelInv = New System.Windows.Forms.Button()
        Me.chOpÚnica = New System.Windows.Forms.CheckBox()
        Me.PRellotge = New System.Windows.Forms.PictureBox()
        Me.VRId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sel = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ComptePont = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ajuda = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.VRDiferencies = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VRDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VRCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Origen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BancsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGralBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBControls.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.pInfoEXCEL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pInfoABA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VisorResum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVEditable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PRellotge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTNou, Me.TBTComparar, Me.TBTVisualitzar, Me.TBTImprimir, Me.TBTExportar, Me.BtRefAjuda, Me.TBTCalculadora})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(838, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TBTNou
        '
        Me.TBTNou.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTNou.Image = My.Resources.Resources.Nou
        Me.TBTNou.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTNou.Name = "TBTNou"
        Me.TBTNou.Size = New System.Drawing.Size(23, 22)
        Me.TBTNou.ToolTipText = "Nou punteig"
        '
        'TBTComparar
        '
        Me.TBTComparar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTComparar.Image = My.Resources.Resources.execute
        Me.TBTComparar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTComparar.Name = "TBTComparar"
        Me.TBTComparar.Size = New System.Drawing.Size(23, 22)
        Me.TBTComparar.ToolTipText = "Comparar"
        '
        'TBTVisualitzar
        '
        Me.TBTVisualitzar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.TBTVisualitzar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTVisualitzar.Name = "TBTVisualitzar"
        Me.TBTVisualitzar.Size = New System.Drawing.Size(23, 22)
        Me.TBTVisualitzar.Text = "ToolStripButton3"
        Me.TBTVisualitzar.ToolTipText = "Visualitzar punteig"
        '
        'TBTImprimir
        '
        Me.TBTImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTImprimir.Image = My.Resources.Resources.Impressora
        Me.TBTImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTImprimir.Name = "TBTImprimir"
        Me.TBTImprimir.Size = New System.Drawing.Size(23, 22)
        Me.TBTImprimir.Text = "ToolStripButton4"
        Me.TBTImprimir.ToolTipText = "Imprimir punteig"
        '
        'TBTExportar
        '
        Me.TBTExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTExportar.Image = My.Resources.Resources.exp_16
        Me.TBTExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTExportar.Name = "TBTExportar"
        Me.TBTExportar.Size = New System.Drawing.Size(23, 22)
        Me.TBTExportar.Text = "ToolStripButton1"
        Me.TBTExportar.ToolTipText = "Exportar punteig"
        '
        'BtRefAjuda
        '
        Me.BtRefAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtRefAjuda.Image = My.Resources.Resources.Interrogant2_32x32
        Me.BtRefAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtRefAjuda.Name = "BtRefAjuda"
        Me.BtRefAjuda.Size = New System.Drawing.Size(23, 22)
        Me.BtRefAjuda.Text = "ToolStripButton1"
        Me.BtRefAjuda.ToolTipText = "Ajuda punteig bancari"
        '
        'TBTCalculadora
        '
        Me.TBTCalculadora.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TBTCalculadora.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTCalculadora.Image = My.Resources.Resources.CalculadoraXP
        Me.TBTCalculadora.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTCalculadora.Name = "TBTCalculadora"
        Me.TBTCalculadora.Size = New System.Drawing.Size(23, 22)
        Me.TBTCalculadora.Text = "ToolStripButton1"
        Me.TBTCalculadora.ToolTipText = "Calculadora (F5)"
        '
        'TxtCompte
        '
        Me.TxtCompte.BackColor = System.Drawing.Color.White
        Me.TxtCompte.ColorFocus = System.Drawing.Color.Empty
        Me.TxtCompte.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BancsBindingSource, "ComptePlaCompte", True))
        Me.TxtCompte.Enabled = False
        Me.TxtCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompte.Location = New System.Drawing.Point(70, 54)
        Me.TxtCompte.MaxiLength = 8
        Me.TxtCompte.Name = "TxtCompte"
        Me.TxtCompte.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCompte.setNumericDecimal = True
        Me.TxtCompte.setSenseSimbols = False
        Me.TxtCompte.Size = New System.Drawing.Size(86, 21)
        Me.TxtCompte.TabIndex = 1
        '
        'BancsBindingSource
        '
        Me.BancsBindingSource.DataMember = "Bancs"
        Me.BancsBindingSource.DataSource = Me.DsGral
        '
        'DsGralBindingSource
        '
        Me.DsGralBindingSource.DataSource = Me.DsGral
        Me.DsGralBindingSource.Position = 0
        '
        'DsGral
        '
        Me.DsGral.DataSetName = "DsDades"
        Me.DsGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TxtDescCompte
        '
        Me.TxtDescCompte.BackColor = System.Drawing.Color.White
        Me.TxtDescCompte.ColorFocus = System.Drawing.Color.Empty
        Me.TxtDescCompte.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BancsBindingSource, "NomBanc", True))
        Me.TxtDescCompte.Enabled = False
        Me.TxtDescCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescCompte.Location = New System.Drawing.Point(157, 54)
        Me.TxtDescCompte.MaxiLength = 50
        Me.TxtDescCompte.Name = "TxtDescCompte"
        Me.TxtDescCompte.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtDescCompte.ReadOnly = True
        Me.TxtDescCompte.setNumericDecimal = False
        Me.TxtDescCompte.setSenseSimbols = False
        Me.TxtDescCompte.Size = New System.Drawing.Size(211, 21)
        Me.TxtDescCompte.TabIndex = 2
        '
        'BtAjuda
        '
        Me.BtAjuda.Enabled = False
        Me.BtAjuda.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BtAjuda.Location = New System.Drawing.Point(368, 53)
        Me.BtAjuda.Name = "BtAjuda"
        Me.BtAjuda.Size = New System.Drawing.Size(20, 23)
        Me.BtAjuda.TabIndex = 3
        Me.BtAjuda.UseVisualStyleBackColor = True
        '
        'GBControls
        '
        Me.GBControls.Controls.Add(Me.Panel1)
        Me.GBControls.Controls.Add(Me.opCompte)
        Me.GBControls.Controls.Add(Me.opBanc)
        Me.GBControls.Controls.Add(Me.btBancs)
        Me.GBControls.Controls.Add(Me.cbBancs)
        Me.GBControls.Controls.Add(Me.pInfoEXCEL)
        Me.GBControls.Controls.Add(Me.pInfoABA)
        Me.GBControls.Controls.Add(Me.bImportarExcel)
        Me.GBControls.Controls.Add(Me.btnExtracteABA)
        Me.GBControls.Controls.Add(Me.Label4)
        Me.GBControls.Controls.Add(Me.Label3)
        Me.GBControls.Controls.Add(Me.DataMax)
        Me.GBControls.Controls.Add(Me.DataMin)
        Me.GBControls.Controls.Add(Me.Label2)
        Me.GBControls.Controls.Add(Me.TxtCompte)
        Me.GBControls.Controls.Add(Me.BtAjuda)
        Me.GBControls.Controls.Add(Me.CBDivises)
        Me.GBControls.Controls.Add(Me.TxtDescCompte)
        Me.GBControls.Location = New System.Drawing.Point(12, 28)
        Me.GBControls.Name = "GBControls"
        Me.GBControls.Size = New System.Drawing.Size(821, 83)
        Me.GBControls.TabIndex = 8
        Me.GBControls.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RBSeguimentFitxer)
        Me.Panel1.Controls.Add(Me.RBNouFitxer)
        Me.Panel1.Location = New System.Drawing.Point(348, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(167, 28)
        Me.Panel1.TabIndex = 50
        '
        'RBSeguimentFitxer
        '
        Me.RBSeguimentFitxer.AutoSize = True
        Me.RBSeguimentFitxer.Checked = True
        Me.RBSeguimentFitxer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBSeguimentFitxer.Location = New System.Drawing.Point(63, 3)
        Me.RBSeguimentFitxer.Name = "RBSeguimentFitxer"
        Me.RBSeguimentFitxer.Size = New System.Drawing.Size(99, 20)
        Me.RBSeguimentFitxer.TabIndex = 10
        Me.RBSeguimentFitxer.TabStop = True
        Me.RBSeguimentFitxer.Text = "Seguiment"
        Me.RBSeguimentFitxer.UseVisualStyleBackColor = True
        '
        'RBNouFitxer
        '
        Me.RBNouFitxer.AutoSize = True
        Me.RBNouFitxer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNouFitxer.Location = New System.Drawing.Point(3, 3)
        Me.RBNouFitxer.Name = "RBNouFitxer"
        Me.RBNouFitxer.Size = New System.Drawing.Size(54, 20)
        Me.RBNouFitxer.TabIndex = 9
        Me.RBNouFitxer.Text = "Nou"
        Me.RBNouFitxer.UseVisualStyleBackColor = True
        '
        'opCompte
        '
        Me.opCompte.AutoSize = True
        Me.opCompte.Location = New System.Drawing.Point(6, 58)
        Me.opCompte.Name = "opCompte"
        Me.opCompte.Size = New System.Drawing.Size(61, 17)
        Me.opCompte.TabIndex = 48
        Me.opCompte.Text = "Compte"
        Me.opCompte.UseVisualStyleBackColor = True
        '
        'opBanc
        '
        Me.opBanc.AutoSize = True
        Me.opBanc.Checked = True
        Me.opBanc.Location = New System.Drawing.Point(8, 19)
        Me.opBanc.Name = "opBanc"
        Me.opBanc.Size = New System.Drawing.Size(50, 17)
        Me.opBanc.TabIndex = 47
        Me.opBanc.TabStop = True
        Me.opBanc.Text = "Banc"
        Me.opBanc.UseVisualStyleBackColor = True
        '
        'btBancs
        '
        Me.btBancs.Image = My.Resources.Resources.run
        Me.btBancs.Location = New System.Drawing.Point(301, 15)
        Me.btBancs.Name = "btBancs"
        Me.btBancs.Size = New System.Drawing.Size(24, 24)
        Me.btBancs.TabIndex = 46
        Me.btBancs.UseVisualStyleBackColor = True
        '
        'cbBancs
        '
        Me.cbBancs.DataSource = Me.BancsBindingSource
        Me.cbBancs.DisplayMember = "NomBanc"
        Me.cbBancs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBancs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBancs.FormattingEnabled = True
        Me.cbBancs.Location = New System.Drawing.Point(70, 15)
        Me.cbBancs.Name = "cbBancs"
        Me.cbBancs.Size = New System.Drawing.Size(228, 23)
        Me.cbBancs.TabIndex = 0
        Me.cbBancs.ValueMember = "CodiBanc"
        '
        'pInfoEXCEL
        '
        Me.pInfoEXCEL.Image = CType(resources.GetObject("pInfoEXCEL.Image"), System.Drawing.Image)
        Me.pInfoEXCEL.Location = New System.Drawing.Point(797, 46)
        Me.pInfoEXCEL.Name = "pInfoEXCEL"
        Me.pInfoEXCEL.Size = New System.Drawing.Size(16, 19)
        Me.pInfoEXCEL.TabIndex = 45
        Me.pInfoEXCEL.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pInfoEXCEL, "Importació dades EXCEL." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dos formats:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1.Columnes a" & _
                " introduïr: Data, Concepte, Import" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1.Columnes a introduïr: Data, Concepte, Dèbit i Crèdit." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'pInfoABA
        '
        Me.pInfoABA.Image = CType(resources.GetObject("pInfoABA.Image"), System.Drawing.Image)
        Me.pInfoABA.Location = New System.Drawing.Point(796, 15)
        Me.pInfoABA.Name = "pInfoABA"
        Me.pInfoABA.Size = New System.Drawing.Size(16, 19)
        Me.pInfoABA.TabIndex = 44
        Me.pInfoABA.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pInfoABA, "Importació format ABA." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'bImportarExcel
        '
        Me.bImportarExcel.Image = CType(resources.GetObject("bImportarExcel.Image"), System.Drawing.Image)
        Me.bImportarExcel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bImportarExcel.Location = New System.Drawing.Point(692, 46)
        Me.bImportarExcel.Name = "bImportarExcel"
        Me.bImportarExcel.Size = New System.Drawing.Size(104, 30)
        Me.bImportarExcel.TabIndex = 15
        Me.bImportarExcel.Text = "Importar"
        Me.bImportarExcel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bImportarExcel.UseVisualStyleBackColor = True
        '
        'btnExtracteABA
        '
        Me.btnExtracteABA.Image = My.Resources.Resources.LogoABA
        Me.btnExtracteABA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExtracteABA.Location = New System.Drawing.Point(692, 14)
        Me.btnExtracteABA.Name = "btnExtracteABA"
        Me.btnExtracteABA.Size = New System.Drawing.Size(103, 30)
        Me.btnExtracteABA.TabIndex = 14
        Me.btnExtracteABA.Text = "Importar"
        Me.btnExtracteABA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExtracteABA.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(566, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "a"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(409, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Data de"
        '
        'DataMax
        '
        Me.DataMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMax.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataMax.Location = New System.Drawing.Point(585, 54)
        Me.DataMax.Name = "DataMax"
        Me.DataMax.Size = New System.Drawing.Size(101, 21)
        Me.DataMax.TabIndex = 8
        Me.DataMax.Value = New Date(2007, 2, 27, 0, 0, 0, 0)
        '
        'DataMin
        '
        Me.DataMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataMin.Location = New System.Drawing.Point(458, 54)
        Me.DataMin.Name = "DataMin"
        Me.DataMin.Size = New System.Drawing.Size(102, 21)
        Me.DataMin.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(554, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Moneda"
        '
        'CBDivises
        '
        Me.CBDivises.BackColor = System.Drawing.Color.White
        Me.CBDivises.DataSource = Me.DsGral.Divises
        Me.CBDivises.DisplayMember = "NomMoneda"
        Me.CBDivises.FormattingEnabled = True
        Me.CBDivises.Location = New System.Drawing.Point(606, 15)
        Me.CBDivises.Name = "CBDivises"
        Me.CBDivises.Size = New System.Drawing.Size(80, 21)
        Me.CBDivises.TabIndex = 4
        Me.CBDivises.ValueMember = "id"
        '
        'BtComprovar
        '
        Me.BtComprovar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtComprovar.Image = My.Resources.Resources.execute
        Me.BtComprovar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtComprovar.Location = New System.Drawing.Point(434, 645)
        Me.BtComprovar.Name = "BtComprovar"
        Me.BtComprovar.Size = New System.Drawing.Size(88, 26)
        Me.BtComprovar.TabIndex = 10
        Me.BtComprovar.Text = "&Comprovar"
        Me.BtComprovar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtComprovar.UseVisualStyleBackColor = True
        '
        'BtExportar
        '
        Me.BtExportar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtExportar.Enabled = False
        Me.BtExportar.Image = My.Resources.Resources.exp_16
        Me.BtExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtExportar.Location = New System.Drawing.Point(723, 646)
        Me.BtExportar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtExportar.Name = "BtExportar"
        Me.BtExportar.Size = New System.Drawing.Size(88, 26)
        Me.BtExportar.TabIndex = 33
        Me.BtExportar.Text = "&Exportar"
        Me.BtExportar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtExportar.UseVisualStyleBackColor = True
        '
        'BtImprimir
        '
        Me.BtImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtImprimir.Enabled = False
        Me.BtImprimir.Image = My.Resources.Resources.Impressora
        Me.BtImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtImprimir.Location = New System.Drawing.Point(627, 646)
        Me.BtImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(88, 26)
        Me.BtImprimir.TabIndex = 32
        Me.BtImprimir.Text = "&Imprimir"
        Me.BtImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtImprimir.UseVisualStyleBackColor = True
        '
        'BtVisualitzar
        '
        Me.BtVisualitzar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtVisualitzar.Enabled = False
        Me.BtVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.BtVisualitzar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtVisualitzar.Location = New System.Drawing.Point(531, 646)
        Me.BtVisualitzar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtVisualitzar.Name = "BtVisualitzar"
        Me.BtVisualitzar.Size = New System.Drawing.Size(88, 26)
        Me.BtVisualitzar.TabIndex = 31
        Me.BtVisualitzar.Text = "&Visualitzar"
        Me.BtVisualitzar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtVisualitzar.UseVisualStyleBackColor = True
        '
        'PrintDialog
        '
        Me.PrintDialog.UseEXDialog = True
        '
        'btnTornar
        '
        Me.btnTornar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTornar.Location = New System.Drawing.Point(434, 646)
        Me.btnTornar.Name = "btnTornar"
        Me.btnTornar.Size = New System.Drawing.Size(88, 26)
        Me.btnTornar.TabIndex = 34
        Me.btnTornar.Text = "Tornar"
        Me.btnTornar.UseVisualStyleBackColor = True
        Me.btnTornar.Visible = False
        '
        'txtDebit
        '
        Me.txtDebit.Location = New System.Drawing.Point(449, 616)
        Me.txtDebit.Name = "txtDebit"
        Me.txtDebit.Size = New System.Drawing.Size(128, 20)
        Me.txtDebit.TabIndex = 35
        Me.txtDebit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCredit
        '
        Me.txtCredit.Location = New System.Drawing.Point(577, 616)
        Me.txtCredit.Name = "txtCredit"
        Me.txtCredit.Size = New System.Drawing.Size(128, 20)
        Me.txtCredit.TabIndex = 36
        Me.txtCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(705, 616)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(128, 20)
        Me.txtTotal.TabIndex = 37
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'bIntAuto
        '
        Me.bIntAuto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bIntAuto.Location = New System.Drawing.Point(257, 645)
        Me.bIntAuto.Name = "bIntAuto"
        Me.bIntAuto.Size = New System.Drawing.Size(171, 26)
        Me.bIntAuto.TabIndex = 38
        Me.bIntAuto.Text = "Integració automàtica"
        Me.bIntAuto.UseVisualStyleBackColor = True
        Me.bIntAuto.Visible = False
        '
        'VisorResum
        '
        Me.VisorResum.AllowUserToDeleteRows = False
        Me.VisorResum.AllowUserToResizeRows = False
        Me.VisorResum.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.VisorResum.AutoGenerateColumns = False
        Me.VisorResum.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.VisorResum.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.VisorResum.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.VRId, Me.Sel, Me.ComptePont, Me.Ajuda, Me.VRDiferencies, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.VRDebit, Me.VRCredit, Me.Origen})
        Me.VisorResum.DataMember = "ResumPunteigBanc"
        Me.VisorResum.DataSource = Me.DsGral
        Me.VisorResum.EnableHeadersVisualStyles = False
        Me.VisorResum.Location = New System.Drawing.Point(7, 117)
        Me.VisorResum.Name = "VisorResum"
        Me.VisorResum.RowHeadersVisible = False
        Me.VisorResum.Size = New System.Drawing.Size(826, 493)
        Me.VisorResum.TabIndex = 11
        Me.VisorResum.Visible = False
        '
        'DGVEditable
        '
        Me.DGVEditable.AllowUserToDeleteRows = False
        Me.DGVEditable.AllowUserToResizeColumns = False
        Me.DGVEditable.AllowUserToResizeRows = False
        Me.DGVEditable.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DGVEditable.AutoGenerateColumns = False
        Me.DGVEditable.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVEditable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVEditable.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Compte, Me.DescCompte, Me.Moneda, Me.Linia, Me.Data, Me.Concepte, Me.IdEmpresa, Me.Debit, Me.Credit, Me.Total, Me.Verificat, Me.DataIni, Me.DataFi})
        Me.DGVEditable.DataMember = "PunteigBancXml"
        Me.DGVEditable.DataSource = Me.DsGral
        Me.DGVEditable.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DGVEditable.Location = New System.Drawing.Point(12, 117)
        Me.DGVEditable.MultiSelect = False
        Me.DGVEditable.Name = "DGVEditable"
        Me.DGVEditable.RowHeadersVisible = False
        Me.DGVEditable.Size = New System.Drawing.Size(821, 493)
        Me.DGVEditable.TabIndex = 9
        Me.DGVEditable.VirtualMode = True
        '
        'Compte
        '
        Me.Compte.DataPropertyName = "Compte"
        Me.Compte.HeaderText = "Compte"
        Me.Compte.Name = "Compte"
        Me.Compte.Visible = False
        '
        'DescCompte
        '
        Me.DescCompte.DataPropertyName = "DescCompte"
        Me.DescCompte.HeaderText = "DescCompte"
        Me.DescCompte.Name = "DescCompte"
        Me.DescCompte.Visible = False
        '
        'Moneda
        '
        Me.Moneda.DataPropertyName = "Moneda"
        Me.Moneda.HeaderText = "Moneda"
        Me.Moneda.Name = "Moneda"
        Me.Moneda.Visible = False
        '
        'Linia
        '
        Me.Linia.DataPropertyName = "Linia"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Linia.DefaultCellStyle = DataGridViewCellStyle2
        Me.Linia.FillWeight = 50.0!
        Me.Linia.HeaderText = "Línia"
        Me.Linia.Name = "Linia"
        Me.Linia.ReadOnly = True
        '
        'Data
        '
        Me.Data.DataPropertyName = "Data"
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Data.DefaultCellStyle = DataGridViewCellStyle3
        Me.Data.FillWeight = 80.0!
        Me.Data.HeaderText = "Data"
        Me.Data.Name = "Data"
        Me.Data.ReadOnly = True
        Me.Data.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Concepte
        '
        Me.Concepte.DataPropertyName = "Concepte"
        Me.Concepte.FillWeight = 200.0!
        Me.Concepte.HeaderText = "Concepte"
        Me.Concepte.Name = "Concepte"
        '
        'IdEmpresa
        '
        Me.IdEmpresa.DataPropertyName = "IdEmpresa"
        Me.IdEmpresa.HeaderText = "IdEmpresa"
        Me.IdEmpresa.Name = "IdEmpresa"
        Me.IdEmpresa.Visible = False
        '
        'Debit
        '
        Me.Debit.DataPropertyName = "Debit"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.Debit.DefaultCellStyle = DataGridViewCellStyle4
        Me.Debit.HeaderText = "Dèbit"
        Me.Debit.Name = "Debit"
        Me.Debit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Credit
        '
        Me.Credit.DataPropertyName = "Credit"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        Me.Credit.DefaultCellStyle = DataGridViewCellStyle5
        Me.Credit.HeaderText = "Crèdit"
        Me.Credit.Name = "Credit"
        Me.Credit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Total
        '
        Me.Total.DataPropertyName = "Total"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.Total.DefaultCellStyle = DataGridViewCellStyle6
        Me.Total.HeaderText = "Cúmul"
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        Me.Total.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Verificat
        '
        Me.Verificat.DataPropertyName = "Verificat"
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Verificat.DefaultCellStyle = DataGridViewCellStyle7
        Me.Verificat.HeaderText = "Verificat"
        Me.Verificat.Name = "Verificat"
        Me.Verificat.Visible = False
        '
        'DataIni
        '
        Me.DataIni.DataPropertyName = "DataIni"
        Me.DataIni.HeaderText = "DataIni"
        Me.DataIni.Name = "DataIni"
        Me.DataIni.Visible = False
        '
        'DataFi
        '
        Me.DataFi.DataPropertyName = "DataFi"
        Me.DataFi.HeaderText = "DataFi"
        Me.DataFi.Name = "DataFi"
        Me.DataFi.Visible = False
        '
        'btSelTot
        '
        Me.btSelTot.Image = My.Resources.Resources.Select_All_XP
        Me.btSelTot.Location = New System.Drawing.Point(11, 610)
        Me.btSelTot.Name = "btSelTot"
        Me.btSelTot.Size = New System.Drawing.Size(26, 24)
        Me.btSelTot.TabIndex = 39
        Me.btSelTot.UseVisualStyleBackColor = True
        Me.btSelTot.Visible = False
        '
        'btSelCap
        '
        Me.btSelCap.Image = My.Resources.Resources.Select_None_XP
        Me.btSelCap.Location = New System.Drawing.Point(36, 610)
        Me.btSelCap.Name = "btSelCap"
        Me.btSelCap.Size = New System.Drawing.Size(26, 24)
        Me.btSelCap.TabIndex = 40
        Me.btSelCap.UseVisualStyleBackColor = True
        Me.btSelCap.Visible = False
        '
        'btSelInv
        '
        Me.btSelInv.Image = My.Resources.Resources.Select_Invert_XP
        Me.btSelInv.Location = New System.Drawing.Point(61, 610)
        Me.btSelInv.Name = "btSelInv"
        Me.btSelInv.Size = New System.Drawing.Size(26, 24)
        Me.btSelInv.TabIndex = 41
        Me.btSelInv.UseVisualStyleBackColor = True
        Me.btSelInv.Visible = False
        '
        'chOpÚnica
        '
        Me.chOpÚnica.AutoSize = True
        Me.chOpÚnica.Location = New System.Drawing.Point(258, 628)
        Me.chOpÚnica.Name = "chOpÚnica"
        Me.chOpÚnica.Size = New System.Drawing.Size(172, 17)
        Me.chOpÚnica.TabIndex = 42
        Me.chOpÚnica.Text = "Agrupar en una única operació" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.chOpÚnica.UseVisualStyleBackColor = True
        Me.chOpÚnica.Visible = False
        '
        'PRellotge
        '
        Me.PRellotge.Image = My.Resources.Resources.Hglass
        Me.PRellotge.Location = New System.Drawing.Point(140, 616)
        Me.PRellotge.Name = "PRellotge"
        Me.PRellotge.Size = New System.Drawing.Size(77, 62)
        Me.PRellotge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PRellotge.TabIndex = 43
        Me.PRellotge.TabStop = False
        Me.PRellotge.Visible = False
        '
        'VRId
        '
        Me.VRId.DataPropertyName = "Id"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Red
        Me.VRId.DefaultCellStyle = DataGridViewCellStyle8
        Me.VRId.HeaderText = "Id"
        Me.VRId.Name = "VRId"
        Me.VRId.Visible = False
        '
        'Sel
        '
        Me.Sel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Sel.DataPropertyName = "Sel"
        Me.Sel.HeaderText = ""
        Me.Sel.MinimumWidth = 21
        Me.Sel.Name = "Sel"
        Me.Sel.Width = 21
        '
        'ComptePont
        '
        Me.ComptePont.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.ComptePont.DataPropertyName = "ComptePont"
        Me.ComptePont.HeaderText = "Compte"
        Me.ComptePont.Name = "ComptePont"
        Me.ComptePont.ReadOnly = True
        Me.ComptePont.Width = 68
        '
        'Ajuda
        '
        Me.Ajuda.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Ajuda.DataPropertyName = "Ajuda"
        Me.Ajuda.FillWeight = 9.348859!
        Me.Ajuda.HeaderText = ""
        Me.Ajuda.MinimumWidth = 25
        Me.Ajuda.Name = "Ajuda"
        Me.Ajuda.Text = "?"
        Me.Ajuda.ToolTipText = "AjudaComptes pel pla contable"
        Me.Ajuda.UseColumnTextForButtonValue = True
        Me.Ajuda.Width = 25
        '
        'VRDiferencies
        '
        Me.VRDiferencies.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.VRDiferencies.DataPropertyName = "Linia"
        Me.VRDiferencies.HeaderText = "Línia"
        Me.VRDiferencies.Name = "VRDiferencies"
        Me.VRDiferencies.ReadOnly = True
        Me.VRDiferencies.Width = 175
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Data"
        Me.DataGridViewTextBoxColumn1.FillWeight = 51.3333!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Concepte"
        Me.DataGridViewTextBoxColumn2.FillWeight = 94.72771!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Concepte"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'VRDebit
        '
        Me.VRDebit.DataPropertyName = "Debit"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.VRDebit.DefaultCellStyle = DataGridViewCellStyle9
        Me.VRDebit.FillWeight = 75.82735!
        Me.VRDebit.HeaderText = "Dèbit"
        Me.VRDebit.Name = "VRDebit"
        Me.VRDebit.ReadOnly = True
        '
        'VRCredit
        '
        Me.VRCredit.DataPropertyName = "Credit"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.VRCredit.DefaultCellStyle = DataGridViewCellStyle10
        Me.VRCredit.FillWeight = 75.82735!
        Me.VRCredit.HeaderText = "Crèdit"
        Me.VRCredit.Name = "VRCredit"
        Me.VRCredit.ReadOnly = True
        '
        'Origen
        '
        Me.Origen.DataPropertyName = "Origen"
        Me.Origen.HeaderText = "Origen"
        Me.Origen.Name = "Origen"
        Me.Origen.Visible = False
        '
        'PunteigBancari
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(838, 683)
        Me.Controls.Add(Me.PRellotge)
        Me.Controls.Add(Me.chOpÚnica)
        Me.Controls.Add(Me.btSelInv)
        Me.Controls.Add(Me.btSelCap)
        Me.Controls.Add(Me.btSelTot)
        Me.Controls.Add(Me.bIntAuto)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.txtCredit)
        Me.Controls.Add(Me.txtDebit)
        Me.Controls.Add(Me.btnTornar)
        Me.Controls.Add(Me.BtExportar)
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.BtVisualitzar)
        Me.Controls.Add(Me.BtComprovar)
        Me.Controls.Add(Me.GBControls)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.VisorResum)
        Me.Controls.Add(Me.DGVEditable)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "PunteigBancari"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Punteig Bancari"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.BancsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGralBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBControls.ResumeLayout(False)
        Me.GBControls.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pInfoEXCEL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pInfoABA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VisorResum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVEditable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PRellotge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
