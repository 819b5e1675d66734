Partial Class ExecucioBalanc
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExecucioBalanc))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TbtNou = New System.Windows.Forms.ToolStripButton()
        Me.TBTGuardar = New System.Windows.Forms.ToolStripButton()
        Me.TbtBorrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TBTVisualitzar = New System.Windows.Forms.ToolStripButton()
        Me.TBTImprimir = New System.Windows.Forms.ToolStripButton()
        Me.TBTExportar = New System.Windows.Forms.ToolStripButton()
        Me.BRREfAjuda = New System.Windows.Forms.ToolStripButton()
        Me.GBComptes = New System.Windows.Forms.GroupBox()
        Me.TxtCompteMax = New System.Windows.Forms.TextBox()
        Me.DsGral = New Balanc.DsGeneral()
        Me.TxtCompteMin = New System.Windows.Forms.TextBox()
        Me.BTAjuda2 = New System.Windows.Forms.Button()
        Me.BtAjuda1 = New System.Windows.Forms.Button()
        Me.TxtDescComp2 = New System.Windows.Forms.TextBox()
        Me.TxtDescComp1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.DataMin = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LBLIdEmpresa = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DataMax = New System.Windows.Forms.DateTimePicker()
        Me.CBBalanc = New System.Windows.Forms.ComboBox()
        Me.CBBalancEncadenat = New System.Windows.Forms.ComboBox()
        Me.DatasetGral = New DataSetGeneral.DatasetGral()
        Me.TxtCadena = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BtAjudaBalanc = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtTitol = New ControlsNetHermes.G2MaskedTextBox()
        Me.txtNom = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtPeu = New ControlsNetHermes.G2MaskedTextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.RdCumSalOb = New System.Windows.Forms.RadioButton()
        Me.RB_805a4 = New System.Windows.Forms.RadioButton()
        Me.RB_805a2 = New System.Windows.Forms.RadioButton()
        Me.RB_805a1 = New System.Windows.Forms.RadioButton()
        Me.RB_805b2 = New System.Windows.Forms.RadioButton()
        Me.RB_805b1 = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NumericUpDownCC = New System.Windows.Forms.NumericUpDown()
        Me.RB11 = New System.Windows.Forms.RadioButton()
        Me.RB10 = New System.Windows.Forms.RadioButton()
        Me.RBCentreCost = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.RB9 = New System.Windows.Forms.RadioButton()
        Me.RBComparatiu = New System.Windows.Forms.RadioButton()
        Me.RBPressupost = New System.Windows.Forms.RadioButton()
        Me.RBEspecial = New System.Windows.Forms.RadioButton()
        Me.RdNomesSal = New System.Windows.Forms.RadioButton()
        Me.RdCumSal = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RdAmbdos = New System.Windows.Forms.RadioButton()
        Me.RdConsolidat = New System.Windows.Forms.RadioButton()
        Me.RdDiv = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RdTots = New System.Windows.Forms.RadioButton()
        Me.RdSal = New System.Windows.Forms.RadioButton()
        Me.RdMov = New System.Windows.Forms.RadioButton()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.cbSenseObertura = New System.Windows.Forms.CheckBox()
        Me.CBXSaltPagina = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RDAlfabetic = New System.Windows.Forms.RadioButton()
        Me.RdNumeric = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.chkNivellSuperior = New System.Windows.Forms.CheckBox()
        Me.nudNivell = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LCCost = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CbCentreCost = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMascara = New ControlsNetHermes.G2MaskedTextBox()
        Me.txtDesignacio = New ControlsNetHermes.G2MaskedTextBox()
        Me.TxtConcepte = New ControlsNetHermes.G2MaskedTextBox()
        Me.BTGuardar = New System.Windows.Forms.Button()
        Me.BtExportar = New System.Windows.Forms.Button()
        Me.BtImprimir = New System.Windows.Forms.Button()
        Me.BtVisualitzar = New System.Windows.Forms.Button()
        Me.TXTCodiCCost = New System.Windows.Forms.TextBox()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.pWait = New System.Windows.Forms.Panel()
        Me.lEspera = New System.Windows.Forms.Label()
        Me.ImgRellotge = New System.Windows.Forms.PictureBox()
        Me.saveDlg = New System.Windows.Forms.SaveFileDialog()
        Me.DsExportExcel = New Balanc.dsExportExcel()
        Me.BtGenerarXML = New System.Windows.Forms.Button()
        Me.ToolStrip1.SuspendLayout()
        Me.GBComptes.SuspendLayout()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.DatasetGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.NumericUpDownCC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.nudNivell, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pWait.SuspendLayout()
        CType(Me.ImgRellotge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsExportExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TbtNou, Me.TBTGuardar, Me.TbtBorrar, Me.ToolStripSeparator1, Me.TBTVisualitzar, Me.TBTImprimir, Me.TBTExportar, Me.BRREfAjuda})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(662, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TbtNou
        '
        Me.TbtNou.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtNou.Image = My.Resources.Resources.Nou
        Me.TbtNou.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbtNou.Name = "TbtNou"
        Me.TbtNou.Size = New System.Drawing.Size(23, 22)
        Me.TbtNou.ToolTipText = "Netejar formulari"
        '
        'TBTGuardar
        '
        Me.TBTGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTGuardar.Image = My.Resources.Resources.Diskette
        Me.TBTGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTGuardar.Name = "TBTGuardar"
        Me.TBTGuardar.Size = New System.Drawing.Size(23, 22)
        Me.TBTGuardar.Text = "ToolStripButton1"
        Me.TBTGuardar.ToolTipText = "Guardar balanç"
        Me.TBTGuardar.Visible = False
        '
        'TbtBorrar
        '
        Me.TbtBorrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtBorrar.Image = My.Resources.Resources.Paperera
        Me.TbtBorrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbtBorrar.Name = "TbtBorrar"
        Me.TbtBorrar.Size = New System.Drawing.Size(23, 22)
        Me.TbtBorrar.Text = "ToolStripButton2"
        Me.TbtBorrar.ToolTipText = "Eliminar balanç"
        Me.TbtBorrar.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TBTVisualitzar
        '
        Me.TBTVisualitzar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.TBTVisualitzar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTVisualitzar.Name = "TBTVisualitzar"
        Me.TBTVisualitzar.Size = New System.Drawing.Size(23, 22)
        Me.TBTVisualitzar.ToolTipText = "Visualitzar balanç"
        '
        'TBTImprimir
        '
        Me.TBTImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTImprimir.Image = My.Resources.Resources.Impressora
        Me.TBTImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTImprimir.Name = "TBTImprimir"
        Me.TBTImprimir.Size = New System.Drawing.Size(23, 22)
        Me.TBTImprimir.ToolTipText = "Imprimir balanç"
        '
        'TBTExportar
        '
        Me.TBTExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTExportar.Image = My.Resources.Resources.exp_16
        Me.TBTExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTExportar.Name = "TBTExportar"
        Me.TBTExportar.Size = New System.Drawing.Size(23, 22)
        Me.TBTExportar.ToolTipText = "Exportar balanç"
        '
        'BRREfAjuda
        '
        Me.BRREfAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BRREfAjuda.Image = My.Resources.Resources.Interrogant2_32x32
        Me.BRREfAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BRREfAjuda.Name = "BRREfAjuda"
        Me.BRREfAjuda.Size = New System.Drawing.Size(23, 22)
        Me.BRREfAjuda.Text = "ToolStripButton1"
        Me.BRREfAjuda.ToolTipText = "Ajuda execució balanç"
        '
        'GBComptes
        '
        Me.GBComptes.Controls.Add(Me.TxtCompteMax)
        Me.GBComptes.Controls.Add(Me.TxtCompteMin)
        Me.GBComptes.Controls.Add(Me.BTAjuda2)
        Me.GBComptes.Controls.Add(Me.BtAjuda1)
        Me.GBComptes.Controls.Add(Me.TxtDescComp2)
        Me.GBComptes.Controls.Add(Me.TxtDescComp1)
        Me.GBComptes.Controls.Add(Me.Label2)
        Me.GBComptes.Controls.Add(Me.Label1)
        Me.GBComptes.Location = New System.Drawing.Point(12, 161)
        Me.GBComptes.Margin = New System.Windows.Forms.Padding(4)
        Me.GBComptes.Name = "GBComptes"
        Me.GBComptes.Padding = New System.Windows.Forms.Padding(4)
        Me.GBComptes.Size = New System.Drawing.Size(625, 97)
        Me.GBComptes.TabIndex = 2
        Me.GBComptes.TabStop = False
        '
        'TxtCompteMax
        '
        Me.TxtCompteMax.BackColor = System.Drawing.Color.White
        Me.TxtCompteMax.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsGral, "Balanc.CompteSup", True))
        Me.TxtCompteMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompteMax.Location = New System.Drawing.Point(94, 56)
        Me.TxtCompteMax.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCompteMax.MaxLength = 8
        Me.TxtCompteMax.Name = "TxtCompteMax"
        Me.TxtCompteMax.Size = New System.Drawing.Size(82, 21)
        Me.TxtCompteMax.TabIndex = 4
        '
        'DsGral
        '
        Me.DsGral.DataSetName = "DsGeneral"
        Me.DsGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TxtCompteMin
        '
        Me.TxtCompteMin.BackColor = System.Drawing.Color.White
        Me.TxtCompteMin.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsGral, "Balanc.CompteInf", True))
        Me.TxtCompteMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompteMin.Location = New System.Drawing.Point(94, 20)
        Me.TxtCompteMin.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCompteMin.MaxLength = 8
        Me.TxtCompteMin.Name = "TxtCompteMin"
        Me.TxtCompteMin.Size = New System.Drawing.Size(82, 21)
        Me.TxtCompteMin.TabIndex = 1
        '
        'BTAjuda2
        '
        Me.BTAjuda2.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BTAjuda2.Location = New System.Drawing.Point(597, 55)
        Me.BTAjuda2.Margin = New System.Windows.Forms.Padding(4)
        Me.BTAjuda2.Name = "BTAjuda2"
        Me.BTAjuda2.Size = New System.Drawing.Size(20, 23)
        Me.BTAjuda2.TabIndex = 6
        Me.BTAjuda2.UseVisualStyleBackColor = True
        '
        'BtAjuda1
        '
        Me.BtAjuda1.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BtAjuda1.Location = New System.Drawing.Point(597, 19)
        Me.BtAjuda1.Margin = New System.Windows.Forms.Padding(4)
        Me.BtAjuda1.Name = "BtAjuda1"
        Me.BtAjuda1.Size = New System.Drawing.Size(20, 23)
        Me.BtAjuda1.TabIndex = 3
        Me.BtAjuda1.UseVisualStyleBackColor = True
        '
        'TxtDescComp2
        '
        Me.TxtDescComp2.BackColor = System.Drawing.Color.White
        Me.TxtDescComp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescComp2.Location = New System.Drawing.Point(188, 56)
        Me.TxtDescComp2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDescComp2.MaxLength = maxCC
        Me.TxtDescComp2.Name = "TxtDescComp2"
        Me.TxtDescComp2.Size = New System.Drawing.Size(407, 21)
        Me.TxtDescComp2.TabIndex = 5
        '
        'TxtDescComp1
        '
        Me.TxtDescComp1.BackColor = System.Drawing.Color.White
        Me.TxtDescComp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescComp1.Location = New System.Drawing.Point(188, 20)
        Me.TxtDescComp1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDescComp1.MaxLength = maxCC
        Me.TxtDescComp1.Name = "TxtDescComp1"
        Me.TxtDescComp1.Size = New System.Drawing.Size(407, 21)
        Me.TxtDescComp1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 56)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "fins al compte"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 23)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Del compte"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox8)
        Me.GroupBox1.Controls.Add(Me.CBBalanc)
        Me.GroupBox1.Controls.Add(Me.CBBalancEncadenat)
        Me.GroupBox1.Controls.Add(Me.TxtCadena)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.BtAjudaBalanc)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TxtTitol)
        Me.GroupBox1.Controls.Add(Me.txtNom)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TxtPeu)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(625, 127)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.DataMin)
        Me.GroupBox8.Controls.Add(Me.Label11)
        Me.GroupBox8.Controls.Add(Me.LBLIdEmpresa)
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Controls.Add(Me.DataMax)
        Me.GroupBox8.Location = New System.Drawing.Point(463, 19)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(154, 85)
        Me.GroupBox8.TabIndex = 20
        Me.GroupBox8.TabStop = False
        '
        'DataMin
        '
        Me.DataMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataMin.Location = New System.Drawing.Point(42, 20)
        Me.DataMin.Name = "DataMin"
        Me.DataMin.Size = New System.Drawing.Size(99, 21)
        Me.DataMin.TabIndex = 16
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(24, 57)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "al"
        '
        'LBLIdEmpresa
        '
        Me.LBLIdEmpresa.AutoSize = True
        Me.LBLIdEmpresa.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsGral, "Balanc.IdEmpresa", True))
        Me.LBLIdEmpresa.Location = New System.Drawing.Point(39, 56)
        Me.LBLIdEmpresa.Name = "LBLIdEmpresa"
        Me.LBLIdEmpresa.Size = New System.Drawing.Size(0, 13)
        Me.LBLIdEmpresa.TabIndex = 15
        Me.LBLIdEmpresa.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Del"
        '
        'DataMax
        '
        Me.DataMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMax.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataMax.Location = New System.Drawing.Point(42, 53)
        Me.DataMax.Name = "DataMax"
        Me.DataMax.Size = New System.Drawing.Size(99, 21)
        Me.DataMax.TabIndex = 17
        '
        'CBBalanc
        '
        Me.CBBalanc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CBBalanc.DataSource = Me.DsGral.Balanc1
        Me.CBBalanc.DisplayMember = "Balanc"
        Me.CBBalanc.DropDownHeight = 186
        Me.CBBalanc.DropDownWidth = 185
        Me.CBBalanc.FormattingEnabled = True
        Me.CBBalanc.IntegralHeight = False
        Me.CBBalanc.Location = New System.Drawing.Point(136, 29)
        Me.CBBalanc.Name = "CBBalanc"
        Me.CBBalanc.Size = New System.Drawing.Size(218, 21)
        Me.CBBalanc.TabIndex = 3
        Me.CBBalanc.ValueMember = "id"
        '
        'CBBalancEncadenat
        '
        Me.CBBalancEncadenat.BackColor = System.Drawing.Color.White
        Me.CBBalancEncadenat.DataSource = Me.DatasetGral.Balanc
        Me.CBBalancEncadenat.DisplayMember = "Balanc"
        Me.CBBalancEncadenat.FormattingEnabled = True
        Me.CBBalancEncadenat.Location = New System.Drawing.Point(136, 83)
        Me.CBBalancEncadenat.Name = "CBBalancEncadenat"
        Me.CBBalancEncadenat.Size = New System.Drawing.Size(220, 21)
        Me.CBBalancEncadenat.TabIndex = 6
        Me.CBBalancEncadenat.ValueMember = "id"
        '
        'DatasetGral
        '
        Me.DatasetGral.DataSetName = "DatasetGral"
        Me.DatasetGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TxtCadena
        '
        Me.TxtCadena.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCadena.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsGral, "Balanc.Cadena", True))
        Me.TxtCadena.Location = New System.Drawing.Point(136, 83)
        Me.TxtCadena.MaxiLength = 0
        Me.TxtCadena.Name = "TxtCadena"
        Me.TxtCadena.setNumericDecimal = False
        Me.TxtCadena.setSenseSimbols = False
        Me.TxtCadena.Size = New System.Drawing.Size(218, 20)
        Me.TxtCadena.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 83)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 13)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Cadena"
        '
        'BtAjudaBalanc
        '
        Me.BtAjudaBalanc.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BtAjudaBalanc.Location = New System.Drawing.Point(361, 30)
        Me.BtAjudaBalanc.Margin = New System.Windows.Forms.Padding(4)
        Me.BtAjudaBalanc.Name = "BtAjudaBalanc"
        Me.BtAjudaBalanc.Size = New System.Drawing.Size(20, 20)
        Me.BtAjudaBalanc.TabIndex = 2
        Me.BtAjudaBalanc.UseVisualStyleBackColor = True
        Me.BtAjudaBalanc.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Títol del balanç"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Nom d'accés al balanç"
        '
        'TxtTitol
        '
        Me.TxtTitol.BackColor = System.Drawing.Color.White
        Me.TxtTitol.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTitol.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsGral, "Balanc.Titol", True))
        Me.TxtTitol.Location = New System.Drawing.Point(136, 57)
        Me.TxtTitol.MaxiLength = 30
        Me.TxtTitol.Name = "TxtTitol"
        Me.TxtTitol.setNumericDecimal = False
        Me.TxtTitol.setSenseSimbols = False
        Me.TxtTitol.Size = New System.Drawing.Size(218, 20)
        Me.TxtTitol.TabIndex = 4
        '
        'txtNom
        '
        Me.txtNom.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNom.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsGral, "Balanc.Balanc", True))
        Me.txtNom.Location = New System.Drawing.Point(136, 31)
        Me.txtNom.MaxiLength = 20
        Me.txtNom.Name = "txtNom"
        Me.txtNom.setNumericDecimal = False
        Me.txtNom.setSenseSimbols = False
        Me.txtNom.Size = New System.Drawing.Size(150, 20)
        Me.txtNom.TabIndex = 1
        Me.txtNom.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(495, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Peu del balanç"
        Me.Label5.Visible = False
        '
        'TxtPeu
        '
        Me.TxtPeu.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtPeu.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtPeu.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsGral, "Balanc.Peu", True))
        Me.TxtPeu.Location = New System.Drawing.Point(308, 83)
        Me.TxtPeu.MaxiLength = 30
        Me.TxtPeu.Name = "TxtPeu"
        Me.TxtPeu.ReadOnly = True
        Me.TxtPeu.setNumericDecimal = False
        Me.TxtPeu.setSenseSimbols = False
        Me.TxtPeu.Size = New System.Drawing.Size(218, 20)
        Me.TxtPeu.TabIndex = 5
        Me.TxtPeu.TabStop = False
        Me.TxtPeu.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Location = New System.Drawing.Point(274, 265)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(363, 365)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "PRESENTACIÓ"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.RdCumSalOb)
        Me.GroupBox5.Controls.Add(Me.RB_805a4)
        Me.GroupBox5.Controls.Add(Me.RB_805a2)
        Me.GroupBox5.Controls.Add(Me.RB_805a1)
        Me.GroupBox5.Controls.Add(Me.RB_805b2)
        Me.GroupBox5.Controls.Add(Me.RB_805b1)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.NumericUpDownCC)
        Me.GroupBox5.Controls.Add(Me.RB11)
        Me.GroupBox5.Controls.Add(Me.RB10)
        Me.GroupBox5.Controls.Add(Me.RBCentreCost)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.RB9)
        Me.GroupBox5.Controls.Add(Me.RBComparatiu)
        Me.GroupBox5.Controls.Add(Me.RBPressupost)
        Me.GroupBox5.Controls.Add(Me.RBEspecial)
        Me.GroupBox5.Controls.Add(Me.RdNomesSal)
        Me.GroupBox5.Controls.Add(Me.RdCumSal)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 107)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(346, 250)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Categoria de balanços"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(193, 37)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(151, 15)
        Me.Label19.TabIndex = 49
        Me.Label19.Text = "(Obertura / Cúmuls / Dèbit / Crèdit)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(89, 36)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(107, 15)
        Me.Label18.TabIndex = 48
        Me.Label18.Text = "(Cúmuls / Dèbit / Crèdit)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(8, 36)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(66, 15)
        Me.Label17.TabIndex = 47
        Me.Label17.Text = "(Dèbit / Crèdit)"
        '
        'RdCumSalOb
        '
        Me.RdCumSalOb.AutoSize = True
        Me.RdCumSalOb.BackColor = System.Drawing.Color.Transparent
        Me.RdCumSalOb.Location = New System.Drawing.Point(195, 21)
        Me.RdCumSalOb.Name = "RdCumSalOb"
        Me.RdCumSalOb.Size = New System.Drawing.Size(77, 17)
        Me.RdCumSalOb.TabIndex = 46
        Me.RdCumSalOb.Text = "Desglossat"
        Me.RdCumSalOb.UseVisualStyleBackColor = False
        '
        'RB_805a4
        '
        Me.RB_805a4.AutoSize = True
        Me.RB_805a4.Location = New System.Drawing.Point(167, 172)
        Me.RB_805a4.Name = "RB_805a4"
        Me.RB_805a4.Size = New System.Drawing.Size(136, 17)
        Me.RB_805a4.TabIndex = 45
        Me.RB_805a4.TabStop = True
        Me.RB_805a4.Text = "Fluixos Efectiu (805-A4)"
        Me.RB_805a4.UseVisualStyleBackColor = True
        Me.RB_805a4.Visible = False
        '
        'RB_805a2
        '
        Me.RB_805a2.AutoSize = True
        Me.RB_805a2.Location = New System.Drawing.Point(167, 151)
        Me.RB_805a2.Name = "RB_805a2"
        Me.RB_805a2.Size = New System.Drawing.Size(135, 17)
        Me.RB_805a2.TabIndex = 44
        Me.RB_805a2.TabStop = True
        Me.RB_805a2.Text = "Balanç normal (805-A2)"
        Me.RB_805a2.UseVisualStyleBackColor = True
        '
        'RB_805a1
        '
        Me.RB_805a1.AutoSize = True
        Me.RB_805a1.Location = New System.Drawing.Point(12, 151)
        Me.RB_805a1.Name = "RB_805a1"
        Me.RB_805a1.Size = New System.Drawing.Size(149, 17)
        Me.RB_805a1.TabIndex = 43
        Me.RB_805a1.TabStop = True
        Me.RB_805a1.Text = "Pèrdues i guanys (805-A1)"
        Me.RB_805a1.UseVisualStyleBackColor = True
        '
        'RB_805b2
        '
        Me.RB_805b2.AutoSize = True
        Me.RB_805b2.Location = New System.Drawing.Point(167, 102)
        Me.RB_805b2.Name = "RB_805b2"
        Me.RB_805b2.Size = New System.Drawing.Size(142, 17)
        Me.RB_805b2.TabIndex = 42
        Me.RB_805b2.TabStop = True
        Me.RB_805b2.Text = "Balanç abreujat (805-B2)"
        Me.RB_805b2.UseVisualStyleBackColor = True
        '
        'RB_805b1
        '
        Me.RB_805b1.AutoSize = True
        Me.RB_805b1.Location = New System.Drawing.Point(12, 102)
        Me.RB_805b1.Name = "RB_805b1"
        Me.RB_805b1.Size = New System.Drawing.Size(149, 17)
        Me.RB_805b1.TabIndex = 41
        Me.RB_805b1.TabStop = True
        Me.RB_805b1.Text = "Pèrdues i guanys (805-B1)"
        Me.RB_805b1.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(9, 207)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 13)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "Utilitats"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(6, 135)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 13)
        Me.Label15.TabIndex = 39
        Me.Label15.Text = "Govern normal"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(273, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(33, 13)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "Nivell"
        Me.Label14.Visible = False
        '
        'NumericUpDownCC
        '
        Me.NumericUpDownCC.Location = New System.Drawing.Point(307, 60)
        Me.NumericUpDownCC.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownCC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownCC.Name = "NumericUpDownCC"
        Me.NumericUpDownCC.Size = New System.Drawing.Size(33, 20)
        Me.NumericUpDownCC.TabIndex = 38
        Me.NumericUpDownCC.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownCC.Visible = False
        '
        'RB11
        '
        Me.RB11.AutoSize = True
        Me.RB11.BackColor = System.Drawing.Color.Transparent
        Me.RB11.Location = New System.Drawing.Point(12, 226)
        Me.RB11.Name = "RB11"
        Me.RB11.Size = New System.Drawing.Size(61, 17)
        Me.RB11.TabIndex = 37
        Me.RB11.Text = "Detallat"
        Me.RB11.UseVisualStyleBackColor = False
        '
        'RB10
        '
        Me.RB10.AutoSize = True
        Me.RB10.Location = New System.Drawing.Point(12, 172)
        Me.RB10.Name = "RB10"
        Me.RB10.Size = New System.Drawing.Size(129, 17)
        Me.RB10.TabIndex = 36
        Me.RB10.TabStop = True
        Me.RB10.Text = "Patrimoni net (805-A3)"
        Me.RB10.UseVisualStyleBackColor = True
        '
        'RBCentreCost
        '
        Me.RBCentreCost.AutoSize = True
        Me.RBCentreCost.Location = New System.Drawing.Point(195, 60)
        Me.RBCentreCost.Name = "RBCentreCost"
        Me.RBCentreCost.Size = New System.Drawing.Size(80, 17)
        Me.RBCentreCost.TabIndex = 6
        Me.RBCentreCost.Text = "Centre Cost"
        Me.RBCentreCost.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(7, 86)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 13)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "Govern abreujat"
        '
        'RB9
        '
        Me.RB9.AutoSize = True
        Me.RB9.BackColor = System.Drawing.Color.Transparent
        Me.RB9.Location = New System.Drawing.Point(95, 226)
        Me.RB9.Name = "RB9"
        Me.RB9.Size = New System.Drawing.Size(85, 17)
        Me.RB9.TabIndex = 10
        Me.RB9.Text = "Personalitzat"
        Me.RB9.UseVisualStyleBackColor = False
        '
        'RBComparatiu
        '
        Me.RBComparatiu.AutoSize = True
        Me.RBComparatiu.BackColor = System.Drawing.Color.Transparent
        Me.RBComparatiu.Location = New System.Drawing.Point(10, 60)
        Me.RBComparatiu.Name = "RBComparatiu"
        Me.RBComparatiu.Size = New System.Drawing.Size(78, 17)
        Me.RBComparatiu.TabIndex = 4
        Me.RBComparatiu.Text = "Comparatiu"
        Me.RBComparatiu.UseVisualStyleBackColor = False
        '
        'RBPressupost
        '
        Me.RBPressupost.AutoSize = True
        Me.RBPressupost.BackColor = System.Drawing.Color.Transparent
        Me.RBPressupost.Location = New System.Drawing.Point(91, 60)
        Me.RBPressupost.Name = "RBPressupost"
        Me.RBPressupost.Size = New System.Drawing.Size(77, 17)
        Me.RBPressupost.TabIndex = 3
        Me.RBPressupost.Text = "Pressupost"
        Me.RBPressupost.UseVisualStyleBackColor = False
        '
        'RBEspecial
        '
        Me.RBEspecial.AutoSize = True
        Me.RBEspecial.BackColor = System.Drawing.Color.Transparent
        Me.RBEspecial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBEspecial.Location = New System.Drawing.Point(255, 10)
        Me.RBEspecial.Name = "RBEspecial"
        Me.RBEspecial.Size = New System.Drawing.Size(85, 17)
        Me.RBEspecial.TabIndex = 5
        Me.RBEspecial.Text = "Personalitzat"
        Me.RBEspecial.UseVisualStyleBackColor = False
        Me.RBEspecial.Visible = False
        '
        'RdNomesSal
        '
        Me.RdNomesSal.AutoSize = True
        Me.RdNomesSal.BackColor = System.Drawing.Color.Transparent
        Me.RdNomesSal.Checked = True
        Me.RdNomesSal.Location = New System.Drawing.Point(10, 21)
        Me.RdNomesSal.Name = "RdNomesSal"
        Me.RdNomesSal.Size = New System.Drawing.Size(57, 17)
        Me.RdNomesSal.TabIndex = 1
        Me.RdNomesSal.TabStop = True
        Me.RdNomesSal.Text = "Saldos"
        Me.RdNomesSal.UseVisualStyleBackColor = False
        '
        'RdCumSal
        '
        Me.RdCumSal.AutoSize = True
        Me.RdCumSal.BackColor = System.Drawing.Color.Transparent
        Me.RdCumSal.Location = New System.Drawing.Point(91, 21)
        Me.RdCumSal.Name = "RdCumSal"
        Me.RdCumSal.Size = New System.Drawing.Size(59, 17)
        Me.RdCumSal.TabIndex = 2
        Me.RdCumSal.Text = "Cúmuls"
        Me.RdCumSal.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RdAmbdos)
        Me.GroupBox3.Controls.Add(Me.RdConsolidat)
        Me.GroupBox3.Controls.Add(Me.RdDiv)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 62)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(346, 42)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        '
        'RdAmbdos
        '
        Me.RdAmbdos.AutoSize = True
        Me.RdAmbdos.BackColor = System.Drawing.Color.Transparent
        Me.RdAmbdos.Location = New System.Drawing.Point(182, 18)
        Me.RdAmbdos.Name = "RdAmbdos"
        Me.RdAmbdos.Size = New System.Drawing.Size(63, 17)
        Me.RdAmbdos.TabIndex = 3
        Me.RdAmbdos.TabStop = True
        Me.RdAmbdos.Text = "Ambdos"
        Me.RdAmbdos.UseVisualStyleBackColor = False
        Me.RdAmbdos.Visible = False
        '
        'RdConsolidat
        '
        Me.RdConsolidat.AutoSize = True
        Me.RdConsolidat.BackColor = System.Drawing.Color.Transparent
        Me.RdConsolidat.Location = New System.Drawing.Point(104, 18)
        Me.RdConsolidat.Name = "RdConsolidat"
        Me.RdConsolidat.Size = New System.Drawing.Size(74, 17)
        Me.RdConsolidat.TabIndex = 2
        Me.RdConsolidat.TabStop = True
        Me.RdConsolidat.Text = "Consolidat"
        Me.RdConsolidat.UseVisualStyleBackColor = False
        '
        'RdDiv
        '
        Me.RdDiv.AutoSize = True
        Me.RdDiv.BackColor = System.Drawing.Color.Transparent
        Me.RdDiv.Location = New System.Drawing.Point(10, 18)
        Me.RdDiv.Name = "RdDiv"
        Me.RdDiv.Size = New System.Drawing.Size(73, 17)
        Me.RdDiv.TabIndex = 1
        Me.RdDiv.TabStop = True
        Me.RdDiv.Text = "En divises"
        Me.RdDiv.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RdTots)
        Me.GroupBox4.Controls.Add(Me.RdSal)
        Me.GroupBox4.Controls.Add(Me.RdMov)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(347, 42)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Comptes"
        '
        'RdTots
        '
        Me.RdTots.AutoSize = True
        Me.RdTots.BackColor = System.Drawing.Color.Transparent
        Me.RdTots.Location = New System.Drawing.Point(182, 20)
        Me.RdTots.Name = "RdTots"
        Me.RdTots.Size = New System.Drawing.Size(49, 17)
        Me.RdTots.TabIndex = 3
        Me.RdTots.Text = "Tots."
        Me.RdTots.UseVisualStyleBackColor = False
        '
        'RdSal
        '
        Me.RdSal.AutoSize = True
        Me.RdSal.BackColor = System.Drawing.Color.Transparent
        Me.RdSal.Location = New System.Drawing.Point(104, 20)
        Me.RdSal.Name = "RdSal"
        Me.RdSal.Size = New System.Drawing.Size(74, 17)
        Me.RdSal.TabIndex = 2
        Me.RdSal.Text = "Amb saldo"
        Me.RdSal.UseVisualStyleBackColor = False
        '
        'RdMov
        '
        Me.RdMov.AutoSize = True
        Me.RdMov.BackColor = System.Drawing.Color.Transparent
        Me.RdMov.Checked = True
        Me.RdMov.Location = New System.Drawing.Point(10, 20)
        Me.RdMov.Name = "RdMov"
        Me.RdMov.Size = New System.Drawing.Size(94, 17)
        Me.RdMov.TabIndex = 1
        Me.RdMov.TabStop = True
        Me.RdMov.Text = "Amb moviment"
        Me.RdMov.UseVisualStyleBackColor = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.cbSenseObertura)
        Me.GroupBox9.Controls.Add(Me.CBXSaltPagina)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 316)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(241, 42)
        Me.GroupBox9.TabIndex = 8
        Me.GroupBox9.TabStop = False
        '
        'cbSenseObertura
        '
        Me.cbSenseObertura.AutoSize = True
        Me.cbSenseObertura.Location = New System.Drawing.Point(115, 16)
        Me.cbSenseObertura.Name = "cbSenseObertura"
        Me.cbSenseObertura.Size = New System.Drawing.Size(98, 17)
        Me.cbSenseObertura.TabIndex = 1
        Me.cbSenseObertura.Text = "Sense obertura"
        Me.cbSenseObertura.UseVisualStyleBackColor = True
        '
        'CBXSaltPagina
        '
        Me.CBXSaltPagina.AutoSize = True
        Me.CBXSaltPagina.BackColor = System.Drawing.Color.Transparent
        Me.CBXSaltPagina.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsGral, "Balanc.SaltPagina", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CBXSaltPagina.Location = New System.Drawing.Point(10, 16)
        Me.CBXSaltPagina.Name = "CBXSaltPagina"
        Me.CBXSaltPagina.Size = New System.Drawing.Size(94, 17)
        Me.CBXSaltPagina.TabIndex = 0
        Me.CBXSaltPagina.Text = "Salt de pàgina"
        Me.CBXSaltPagina.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RDAlfabetic)
        Me.GroupBox6.Controls.Add(Me.RdNumeric)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 268)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(241, 42)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Ordenació"
        Me.GroupBox6.Visible = False
        '
        'RDAlfabetic
        '
        Me.RDAlfabetic.AutoSize = True
        Me.RDAlfabetic.BackColor = System.Drawing.Color.Transparent
        Me.RDAlfabetic.Enabled = False
        Me.RDAlfabetic.Location = New System.Drawing.Point(104, 18)
        Me.RDAlfabetic.Name = "RDAlfabetic"
        Me.RDAlfabetic.Size = New System.Drawing.Size(66, 17)
        Me.RDAlfabetic.TabIndex = 2
        Me.RDAlfabetic.Text = "Alfabètic"
        Me.RDAlfabetic.UseVisualStyleBackColor = False
        Me.RDAlfabetic.Visible = False
        '
        'RdNumeric
        '
        Me.RdNumeric.AutoSize = True
        Me.RdNumeric.BackColor = System.Drawing.Color.Transparent
        Me.RdNumeric.Checked = True
        Me.RdNumeric.Enabled = False
        Me.RdNumeric.Location = New System.Drawing.Point(7, 18)
        Me.RdNumeric.Name = "RdNumeric"
        Me.RdNumeric.Size = New System.Drawing.Size(64, 17)
        Me.RdNumeric.TabIndex = 1
        Me.RdNumeric.TabStop = True
        Me.RdNumeric.Text = "Numèric"
        Me.RdNumeric.UseVisualStyleBackColor = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.GroupBox9)
        Me.GroupBox7.Controls.Add(Me.chkNivellSuperior)
        Me.GroupBox7.Controls.Add(Me.nudNivell)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.LCCost)
        Me.GroupBox7.Controls.Add(Me.GroupBox6)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.CbCentreCost)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Controls.Add(Me.txtMascara)
        Me.GroupBox7.Controls.Add(Me.txtDesignacio)
        Me.GroupBox7.Controls.Add(Me.TxtConcepte)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 264)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(253, 366)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "FILTRE"
        '
        'chkNivellSuperior
        '
        Me.chkNivellSuperior.AutoSize = True
        Me.chkNivellSuperior.Checked = True
        Me.chkNivellSuperior.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNivellSuperior.Location = New System.Drawing.Point(142, 38)
        Me.chkNivellSuperior.Name = "chkNivellSuperior"
        Me.chkNivellSuperior.Size = New System.Drawing.Size(92, 17)
        Me.chkNivellSuperior.TabIndex = 36
        Me.chkNivellSuperior.Text = "Nivell superior"
        Me.chkNivellSuperior.UseVisualStyleBackColor = True
        '
        'nudNivell
        '
        Me.nudNivell.Location = New System.Drawing.Point(97, 38)
        Me.nudNivell.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.nudNivell.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudNivell.Name = "nudNivell"
        Me.nudNivell.Size = New System.Drawing.Size(33, 20)
        Me.nudNivell.TabIndex = 35
        Me.nudNivell.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(97, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 13)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "Nivell"
        '
        'LCCost
        '
        Me.LCCost.AutoSize = True
        Me.LCCost.Location = New System.Drawing.Point(13, 172)
        Me.LCCost.Name = "LCCost"
        Me.LCCost.Size = New System.Drawing.Size(76, 13)
        Me.LCCost.TabIndex = 33
        Me.LCCost.Text = "Centre de cost"
        Me.LCCost.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(13, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Mascara"
        '
        'CbCentreCost
        '
        Me.CbCentreCost.BackColor = System.Drawing.Color.White
        Me.CbCentreCost.DataSource = Me.DsGral.CentreCostos
        Me.CbCentreCost.DisplayMember = "Designacio"
        Me.CbCentreCost.FormattingEnabled = True
        Me.CbCentreCost.Location = New System.Drawing.Point(16, 188)
        Me.CbCentreCost.Name = "CbCentreCost"
        Me.CbCentreCost.Size = New System.Drawing.Size(139, 21)
        Me.CbCentreCost.TabIndex = 4
        Me.CbCentreCost.ValueMember = "Codi"
        Me.CbCentreCost.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Designació compte"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 122)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Concepte"
        '
        'txtMascara
        '
        Me.txtMascara.BackColor = System.Drawing.Color.White
        Me.txtMascara.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMascara.Location = New System.Drawing.Point(16, 38)
        Me.txtMascara.MaxiLength = 8
        Me.txtMascara.Name = "txtMascara"
        Me.txtMascara.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMascara.setNumericDecimal = False
        Me.txtMascara.setSenseSimbols = False
        Me.txtMascara.Size = New System.Drawing.Size(64, 20)
        Me.txtMascara.TabIndex = 1
        '
        'txtDesignacio
        '
        Me.txtDesignacio.BackColor = System.Drawing.Color.White
        Me.txtDesignacio.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDesignacio.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsGral, "Balanc.Concepte", True))
        Me.txtDesignacio.Location = New System.Drawing.Point(16, 88)
        Me.txtDesignacio.MaxiLength = 30
        Me.txtDesignacio.Name = "txtDesignacio"
        Me.txtDesignacio.setNumericDecimal = False
        Me.txtDesignacio.setSenseSimbols = False
        Me.txtDesignacio.Size = New System.Drawing.Size(218, 20)
        Me.txtDesignacio.TabIndex = 2
        '
        'TxtConcepte
        '
        Me.TxtConcepte.BackColor = System.Drawing.Color.White
        Me.TxtConcepte.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtConcepte.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsGral, "Balanc.Designacio", True))
        Me.TxtConcepte.Location = New System.Drawing.Point(16, 138)
        Me.TxtConcepte.MaxiLength = 30
        Me.TxtConcepte.Name = "TxtConcepte"
        Me.TxtConcepte.setNumericDecimal = False
        Me.TxtConcepte.setSenseSimbols = False
        Me.TxtConcepte.Size = New System.Drawing.Size(218, 20)
        Me.TxtConcepte.TabIndex = 3
        '
        'BTGuardar
        '
        Me.BTGuardar.Image = My.Resources.Resources.Diskette
        Me.BTGuardar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTGuardar.Location = New System.Drawing.Point(12, 708)
        Me.BTGuardar.Name = "BTGuardar"
        Me.BTGuardar.Size = New System.Drawing.Size(10, 10)
        Me.BTGuardar.TabIndex = 28
        Me.BTGuardar.Text = "Guardar"
        Me.BTGuardar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTGuardar.UseVisualStyleBackColor = True
        Me.BTGuardar.Visible = False
        '
        'BtExportar
        '
        Me.BtExportar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtExportar.Image = My.Resources.Resources.exp_16
        Me.BtExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtExportar.Location = New System.Drawing.Point(338, 637)
        Me.BtExportar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtExportar.Name = "BtExportar"
        Me.BtExportar.Size = New System.Drawing.Size(100, 26)
        Me.BtExportar.TabIndex = 12
        Me.BtExportar.Text = "&Exportar"
        Me.BtExportar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtExportar.UseVisualStyleBackColor = True
        '
        'BtImprimir
        '
        Me.BtImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtImprimir.Image = My.Resources.Resources.Impressora
        Me.BtImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtImprimir.Location = New System.Drawing.Point(230, 637)
        Me.BtImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(100, 26)
        Me.BtImprimir.TabIndex = 11
        Me.BtImprimir.Text = "&Imprimir"
        Me.BtImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtImprimir.UseVisualStyleBackColor = True
        '
        'BtVisualitzar
        '
        Me.BtVisualitzar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.BtVisualitzar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtVisualitzar.Location = New System.Drawing.Point(122, 637)
        Me.BtVisualitzar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtVisualitzar.Name = "BtVisualitzar"
        Me.BtVisualitzar.Size = New System.Drawing.Size(100, 26)
        Me.BtVisualitzar.TabIndex = 10
        Me.BtVisualitzar.Text = "&Visualitzar"
        Me.BtVisualitzar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtVisualitzar.UseVisualStyleBackColor = True
        '
        'TXTCodiCCost
        '
        Me.TXTCodiCCost.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsGral, "Balanc.CentreCost", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TXTCodiCCost.Location = New System.Drawing.Point(144, 530)
        Me.TXTCodiCCost.Name = "TXTCodiCCost"
        Me.TXTCodiCCost.Size = New System.Drawing.Size(100, 20)
        Me.TXTCodiCCost.TabIndex = 32
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowSomePages = True
        Me.PrintDialog.UseEXDialog = True
        '
        'pWait
        '
        Me.pWait.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pWait.Controls.Add(Me.lEspera)
        Me.pWait.Controls.Add(Me.ImgRellotge)
        Me.pWait.Location = New System.Drawing.Point(180, 161)
        Me.pWait.Name = "pWait"
        Me.pWait.Size = New System.Drawing.Size(213, 105)
        Me.pWait.TabIndex = 34
        Me.pWait.Visible = False
        '
        'lEspera
        '
        Me.lEspera.AutoSize = True
        Me.lEspera.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lEspera.Location = New System.Drawing.Point(10, 74)
        Me.lEspera.Name = "lEspera"
        Me.lEspera.Size = New System.Drawing.Size(197, 13)
        Me.lEspera.TabIndex = 9
        Me.lEspera.Text = "Treballant. Un moment si us plau."
        '
        'ImgRellotge
        '
        Me.ImgRellotge.Image = My.Resources.Resources.Hglass
        Me.ImgRellotge.Location = New System.Drawing.Point(72, 7)
        Me.ImgRellotge.Name = "ImgRellotge"
        Me.ImgRellotge.Size = New System.Drawing.Size(77, 57)
        Me.ImgRellotge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgRellotge.TabIndex = 8
        Me.ImgRellotge.TabStop = False
        '
        'DsExportExcel
        '
        Me.DsExportExcel.DataSetName = "dsExportExcel"
        Me.DsExportExcel.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BtGenerarXML
        '
        Me.BtGenerarXML.Enabled = False
        Me.BtGenerarXML.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtGenerarXML.Image = My.Resources.Resources.exp_16
        Me.BtGenerarXML.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtGenerarXML.Location = New System.Drawing.Point(446, 637)
        Me.BtGenerarXML.Margin = New System.Windows.Forms.Padding(4)
        Me.BtGenerarXML.Name = "BtGenerarXML"
        Me.BtGenerarXML.Size = New System.Drawing.Size(113, 26)
        Me.BtGenerarXML.TabIndex = 35
        Me.BtGenerarXML.Text = "&Generar XML"
        Me.BtGenerarXML.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtGenerarXML.UseVisualStyleBackColor = True
        '
        'ExecucioBalanc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(662, 671)
        Me.Controls.Add(Me.BtGenerarXML)
        Me.Controls.Add(Me.pWait)
        Me.Controls.Add(Me.BtExportar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtVisualitzar)
        Me.Controls.Add(Me.GBComptes)
        Me.Controls.Add(Me.BTGuardar)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.TXTCodiCCost)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "ExecucioBalanc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Execució de Balanços"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GBComptes.ResumeLayout(False)
        Me.GBComptes.PerformLayout()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.DatasetGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.NumericUpDownCC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.nudNivell, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pWait.ResumeLayout(False)
        Me.pWait.PerformLayout()
        CType(Me.ImgRellotge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsExportExcel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
