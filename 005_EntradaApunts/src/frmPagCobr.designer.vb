Partial Class frmPagCobr
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPagCobr))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TbtNou = New System.Windows.Forms.ToolStripButton()
        Me.BTREfAjuda = New System.Windows.Forms.ToolStripButton()
        Me.TbtVisualitzar = New System.Windows.Forms.ToolStripButton()
        Me.TBTImprimir = New System.Windows.Forms.ToolStripButton()
        Me.TbtExportar = New System.Windows.Forms.ToolStripButton()
        Me.TBTCalculadora = New System.Windows.Forms.ToolStripButton()
        Me.pTop = New System.Windows.Forms.Panel()
        Me.TXTSQLCanviSaldo = New ControlsNetHermes.G2MaskedTextBox()
        Me.TXTSQLCanvi = New ControlsNetHermes.G2MaskedTextBox()
        Me.BTExtracte = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CBSeleccionarTot = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.bInvertir = New System.Windows.Forms.Button()
        Me.bCap = New System.Windows.Forms.Button()
        Me.bTots = New System.Windows.Forms.Button()
        Me.TxtDescCompte = New ControlsNetHermes.G2MaskedTextBox()
        Me.BtAjudaCompte = New System.Windows.Forms.Button()
        Me.TxtCompte = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtFi = New System.Windows.Forms.DateTimePicker()
        Me.dtInici = New System.Windows.Forms.DateTimePicker()
        Me.bSeleccionar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pCobrar = New System.Windows.Forms.PictureBox()
        Me.pPagar = New System.Windows.Forms.PictureBox()
        Me.pBottom = New System.Windows.Forms.Panel()
        Me.lConcepte = New System.Windows.Forms.Label()
        Me.txtConcepte = New ControlsNetHermes.G2MaskedTextBox()
        Me.lDataOper = New System.Windows.Forms.Label()
        Me.DtData = New System.Windows.Forms.DateTimePicker()
        Me.pTotals2 = New System.Windows.Forms.Panel()
        Me.tImportTotal = New System.Windows.Forms.TextBox()
        Me.txtTotalLabel = New System.Windows.Forms.TextBox()
        Me.txtDespeses = New System.Windows.Forms.TextBox()
        Me.pTotals = New System.Windows.Forms.Panel()
        Me.txtCreditIGIBanc = New System.Windows.Forms.TextBox()
        Me.txtCreditDespeses = New System.Windows.Forms.TextBox()
        Me.txtCreditBanc = New System.Windows.Forms.TextBox()
        Me.txtCreditVenciments = New System.Windows.Forms.TextBox()
        Me.txtDebitIGIBanc = New System.Windows.Forms.TextBox()
        Me.txtDebitDespeses = New System.Windows.Forms.TextBox()
        Me.txtDebitBanc = New System.Windows.Forms.TextBox()
        Me.txtDebitVenciments = New System.Windows.Forms.TextBox()
        Me.txtIGI3 = New System.Windows.Forms.TextBox()
        Me.txtIGIBanc = New System.Windows.Forms.TextBox()
        Me.txtIGI2 = New System.Windows.Forms.TextBox()
        Me.txtIGI1 = New System.Windows.Forms.TextBox()
        Me.txtIGILabel = New System.Windows.Forms.TextBox()
        Me.txtCompteIGIBanc = New System.Windows.Forms.TextBox()
        Me.txtCompteIGIBancDesc = New System.Windows.Forms.TextBox()
        Me.txtCreditLabel = New System.Windows.Forms.TextBox()
        Me.txtDebitLabel = New System.Windows.Forms.TextBox()
        Me.txtCompteDescLabel = New System.Windows.Forms.TextBox()
        Me.txtCompteLabel = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.txtCompteVencDescLabel = New System.Windows.Forms.TextBox()
        Me.txtCompteDespeses = New System.Windows.Forms.TextBox()
        Me.txtCompteBanc = New System.Windows.Forms.TextBox()
        Me.txtCompteDespesesDesc = New System.Windows.Forms.TextBox()
        Me.txtCompteBancDesc = New System.Windows.Forms.TextBox()
        Me.cbBancs = New System.Windows.Forms.ComboBox()
        Me.BancsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsMajor = New DsMajor()
        Me.bPagCobr = New System.Windows.Forms.Button()
        Me.chAjuntar = New System.Windows.Forms.CheckBox()
        Me.lDespeses = New System.Windows.Forms.Label()
        Me.lBanc = New System.Windows.Forms.Label()
        Me.pClient = New System.Windows.Forms.Panel()
        Me.gVenciments = New System.Windows.Forms.DataGridView()
        Me.VencimentsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ElimnarVenvimentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Operacio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Compte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescCompte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Concepte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Import = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Seleccio = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Apunt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Debit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Xec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clau = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Divisa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdEmpresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomExercici = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FormaPagament = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumXec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1.SuspendLayout()
        Me.pTop.SuspendLayout()
        CType(Me.pCobrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pPagar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pBottom.SuspendLayout()
        Me.pTotals2.SuspendLayout()
        Me.pTotals.SuspendLayout()
        CType(Me.BancsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsMajor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pClient.SuspendLayout()
        CType(Me.gVenciments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VencimentsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        'ToolStrip1
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TbtNou, Me.BTREfAjuda, Me.TbtVisualitzar, Me.TBTImprimir, Me.TbtExportar, Me.TBTCalculadora})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(946, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        'TbtNou
        Me.TbtNou.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtNou.Image = My.Resources.Resources.Nou
        Me.TbtNou.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbtNou.Name = "TbtNou"
        Me.TbtNou.Size = New System.Drawing.Size(23, 22)
        Me.TbtNou.Text = "Netejar formulari"
        Me.TbtNou.ToolTipText = "Nova búsqueda"
        'BTREfAjuda
        Me.BTREfAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BTREfAjuda.Image = My.Resources.Resources.Interrogant_20
        Me.BTREfAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTREfAjuda.Name = "BTREfAjuda"
        Me.BTREfAjuda.Size = New System.Drawing.Size(23, 22)
        Me.BTREfAjuda.Text = "Ajuda transferències"
        Me.BTREfAjuda.ToolTipText = "Ajuda"
        'TbtVisualitzar
        Me.TbtVisualitzar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtVisualitzar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbtVisualitzar.Name = "TbtVisualitzar"
        Me.TbtVisualitzar.Size = New System.Drawing.Size(23, 22)
        Me.TbtVisualitzar.Text = "Visualitzar transferència"
        Me.TbtVisualitzar.ToolTipText = "Visualitzar Venciment"
        Me.TbtVisualitzar.Visible = False
        'TBTImprimir
        Me.TBTImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTImprimir.Name = "TBTImprimir"
        Me.TBTImprimir.Size = New System.Drawing.Size(23, 22)
        Me.TBTImprimir.Text = "Imprimir transferència"
        Me.TBTImprimir.ToolTipText = "Imprimir Xec"
        Me.TBTImprimir.Visible = False
        'TbtExportar
        Me.TbtExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbtExportar.Name = "TbtExportar"
        Me.TbtExportar.Size = New System.Drawing.Size(23, 22)
        Me.TbtExportar.Text = "Exportar transferència"
        Me.TbtExportar.ToolTipText = "Exportar Xec"
        Me.TbtExportar.Visible = False
        'TBTCalculadora
        Me.TBTCalculadora.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TBTCalculadora.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTCalculadora.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTCalculadora.Name = "TBTCalculadora"
        Me.TBTCalculadora.Size = New System.Drawing.Size(23, 22)
        Me.TBTCalculadora.Text = "ToolStripButton1"
        Me.TBTCalculadora.ToolTipText = "Calculadora (F5)"
        Me.TBTCalculadora.Visible = False
        'pTop
        Me.pTop.Controls.Add(Me.TXTSQLCanviSaldo)
        Me.pTop.Controls.Add(Me.TXTSQLCanvi)
        Me.pTop.Controls.Add(Me.BTExtracte)
        Me.pTop.Controls.Add(Me.Label4)
        Me.pTop.Controls.Add(Me.CBSeleccionarTot)
        Me.pTop.Controls.Add(Me.Label2)
        Me.pTop.Controls.Add(Me.bInvertir)
        Me.pTop.Controls.Add(Me.bCap)
        Me.pTop.Controls.Add(Me.bTots)
        Me.pTop.Controls.Add(Me.TxtDescCompte)
        Me.pTop.Controls.Add(Me.BtAjudaCompte)
        Me.pTop.Controls.Add(Me.TxtCompte)
        Me.pTop.Controls.Add(Me.Label3)
        Me.pTop.Controls.Add(Me.dtFi)
        Me.pTop.Controls.Add(Me.dtInici)
        Me.pTop.Controls.Add(Me.bSeleccionar)
        Me.pTop.Controls.Add(Me.Label1)
        Me.pTop.Controls.Add(Me.pCobrar)
        Me.pTop.Controls.Add(Me.pPagar)
        Me.pTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pTop.Location = New System.Drawing.Point(0, 25)
        Me.pTop.Name = "pTop"
        Me.pTop.Size = New System.Drawing.Size(946, 84)
        Me.pTop.TabIndex = 2
        'TXTSQLCanviSaldo
        Me.TXTSQLCanviSaldo.ColorFocus = System.Drawing.Color.Empty
        Me.TXTSQLCanviSaldo.Location = New System.Drawing.Point(463, 53)
        Me.TXTSQLCanviSaldo.MaxiLength = 0
        Me.TXTSQLCanviSaldo.Name = "TXTSQLCanviSaldo"
        Me.TXTSQLCanviSaldo.setNumericDecimal = False
        Me.TXTSQLCanviSaldo.setSenseSimbols = False
        Me.TXTSQLCanviSaldo.Size = New System.Drawing.Size(100, 20)
        Me.TXTSQLCanviSaldo.TabIndex = 205
        Me.TXTSQLCanviSaldo.Text = "0"
        Me.TXTSQLCanviSaldo.Visible = False
        'TXTSQLCanvi
        Me.TXTSQLCanvi.ColorFocus = System.Drawing.Color.Empty
        Me.TXTSQLCanvi.Location = New System.Drawing.Point(569, 53)
        Me.TXTSQLCanvi.MaxiLength = 0
        Me.TXTSQLCanvi.Name = "TXTSQLCanvi"
        Me.TXTSQLCanvi.setNumericDecimal = False
        Me.TXTSQLCanvi.setSenseSimbols = False
        Me.TXTSQLCanvi.Size = New System.Drawing.Size(100, 20)
        Me.TXTSQLCanvi.TabIndex = 204
        Me.TXTSQLCanvi.Visible = False
        'BTExtracte
        Me.BTExtracte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTExtracte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTExtracte.Location = New System.Drawing.Point(862, 11)
        Me.BTExtracte.Name = "BTExtracte"
        Me.BTExtracte.Size = New System.Drawing.Size(78, 26)
        Me.BTExtracte.TabIndex = 199
        Me.BTExtracte.TabStop = False
        Me.BTExtracte.Text = "E&xtracte"
        Me.BTExtracte.UseVisualStyleBackColor = True
        'Label4
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(677, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "Seleccionar tot"
        Me.Label4.Visible = False
        'CBSeleccionarTot
        Me.CBSeleccionarTot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBSeleccionarTot.AutoSize = True
        Me.CBSeleccionarTot.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CBSeleccionarTot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSeleccionarTot.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBSeleccionarTot.Location = New System.Drawing.Point(744, 60)
        Me.CBSeleccionarTot.Name = "CBSeleccionarTot"
        Me.CBSeleccionarTot.Size = New System.Drawing.Size(15, 14)
        Me.CBSeleccionarTot.TabIndex = 63
        Me.CBSeleccionarTot.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBSeleccionarTot.UseVisualStyleBackColor = True
        Me.CBSeleccionarTot.Visible = False
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(102, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Data venciment:"
        'bInvertir
        Me.bInvertir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bInvertir.Image = CType(resources.GetObject("bInvertir.Image"), System.Drawing.Image)
        Me.bInvertir.Location = New System.Drawing.Point(850, 59)
        Me.bInvertir.Name = "bInvertir"
        Me.bInvertir.Size = New System.Drawing.Size(30, 24)
        Me.bInvertir.TabIndex = 6
        Me.bInvertir.UseVisualStyleBackColor = True
        'bCap
        Me.bCap.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bCap.Image = CType(resources.GetObject("bCap.Image"), System.Drawing.Image)
        Me.bCap.Location = New System.Drawing.Point(880, 59)
        Me.bCap.Name = "bCap"
        Me.bCap.Size = New System.Drawing.Size(30, 24)
        Me.bCap.TabIndex = 5
        Me.bCap.UseVisualStyleBackColor = True
        'bTots
        Me.bTots.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bTots.Image = CType(resources.GetObject("bTots.Image"), System.Drawing.Image)
        Me.bTots.Location = New System.Drawing.Point(910, 59)
        Me.bTots.Name = "bTots"
        Me.bTots.Size = New System.Drawing.Size(30, 24)
        Me.bTots.TabIndex = 4
        Me.bTots.UseVisualStyleBackColor = True
        'TxtDescCompte
        Me.TxtDescCompte.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtDescCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescCompte.Location = New System.Drawing.Point(288, 12)
        Me.TxtDescCompte.MaxiLength = 50
        Me.TxtDescCompte.Name = "TxtDescCompte"
        Me.TxtDescCompte.setNumericDecimal = False
        Me.TxtDescCompte.setSenseSimbols = False
        Me.TxtDescCompte.Size = New System.Drawing.Size(381, 21)
        Me.TxtDescCompte.TabIndex = 1
        'BtAjudaCompte
        Me.BtAjudaCompte.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BtAjudaCompte.Location = New System.Drawing.Point(675, 12)
        Me.BtAjudaCompte.Name = "BtAjudaCompte"
        Me.BtAjudaCompte.Size = New System.Drawing.Size(24, 23)
        Me.BtAjudaCompte.TabIndex = 57
        Me.BtAjudaCompte.UseVisualStyleBackColor = True
        'TxtCompte
        Me.TxtCompte.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompte.Location = New System.Drawing.Point(205, 12)
        Me.TxtCompte.MaxiLength = 8
        Me.TxtCompte.Name = "TxtCompte"
        Me.TxtCompte.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCompte.setNumericDecimal = True
        Me.TxtCompte.setSenseSimbols = False
        Me.TxtCompte.Size = New System.Drawing.Size(80, 21)
        Me.TxtCompte.TabIndex = 0
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(310, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 13)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "-"
        'dtFi
        Me.dtFi.Checked = False
        Me.dtFi.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFi.Location = New System.Drawing.Point(327, 49)
        Me.dtFi.Name = "dtFi"
        Me.dtFi.ShowCheckBox = True
        Me.dtFi.Size = New System.Drawing.Size(99, 20)
        Me.dtFi.TabIndex = 3
        Me.dtFi.Value = New Date(2013, 10, 10, 0, 0, 0, 0)
        'dtInici
        Me.dtInici.Checked = False
        Me.dtInici.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtInici.Location = New System.Drawing.Point(205, 49)
        Me.dtInici.Name = "dtInici"
        Me.dtInici.ShowCheckBox = True
        Me.dtInici.Size = New System.Drawing.Size(99, 20)
        Me.dtInici.TabIndex = 2
        Me.dtInici.Value = New Date(2013, 10, 10, 0, 0, 0, 0)
        'bSeleccionar
        Me.bSeleccionar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bSeleccionar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bSeleccionar.Image = My.Resources.Resources.run
        Me.bSeleccionar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bSeleccionar.Location = New System.Drawing.Point(779, 11)
        Me.bSeleccionar.Name = "bSeleccionar"
        Me.bSeleccionar.Size = New System.Drawing.Size(77, 26)
        Me.bSeleccionar.TabIndex = 50
        Me.bSeleccionar.Text = "Iniciar"
        Me.bSeleccionar.UseVisualStyleBackColor = True
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(149, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Compte:"
        'pCobrar
        Me.pCobrar.Image = My.Resources.Resources.cobrar80x80
        Me.pCobrar.Location = New System.Drawing.Point(12, 2)
        Me.pCobrar.Name = "pCobrar"
        Me.pCobrar.Size = New System.Drawing.Size(84, 86)
        Me.pCobrar.TabIndex = 62
        Me.pCobrar.TabStop = False
        'pPagar
        Me.pPagar.Image = My.Resources.Resources.pagar80x80
        Me.pPagar.Location = New System.Drawing.Point(12, 8)
        Me.pPagar.Name = "pPagar"
        Me.pPagar.Size = New System.Drawing.Size(84, 86)
        Me.pPagar.TabIndex = 61
        Me.pPagar.TabStop = False
        'pBottom
        Me.pBottom.Controls.Add(Me.lConcepte)
        Me.pBottom.Controls.Add(Me.txtConcepte)
        Me.pBottom.Controls.Add(Me.lDataOper)
        Me.pBottom.Controls.Add(Me.DtData)
        Me.pBottom.Controls.Add(Me.pTotals2)
        Me.pBottom.Controls.Add(Me.txtDespeses)
        Me.pBottom.Controls.Add(Me.pTotals)
        Me.pBottom.Controls.Add(Me.cbBancs)
        Me.pBottom.Controls.Add(Me.bPagCobr)
        Me.pBottom.Controls.Add(Me.chAjuntar)
        Me.pBottom.Controls.Add(Me.lDespeses)
        Me.pBottom.Controls.Add(Me.lBanc)
        Me.pBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pBottom.Location = New System.Drawing.Point(0, 408)
        Me.pBottom.Name = "pBottom"
        Me.pBottom.Size = New System.Drawing.Size(946, 153)
        Me.pBottom.TabIndex = 3
        'lConcepte
        Me.lConcepte.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lConcepte.AutoSize = True
        Me.lConcepte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConcepte.Location = New System.Drawing.Point(258, 124)
        Me.lConcepte.Name = "lConcepte"
        Me.lConcepte.Size = New System.Drawing.Size(65, 13)
        Me.lConcepte.TabIndex = 67
        Me.lConcepte.Text = "Concepte:"
        'txtConcepte
        Me.txtConcepte.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtConcepte.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtConcepte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConcepte.Location = New System.Drawing.Point(329, 121)
        Me.txtConcepte.MaxiLength = 50
        Me.txtConcepte.Name = "txtConcepte"
        Me.txtConcepte.setNumericDecimal = False
        Me.txtConcepte.setSenseSimbols = False
        Me.txtConcepte.Size = New System.Drawing.Size(468, 20)
        Me.txtConcepte.TabIndex = 66
        'lDataOper
        Me.lDataOper.AutoSize = True
        Me.lDataOper.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lDataOper.Location = New System.Drawing.Point(40, 30)
        Me.lDataOper.Name = "lDataOper"
        Me.lDataOper.Size = New System.Drawing.Size(38, 13)
        Me.lDataOper.TabIndex = 65
        Me.lDataOper.Text = "Data:"
        'DtData
        Me.DtData.CalendarTitleBackColor = System.Drawing.Color.PaleGoldenrod
        Me.DtData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtData.Location = New System.Drawing.Point(82, 27)
        Me.DtData.Name = "DtData"
        Me.DtData.Size = New System.Drawing.Size(99, 21)
        Me.DtData.TabIndex = 64
        Me.DtData.Value = New Date(2007, 4, 2, 0, 0, 0, 0)
        'pTotals2
        Me.pTotals2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pTotals2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pTotals2.Controls.Add(Me.tImportTotal)
        Me.pTotals2.Controls.Add(Me.txtTotalLabel)
        Me.pTotals2.Location = New System.Drawing.Point(800, 8)
        Me.pTotals2.Name = "pTotals2"
        Me.pTotals2.Size = New System.Drawing.Size(140, 69)
        Me.pTotals2.TabIndex = 63
        'tImportTotal
        Me.tImportTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.tImportTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tImportTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tImportTotal.Location = New System.Drawing.Point(3, 31)
        Me.tImportTotal.Name = "tImportTotal"
        Me.tImportTotal.ReadOnly = True
        Me.tImportTotal.Size = New System.Drawing.Size(112, 15)
        Me.tImportTotal.TabIndex = 103
        Me.tImportTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtTotalLabel
        Me.txtTotalLabel.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtTotalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalLabel.Location = New System.Drawing.Point(3, 3)
        Me.txtTotalLabel.Name = "txtTotalLabel"
        Me.txtTotalLabel.ReadOnly = True
        Me.txtTotalLabel.Size = New System.Drawing.Size(131, 20)
        Me.txtTotalLabel.TabIndex = 80
        Me.txtTotalLabel.Text = "       Import total"
        Me.txtTotalLabel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtDespeses
        Me.txtDespeses.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtDespeses.Location = New System.Drawing.Point(82, 71)
        Me.txtDespeses.Name = "txtDespeses"
        Me.txtDespeses.ReadOnly = True
        Me.txtDespeses.Size = New System.Drawing.Size(176, 20)
        Me.txtDespeses.TabIndex = 62
        Me.txtDespeses.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'pTotals
        Me.pTotals.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pTotals.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pTotals.Controls.Add(Me.txtCreditIGIBanc)
        Me.pTotals.Controls.Add(Me.txtCreditDespeses)
        Me.pTotals.Controls.Add(Me.txtCreditBanc)
        Me.pTotals.Controls.Add(Me.txtCreditVenciments)
        Me.pTotals.Controls.Add(Me.txtDebitIGIBanc)
        Me.pTotals.Controls.Add(Me.txtDebitDespeses)
        Me.pTotals.Controls.Add(Me.txtDebitBanc)
        Me.pTotals.Controls.Add(Me.txtDebitVenciments)
        Me.pTotals.Controls.Add(Me.txtIGI3)
        Me.pTotals.Controls.Add(Me.txtIGIBanc)
        Me.pTotals.Controls.Add(Me.txtIGI2)
        Me.pTotals.Controls.Add(Me.txtIGI1)
        Me.pTotals.Controls.Add(Me.txtIGILabel)
        Me.pTotals.Controls.Add(Me.txtCompteIGIBanc)
        Me.pTotals.Controls.Add(Me.txtCompteIGIBancDesc)
        Me.pTotals.Controls.Add(Me.txtCreditLabel)
        Me.pTotals.Controls.Add(Me.txtDebitLabel)
        Me.pTotals.Controls.Add(Me.txtCompteDescLabel)
        Me.pTotals.Controls.Add(Me.txtCompteLabel)
        Me.pTotals.Controls.Add(Me.TextBox2)
        Me.pTotals.Controls.Add(Me.txtCompteVencDescLabel)
        Me.pTotals.Controls.Add(Me.txtCompteDespeses)
        Me.pTotals.Controls.Add(Me.txtCompteBanc)
        Me.pTotals.Controls.Add(Me.txtCompteDespesesDesc)
        Me.pTotals.Controls.Add(Me.txtCompteBancDesc)
        Me.pTotals.Location = New System.Drawing.Point(261, 8)
        Me.pTotals.Name = "pTotals"
        Me.pTotals.Size = New System.Drawing.Size(536, 109)
        Me.pTotals.TabIndex = 61
        'txtCreditIGIBanc
        Me.txtCreditIGIBanc.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtCreditIGIBanc.Location = New System.Drawing.Point(430, 83)
        Me.txtCreditIGIBanc.Name = "txtCreditIGIBanc"
        Me.txtCreditIGIBanc.ReadOnly = True
        Me.txtCreditIGIBanc.Size = New System.Drawing.Size(100, 20)
        Me.txtCreditIGIBanc.TabIndex = 106
        Me.txtCreditIGIBanc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtCreditDespeses
        Me.txtCreditDespeses.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtCreditDespeses.Location = New System.Drawing.Point(430, 63)
        Me.txtCreditDespeses.Name = "txtCreditDespeses"
        Me.txtCreditDespeses.ReadOnly = True
        Me.txtCreditDespeses.Size = New System.Drawing.Size(100, 20)
        Me.txtCreditDespeses.TabIndex = 105
        Me.txtCreditDespeses.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtCreditBanc
        Me.txtCreditBanc.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtCreditBanc.Location = New System.Drawing.Point(430, 43)
        Me.txtCreditBanc.Name = "txtCreditBanc"
        Me.txtCreditBanc.ReadOnly = True
        Me.txtCreditBanc.Size = New System.Drawing.Size(100, 20)
        Me.txtCreditBanc.TabIndex = 104
        Me.txtCreditBanc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtCreditVenciments
        Me.txtCreditVenciments.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtCreditVenciments.Location = New System.Drawing.Point(430, 23)
        Me.txtCreditVenciments.Name = "txtCreditVenciments"
        Me.txtCreditVenciments.ReadOnly = True
        Me.txtCreditVenciments.Size = New System.Drawing.Size(100, 20)
        Me.txtCreditVenciments.TabIndex = 103
        Me.txtCreditVenciments.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDebitIGIBanc
        Me.txtDebitIGIBanc.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtDebitIGIBanc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDebitIGIBanc.Location = New System.Drawing.Point(331, 83)
        Me.txtDebitIGIBanc.Name = "txtDebitIGIBanc"
        Me.txtDebitIGIBanc.ReadOnly = True
        Me.txtDebitIGIBanc.Size = New System.Drawing.Size(100, 20)
        Me.txtDebitIGIBanc.TabIndex = 102
        Me.txtDebitIGIBanc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDebitDespeses
        Me.txtDebitDespeses.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDebitDespeses.Location = New System.Drawing.Point(331, 63)
        Me.txtDebitDespeses.Name = "txtDebitDespeses"
        Me.txtDebitDespeses.Size = New System.Drawing.Size(100, 20)
        Me.txtDebitDespeses.TabIndex = 101
        Me.txtDebitDespeses.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDebitBanc
        Me.txtDebitBanc.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtDebitBanc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDebitBanc.Location = New System.Drawing.Point(331, 43)
        Me.txtDebitBanc.Name = "txtDebitBanc"
        Me.txtDebitBanc.ReadOnly = True
        Me.txtDebitBanc.Size = New System.Drawing.Size(100, 20)
        Me.txtDebitBanc.TabIndex = 100
        Me.txtDebitBanc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDebitVenciments
        Me.txtDebitVenciments.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtDebitVenciments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDebitVenciments.Location = New System.Drawing.Point(331, 23)
        Me.txtDebitVenciments.Name = "txtDebitVenciments"
        Me.txtDebitVenciments.ReadOnly = True
        Me.txtDebitVenciments.Size = New System.Drawing.Size(100, 20)
        Me.txtDebitVenciments.TabIndex = 99
        Me.txtDebitVenciments.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIGI3
        Me.txtIGI3.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtIGI3.Location = New System.Drawing.Point(297, 63)
        Me.txtIGI3.Name = "txtIGI3"
        Me.txtIGI3.ReadOnly = True
        Me.txtIGI3.Size = New System.Drawing.Size(37, 20)
        Me.txtIGI3.TabIndex = 98
        Me.txtIGI3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIGIBanc
        Me.txtIGIBanc.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtIGIBanc.Location = New System.Drawing.Point(297, 83)
        Me.txtIGIBanc.Name = "txtIGIBanc"
        Me.txtIGIBanc.ReadOnly = True
        Me.txtIGIBanc.Size = New System.Drawing.Size(37, 20)
        Me.txtIGIBanc.TabIndex = 97
        Me.txtIGIBanc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIGI2
        Me.txtIGI2.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtIGI2.Location = New System.Drawing.Point(297, 43)
        Me.txtIGI2.Name = "txtIGI2"
        Me.txtIGI2.ReadOnly = True
        Me.txtIGI2.Size = New System.Drawing.Size(37, 20)
        Me.txtIGI2.TabIndex = 96
        Me.txtIGI2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIGI1
        Me.txtIGI1.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtIGI1.Location = New System.Drawing.Point(297, 23)
        Me.txtIGI1.Name = "txtIGI1"
        Me.txtIGI1.ReadOnly = True
        Me.txtIGI1.Size = New System.Drawing.Size(37, 20)
        Me.txtIGI1.TabIndex = 95
        Me.txtIGI1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIGILabel
        Me.txtIGILabel.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtIGILabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIGILabel.Location = New System.Drawing.Point(297, 3)
        Me.txtIGILabel.Name = "txtIGILabel"
        Me.txtIGILabel.ReadOnly = True
        Me.txtIGILabel.Size = New System.Drawing.Size(37, 20)
        Me.txtIGILabel.TabIndex = 93
        Me.txtIGILabel.Text = "%IGI"
        Me.txtIGILabel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtCompteIGIBanc
        Me.txtCompteIGIBanc.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtCompteIGIBanc.Location = New System.Drawing.Point(4, 83)
        Me.txtCompteIGIBanc.Name = "txtCompteIGIBanc"
        Me.txtCompteIGIBanc.ReadOnly = True
        Me.txtCompteIGIBanc.Size = New System.Drawing.Size(64, 20)
        Me.txtCompteIGIBanc.TabIndex = 84
        Me.txtCompteIGIBanc.Text = "47200003"
        'txtCompteIGIBancDesc
        Me.txtCompteIGIBancDesc.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtCompteIGIBancDesc.Location = New System.Drawing.Point(67, 83)
        Me.txtCompteIGIBancDesc.Name = "txtCompteIGIBancDesc"
        Me.txtCompteIGIBancDesc.ReadOnly = True
        Me.txtCompteIGIBancDesc.Size = New System.Drawing.Size(231, 20)
        Me.txtCompteIGIBancDesc.TabIndex = 83
        Me.txtCompteIGIBancDesc.Text = "IGI al 9,5%"
        'txtCreditLabel
        Me.txtCreditLabel.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtCreditLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditLabel.Location = New System.Drawing.Point(430, 3)
        Me.txtCreditLabel.Name = "txtCreditLabel"
        Me.txtCreditLabel.ReadOnly = True
        Me.txtCreditLabel.Size = New System.Drawing.Size(100, 20)
        Me.txtCreditLabel.TabIndex = 80
        Me.txtCreditLabel.Text = "Crèdit"
        Me.txtCreditLabel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtDebitLabel
        Me.txtDebitLabel.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtDebitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDebitLabel.Location = New System.Drawing.Point(331, 3)
        Me.txtDebitLabel.Name = "txtDebitLabel"
        Me.txtDebitLabel.ReadOnly = True
        Me.txtDebitLabel.Size = New System.Drawing.Size(100, 20)
        Me.txtDebitLabel.TabIndex = 79
        Me.txtDebitLabel.Text = "Dèbit"
        Me.txtDebitLabel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtCompteDescLabel
        Me.txtCompteDescLabel.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtCompteDescLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompteDescLabel.Location = New System.Drawing.Point(67, 3)
        Me.txtCompteDescLabel.Name = "txtCompteDescLabel"
        Me.txtCompteDescLabel.ReadOnly = True
        Me.txtCompteDescLabel.Size = New System.Drawing.Size(231, 20)
        Me.txtCompteDescLabel.TabIndex = 78
        Me.txtCompteDescLabel.Text = "Designació compte"
        Me.txtCompteDescLabel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtCompteLabel
        Me.txtCompteLabel.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtCompteLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompteLabel.Location = New System.Drawing.Point(4, 3)
        Me.txtCompteLabel.Name = "txtCompteLabel"
        Me.txtCompteLabel.ReadOnly = True
        Me.txtCompteLabel.Size = New System.Drawing.Size(64, 20)
        Me.txtCompteLabel.TabIndex = 77
        Me.txtCompteLabel.Text = "Compte"
        Me.txtCompteLabel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox2
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(4, 23)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(64, 20)
        Me.TextBox2.TabIndex = 76
        'txtCompteVencDescLabel
        Me.txtCompteVencDescLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtCompteVencDescLabel.Location = New System.Drawing.Point(67, 23)
        Me.txtCompteVencDescLabel.Name = "txtCompteVencDescLabel"
        Me.txtCompteVencDescLabel.ReadOnly = True
        Me.txtCompteVencDescLabel.Size = New System.Drawing.Size(231, 20)
        Me.txtCompteVencDescLabel.TabIndex = 75
        'txtCompteDespeses
        Me.txtCompteDespeses.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtCompteDespeses.Location = New System.Drawing.Point(4, 63)
        Me.txtCompteDespeses.Name = "txtCompteDespeses"
        Me.txtCompteDespeses.ReadOnly = True
        Me.txtCompteDespeses.Size = New System.Drawing.Size(64, 20)
        Me.txtCompteDespeses.TabIndex = 72
        Me.txtCompteDespeses.Text = "62600001"
        'txtCompteBanc
        Me.txtCompteBanc.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtCompteBanc.Location = New System.Drawing.Point(4, 43)
        Me.txtCompteBanc.Name = "txtCompteBanc"
        Me.txtCompteBanc.ReadOnly = True
        Me.txtCompteBanc.Size = New System.Drawing.Size(64, 20)
        Me.txtCompteBanc.TabIndex = 71
        'txtCompteDespesesDesc
        Me.txtCompteDespesesDesc.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtCompteDespesesDesc.Location = New System.Drawing.Point(67, 63)
        Me.txtCompteDespesesDesc.Name = "txtCompteDespesesDesc"
        Me.txtCompteDespesesDesc.ReadOnly = True
        Me.txtCompteDespesesDesc.Size = New System.Drawing.Size(231, 20)
        Me.txtCompteDespesesDesc.TabIndex = 70
        Me.txtCompteDespesesDesc.Text = "Despeses bancàries"
        'txtCompteBancDesc
        Me.txtCompteBancDesc.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.txtCompteBancDesc.Location = New System.Drawing.Point(67, 43)
        Me.txtCompteBancDesc.Name = "txtCompteBancDesc"
        Me.txtCompteBancDesc.ReadOnly = True
        Me.txtCompteBancDesc.Size = New System.Drawing.Size(231, 20)
        Me.txtCompteBancDesc.TabIndex = 69
        'cbBancs
        Me.cbBancs.DataSource = Me.BancsBindingSource
        Me.cbBancs.DisplayMember = "NomBanc"
        Me.cbBancs.FormattingEnabled = True
        Me.cbBancs.Location = New System.Drawing.Point(82, 49)
        Me.cbBancs.Name = "cbBancs"
        Me.cbBancs.Size = New System.Drawing.Size(176, 21)
        Me.cbBancs.TabIndex = 8
        Me.cbBancs.ValueMember = "CodiBanc"
        'BancsBindingSource
        Me.BancsBindingSource.DataMember = "Bancs"
        Me.BancsBindingSource.DataSource = Me.DsMajor
        'DsMajor
        Me.DsMajor.DataSetName = "DsMajor"
        Me.DsMajor.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'bPagCobr
        Me.bPagCobr.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.bPagCobr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bPagCobr.Image = My.Resources.Resources.execute
        Me.bPagCobr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bPagCobr.Location = New System.Drawing.Point(800, 81)
        Me.bPagCobr.Name = "bPagCobr"
        Me.bPagCobr.Size = New System.Drawing.Size(140, 37)
        Me.bPagCobr.TabIndex = 11
        Me.bPagCobr.Text = "Cobrar"
        Me.bPagCobr.UseVisualStyleBackColor = True
        'chAjuntar
        Me.chAjuntar.AutoSize = True
        Me.chAjuntar.Location = New System.Drawing.Point(82, 10)
        Me.chAjuntar.Name = "chAjuntar"
        Me.chAjuntar.Size = New System.Drawing.Size(114, 17)
        Me.chAjuntar.TabIndex = 9
        Me.chAjuntar.Text = "Ajuntar pagaments"
        Me.chAjuntar.UseVisualStyleBackColor = True
        'lDespeses
        Me.lDespeses.AutoSize = True
        Me.lDespeses.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lDespeses.Location = New System.Drawing.Point(12, 73)
        Me.lDespeses.Name = "lDespeses"
        Me.lDespeses.Size = New System.Drawing.Size(66, 13)
        Me.lDespeses.TabIndex = 43
        Me.lDespeses.Text = "Despeses:"
        'lBanc
        Me.lBanc.AutoSize = True
        Me.lBanc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lBanc.Location = New System.Drawing.Point(38, 52)
        Me.lBanc.Name = "lBanc"
        Me.lBanc.Size = New System.Drawing.Size(40, 13)
        Me.lBanc.TabIndex = 42
        Me.lBanc.Text = "Banc:"
        'pClient
        Me.pClient.Controls.Add(Me.gVenciments)
        Me.pClient.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pClient.Location = New System.Drawing.Point(0, 109)
        Me.pClient.Name = "pClient"
        Me.pClient.Padding = New System.Windows.Forms.Padding(5)
        Me.pClient.Size = New System.Drawing.Size(946, 299)
        Me.pClient.TabIndex = 4
        'gVenciments
        Me.gVenciments.AllowUserToAddRows = False
        Me.gVenciments.AllowUserToOrderColumns = True
        Me.gVenciments.AutoGenerateColumns = False
        Me.gVenciments.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(213, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gVenciments.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gVenciments.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Data, Me.Operacio, Me.Compte, Me.DescCompte, Me.Concepte, Me.Import, Me.Seleccio, Me.Apunt, Me.Debit, Me.Credit, Me.Xec, Me.Clau, Me.Divisa, Me.IdEmpresa, Me.NomExercici, Me.FormaPagament, Me.NumXec, Me.Id})
        Me.gVenciments.DataSource = Me.VencimentsBindingSource
        Me.gVenciments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gVenciments.Location = New System.Drawing.Point(5, 5)
        Me.gVenciments.Name = "gVenciments"
        Me.gVenciments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gVenciments.Size = New System.Drawing.Size(936, 289)
        Me.gVenciments.TabIndex = 7
        'VencimentsBindingSource
        Me.VencimentsBindingSource.DataMember = "SeleccioVenciments"
        Me.VencimentsBindingSource.DataSource = Me.DsMajor
        'ContextMenuStrip1
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ElimnarVenvimentToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(177, 26)
        'ElimnarVenvimentToolStripMenuItem
        Me.ElimnarVenvimentToolStripMenuItem.Name = "ElimnarVenvimentToolStripMenuItem"
        Me.ElimnarVenvimentToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ElimnarVenvimentToolStripMenuItem.Text = "Eliminar venciment"
        'Data
        Me.Data.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Data.DataPropertyName = "Data"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "d"
        Me.Data.DefaultCellStyle = DataGridViewCellStyle2
        Me.Data.HeaderText = "Data"
        Me.Data.MinimumWidth = 70
        Me.Data.Name = "Data"
        Me.Data.ReadOnly = True
        'Operacio
        Me.Operacio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Operacio.DataPropertyName = "Operacio"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Operacio.DefaultCellStyle = DataGridViewCellStyle3
        Me.Operacio.FillWeight = 90.0!
        Me.Operacio.HeaderText = "Operació"
        Me.Operacio.MinimumWidth = 60
        Me.Operacio.Name = "Operacio"
        Me.Operacio.ReadOnly = True
        'Compte
        Me.Compte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Compte.DataPropertyName = "compte"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Compte.DefaultCellStyle = DataGridViewCellStyle4
        Me.Compte.HeaderText = "Compte"
        Me.Compte.MinimumWidth = 60
        Me.Compte.Name = "Compte"
        Me.Compte.ReadOnly = True
        'DescCompte
        Me.DescCompte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DescCompte.DataPropertyName = "DescCompte"
        Me.DescCompte.FillWeight = 250.0!
        Me.DescCompte.HeaderText = "Designació"
        Me.DescCompte.MinimumWidth = 200
        Me.DescCompte.Name = "DescCompte"
        Me.DescCompte.ReadOnly = True
        'Concepte
        Me.Concepte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Concepte.DataPropertyName = "Concepte"
        Me.Concepte.FillWeight = 250.0!
        Me.Concepte.HeaderText = "Concepte"
        Me.Concepte.MinimumWidth = 320
        Me.Concepte.Name = "Concepte"
        Me.Concepte.ReadOnly = True
        'Import
        Me.Import.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Import.DataPropertyName = "Import"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        Me.Import.DefaultCellStyle = DataGridViewCellStyle5
        Me.Import.HeaderText = "Import"
        Me.Import.MinimumWidth = 80
        Me.Import.Name = "Import"
        Me.Import.ReadOnly = True
        'Seleccio
        Me.Seleccio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Seleccio.DataPropertyName = "Seleccio"
        Me.Seleccio.FillWeight = 90.0!
        Me.Seleccio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Seleccio.HeaderText = "Selecció"
        Me.Seleccio.MinimumWidth = 65
        Me.Seleccio.Name = "Seleccio"
        Me.Seleccio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        'Apunt
        Me.Apunt.DataPropertyName = "Apunt"
        Me.Apunt.HeaderText = "Apunt"
        Me.Apunt.MinimumWidth = 2
        Me.Apunt.Name = "Apunt"
        Me.Apunt.Visible = False
        Me.Apunt.Width = 2
        'Debit
        Me.Debit.DataPropertyName = "Debit"
        Me.Debit.HeaderText = "Debit"
        Me.Debit.MinimumWidth = 2
        Me.Debit.Name = "Debit"
        Me.Debit.Visible = False
        Me.Debit.Width = 2
        'Credit
        Me.Credit.DataPropertyName = "Credit"
        Me.Credit.HeaderText = "Credit"
        Me.Credit.MinimumWidth = 2
        Me.Credit.Name = "Credit"
        Me.Credit.Visible = False
        Me.Credit.Width = 2
        'Xec
        Me.Xec.DataPropertyName = "Xec"
        Me.Xec.HeaderText = "Xec"
        Me.Xec.MinimumWidth = 2
        Me.Xec.Name = "Xec"
        Me.Xec.Visible = False
        Me.Xec.Width = 2
        'Clau
        Me.Clau.DataPropertyName = "Clau"
        Me.Clau.HeaderText = "Clau"
        Me.Clau.Name = "Clau"
        Me.Clau.Visible = False
        Me.Clau.Width = 5
        'Divisa
        Me.Divisa.DataPropertyName = "Divisa"
        Me.Divisa.HeaderText = "Divisa"
        Me.Divisa.Name = "Divisa"
        Me.Divisa.Visible = False
        Me.Divisa.Width = 5
        'IdEmpresa
        Me.IdEmpresa.DataPropertyName = "IdEmpresa"
        Me.IdEmpresa.HeaderText = "IdEmpresa"
        Me.IdEmpresa.Name = "IdEmpresa"
        Me.IdEmpresa.Visible = False
        Me.IdEmpresa.Width = 5
        'NomExercici
        Me.NomExercici.DataPropertyName = "NomExercici"
        Me.NomExercici.HeaderText = "NomExercici"
        Me.NomExercici.Name = "NomExercici"
        Me.NomExercici.Visible = False
        Me.NomExercici.Width = 5
        'FormaPagament
        Me.FormaPagament.DataPropertyName = "FormaPagament"
        Me.FormaPagament.HeaderText = "FormaPagament"
        Me.FormaPagament.Name = "FormaPagament"
        Me.FormaPagament.Visible = False
        Me.FormaPagament.Width = 5
        'NumXec
        Me.NumXec.DataPropertyName = "NumXec"
        Me.NumXec.HeaderText = "NumXec"
        Me.NumXec.Name = "NumXec"
        Me.NumXec.Visible = False
        Me.NumXec.Width = 5
        'Id
        Me.Id.DataPropertyName = "id"
        Me.Id.HeaderText = "id"
        Me.Id.Name = "Id"
        Me.Id.Visible = False
        Me.Id.Width = 5
        'frmPagCobr
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(946, 561)
        Me.Controls.Add(Me.pClient)
        Me.Controls.Add(Me.pBottom)
        Me.Controls.Add(Me.pTop)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPagCobr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pagaments"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pTop.ResumeLayout(False)
        Me.pTop.PerformLayout()
        CType(Me.pCobrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pPagar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pBottom.ResumeLayout(False)
        Me.pBottom.PerformLayout()
        Me.pTotals2.ResumeLayout(False)
        Me.pTotals2.PerformLayout()
        Me.pTotals.ResumeLayout(False)
        Me.pTotals.PerformLayout()
        CType(Me.BancsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsMajor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pClient.ResumeLayout(False)
        CType(Me.gVenciments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VencimentsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
