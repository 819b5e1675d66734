<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MantenimentVenciments
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MantenimentVenciments))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TBTNou = New System.Windows.Forms.ToolStripButton()
        Me.TBTGuardar = New System.Windows.Forms.ToolStripButton()
        Me.TbtBorrarVenciment = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TBTVisualitzar = New System.Windows.Forms.ToolStripButton()
        Me.TBTImprimir = New System.Windows.Forms.ToolStripButton()
        Me.TBTExportar = New System.Windows.Forms.ToolStripButton()
        Me.BTRefAjuda = New System.Windows.Forms.ToolStripButton()
        Me.TBTCalculadora = New System.Windows.Forms.ToolStripButton()
        Me.TxtClau = New ControlsNetHermes.G2MaskedTextBox()
        Me.DataVenciment = New System.Windows.Forms.DateTimePicker()
        Me.TxtDescCompte = New ControlsNetHermes.G2MaskedTextBox()
        Me.TxtCompte = New ControlsNetHermes.G2MaskedTextBox()
        Me.TxtConcepte = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lmoneda = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtAjCompte = New System.Windows.Forms.Button()
        Me.BtAjConceptes = New System.Windows.Forms.Button()
        Me.TxtDebit = New G2NETControls.G2TextBox()
        Me.TxtCredit = New G2NETControls.G2TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CbXec = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BtExportar = New System.Windows.Forms.Button()
        Me.BtImprimir = New System.Windows.Forms.Button()
        Me.BtVisualitzar = New System.Windows.Forms.Button()
        Me.BtGuardar = New System.Windows.Forms.Button()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.DGVisor = New System.Windows.Forms.DataGridView()
        Me.XecDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.XecEme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OperacioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClauDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConcepteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompteDGV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescCompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DadesCompte = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.FPInfo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DebitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CreditDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DivisaColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ApuntDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdEmpresaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FormaPagament = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DsGral = New Venciments.DsGeneral()
        Me.CbDivises = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rbPagatSi = New System.Windows.Forms.RadioButton()
        Me.rbPagatNo = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnGuardarFiltres = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rbFpAltres = New System.Windows.Forms.RadioButton()
        Me.rbFpEfecte = New System.Windows.Forms.RadioButton()
        Me.rbFpTestr = New System.Windows.Forms.RadioButton()
        Me.rbFpTand = New System.Windows.Forms.RadioButton()
        Me.rbFpXec = New System.Windows.Forms.RadioButton()
        Me.rbFpTots = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rbAmbdos = New System.Windows.Forms.RadioButton()
        Me.rbDebit = New System.Windows.Forms.RadioButton()
        Me.rbCredit = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RbPendent = New System.Windows.Forms.RadioButton()
        Me.RbEmes = New System.Windows.Forms.RadioButton()
        Me.RbTots = New System.Windows.Forms.RadioButton()
        Me.bEsborraTotsVenciments = New System.Windows.Forms.Button()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DGVisor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTNou, Me.TBTGuardar, Me.TbtBorrarVenciment, Me.ToolStripSeparator1, Me.TBTVisualitzar, Me.TBTImprimir, Me.TBTExportar, Me.BTRefAjuda, Me.TBTCalculadora})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 25)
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
        Me.TBTNou.ToolTipText = "Nou venciment"
        '
        'TBTGuardar
        '
        Me.TBTGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTGuardar.Image = My.Resources.Resources.Diskette
        Me.TBTGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTGuardar.Name = "TBTGuardar"
        Me.TBTGuardar.Size = New System.Drawing.Size(23, 22)
        Me.TBTGuardar.Text = "ToolStripButton2"
        Me.TBTGuardar.ToolTipText = "Guardar venciment"
        '
        'TbtBorrarVenciment
        '
        Me.TbtBorrarVenciment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtBorrarVenciment.Image = My.Resources.Resources.Paperera
        Me.TbtBorrarVenciment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbtBorrarVenciment.Name = "TbtBorrarVenciment"
        Me.TbtBorrarVenciment.Size = New System.Drawing.Size(23, 22)
        Me.TbtBorrarVenciment.Text = "ToolStripButton1"
        Me.TbtBorrarVenciment.ToolTipText = "Eliminar venciment"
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
        Me.TBTVisualitzar.ToolTipText = "Visualitzar venciments"
        '
        'TBTImprimir
        '
        Me.TBTImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTImprimir.Image = My.Resources.Resources.Impressora
        Me.TBTImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTImprimir.Name = "TBTImprimir"
        Me.TBTImprimir.Size = New System.Drawing.Size(23, 22)
        Me.TBTImprimir.ToolTipText = "Imprimir venciments"
        '
        'TBTExportar
        '
        Me.TBTExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTExportar.Image = My.Resources.Resources.exp_16
        Me.TBTExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTExportar.Name = "TBTExportar"
        Me.TBTExportar.Size = New System.Drawing.Size(23, 22)
        Me.TBTExportar.Text = "Exportar venciments"
        '
        'BTRefAjuda
        '
        Me.BTRefAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BTRefAjuda.Image = My.Resources.Resources.Interrogant2_32x32
        Me.BTRefAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTRefAjuda.Name = "BTRefAjuda"
        Me.BTRefAjuda.Size = New System.Drawing.Size(23, 22)
        Me.BTRefAjuda.Text = "ToolStripButton1"
        Me.BTRefAjuda.ToolTipText = "Ajuda manteniment venciments"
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
        'TxtClau
        '
        Me.TxtClau.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtClau.Location = New System.Drawing.Point(64, 45)
        Me.TxtClau.MaxiLength = 3
        Me.TxtClau.Name = "TxtClau"
        Me.TxtClau.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtClau.setNumericDecimal = False
        Me.TxtClau.setSenseSimbols = False
        Me.TxtClau.Size = New System.Drawing.Size(39, 20)
        Me.TxtClau.TabIndex = 4
        '
        'DataVenciment
        '
        Me.DataVenciment.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataVenciment.CalendarTitleForeColor = System.Drawing.SystemColors.ControlText
        Me.DataVenciment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataVenciment.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataVenciment.Location = New System.Drawing.Point(208, 69)
        Me.DataVenciment.Name = "DataVenciment"
        Me.DataVenciment.Size = New System.Drawing.Size(96, 21)
        Me.DataVenciment.TabIndex = 8
        '
        'TxtDescCompte
        '
        Me.TxtDescCompte.BackColor = System.Drawing.Color.White
        Me.TxtDescCompte.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtDescCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescCompte.Location = New System.Drawing.Point(150, 19)
        Me.TxtDescCompte.MaxiLength = 50
        Me.TxtDescCompte.Name = "TxtDescCompte"
        Me.TxtDescCompte.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtDescCompte.setNumericDecimal = False
        Me.TxtDescCompte.setSenseSimbols = False
        Me.TxtDescCompte.Size = New System.Drawing.Size(378, 21)
        Me.TxtDescCompte.TabIndex = 2
        '
        'TxtCompte
        '
        Me.TxtCompte.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompte.Location = New System.Drawing.Point(64, 19)
        Me.TxtCompte.MaxiLength = 8
        Me.TxtCompte.Name = "TxtCompte"
        Me.TxtCompte.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCompte.setNumericDecimal = True
        Me.TxtCompte.setSenseSimbols = False
        Me.TxtCompte.Size = New System.Drawing.Size(80, 21)
        Me.TxtCompte.TabIndex = 1
        '
        'TxtConcepte
        '
        Me.TxtConcepte.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtConcepte.Location = New System.Drawing.Point(149, 45)
        Me.TxtConcepte.MaxiLength = 50
        Me.TxtConcepte.Name = "TxtConcepte"
        Me.TxtConcepte.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtConcepte.setNumericDecimal = False
        Me.TxtConcepte.setSenseSimbols = False
        Me.TxtConcepte.Size = New System.Drawing.Size(334, 20)
        Me.TxtConcepte.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Compte"
        '
        'Lmoneda
        '
        Me.Lmoneda.AutoSize = True
        Me.Lmoneda.Location = New System.Drawing.Point(5, 73)
        Me.Lmoneda.Name = "Lmoneda"
        Me.Lmoneda.Size = New System.Drawing.Size(46, 13)
        Me.Lmoneda.TabIndex = 9
        Me.Lmoneda.Text = "Moneda"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(145, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Venciment"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Concepte"
        '
        'BtAjCompte
        '
        Me.BtAjCompte.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BtAjCompte.Location = New System.Drawing.Point(534, 19)
        Me.BtAjCompte.Name = "BtAjCompte"
        Me.BtAjCompte.Size = New System.Drawing.Size(20, 20)
        Me.BtAjCompte.TabIndex = 3
        Me.BtAjCompte.UseVisualStyleBackColor = True
        '
        'BtAjConceptes
        '
        Me.BtAjConceptes.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BtAjConceptes.Location = New System.Drawing.Point(489, 45)
        Me.BtAjConceptes.Name = "BtAjConceptes"
        Me.BtAjConceptes.Size = New System.Drawing.Size(20, 20)
        Me.BtAjConceptes.TabIndex = 6
        Me.BtAjConceptes.UseVisualStyleBackColor = True
        '
        'TxtDebit
        '
        Me.TxtDebit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtDebit.G2FiltraTecla = False
        Me.TxtDebit.G2Numeric = False
        Me.TxtDebit.G2NumeroDecimals = -1
        Me.TxtDebit.Location = New System.Drawing.Point(355, 69)
        Me.TxtDebit.MaxLength = 15
        Me.TxtDebit.Name = "TxtDebit"
        Me.TxtDebit.Size = New System.Drawing.Size(100, 21)
        Me.TxtDebit.TabIndex = 9
        Me.TxtDebit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCredit
        '
        Me.TxtCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCredit.G2FiltraTecla = False
        Me.TxtCredit.G2Numeric = False
        Me.TxtCredit.G2NumeroDecimals = -1
        Me.TxtCredit.Location = New System.Drawing.Point(501, 69)
        Me.TxtCredit.MaxLength = 15
        Me.TxtCredit.Name = "TxtCredit"
        Me.TxtCredit.Size = New System.Drawing.Size(100, 21)
        Me.TxtCredit.TabIndex = 10
        Me.TxtCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(461, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Crèdit"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(310, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Dèbit"
        '
        'CbXec
        '
        Me.CbXec.FormattingEnabled = True
        Me.CbXec.Items.AddRange(New Object() {"Si", "No", "Emes"})
        Me.CbXec.Location = New System.Drawing.Point(427, 89)
        Me.CbXec.Name = "CbXec"
        Me.CbXec.Size = New System.Drawing.Size(66, 21)
        Me.CbXec.TabIndex = 15
        Me.CbXec.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(395, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Xec"
        Me.Label7.Visible = False
        '
        'BtExportar
        '
        Me.BtExportar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtExportar.Image = My.Resources.Resources.exp_16
        Me.BtExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtExportar.Location = New System.Drawing.Point(916, 460)
        Me.BtExportar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtExportar.Name = "BtExportar"
        Me.BtExportar.Size = New System.Drawing.Size(88, 26)
        Me.BtExportar.TabIndex = 18
        Me.BtExportar.Text = "&Exportar"
        Me.BtExportar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtExportar.UseVisualStyleBackColor = True
        '
        'BtImprimir
        '
        Me.BtImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtImprimir.Image = My.Resources.Resources.Impressora
        Me.BtImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtImprimir.Location = New System.Drawing.Point(822, 460)
        Me.BtImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(88, 26)
        Me.BtImprimir.TabIndex = 17
        Me.BtImprimir.Text = "&Imprimir"
        Me.BtImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtImprimir.UseVisualStyleBackColor = True
        '
        'BtVisualitzar
        '
        Me.BtVisualitzar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.BtVisualitzar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtVisualitzar.Location = New System.Drawing.Point(726, 460)
        Me.BtVisualitzar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtVisualitzar.Name = "BtVisualitzar"
        Me.BtVisualitzar.Size = New System.Drawing.Size(88, 26)
        Me.BtVisualitzar.TabIndex = 16
        Me.BtVisualitzar.Text = "&Visualitzar"
        Me.BtVisualitzar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtVisualitzar.UseVisualStyleBackColor = True
        '
        'BtGuardar
        '
        Me.BtGuardar.Image = My.Resources.Resources.Diskette
        Me.BtGuardar.Location = New System.Drawing.Point(580, 93)
        Me.BtGuardar.Name = "BtGuardar"
        Me.BtGuardar.Size = New System.Drawing.Size(21, 21)
        Me.BtGuardar.TabIndex = 13
        Me.BtGuardar.UseVisualStyleBackColor = True
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowSomePages = True
        Me.PrintDialog.UseEXDialog = True
        '
        'DGVisor
        '
        Me.DGVisor.AllowUserToAddRows = False
        Me.DGVisor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVisor.AutoGenerateColumns = False
        Me.DGVisor.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVisor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVisor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.XecDataGridViewTextBoxColumn, Me.XecEme, Me.OperacioDataGridViewTextBoxColumn, Me.ClauDataGridViewTextBoxColumn, Me.ConcepteDataGridViewTextBoxColumn, Me.CompteDGV, Me.DescCompteDataGridViewTextBoxColumn, Me.DadesCompte, Me.FPInfo, Me.DataDataGridViewTextBoxColumn, Me.DebitDataGridViewTextBoxColumn, Me.CreditDataGridViewTextBoxColumn, Me.DivisaColumn, Me.Id, Me.ApuntDataGridViewTextBoxColumn, Me.ImportDataGridViewTextBoxColumn, Me.IdEmpresaDataGridViewTextBoxColumn, Me.FormaPagament})
        Me.DGVisor.DataMember = "Venciments"
        Me.DGVisor.DataSource = Me.DsGral
        Me.DGVisor.Location = New System.Drawing.Point(7, 154)
        Me.DGVisor.MultiSelect = False
        Me.DGVisor.Name = "DGVisor"
        Me.DGVisor.Size = New System.Drawing.Size(997, 299)
        Me.DGVisor.TabIndex = 14
        '
        'XecDataGridViewTextBoxColumn
        '
        Me.XecDataGridViewTextBoxColumn.DataPropertyName = "Xec"
        Me.XecDataGridViewTextBoxColumn.HeaderText = "Xec"
        Me.XecDataGridViewTextBoxColumn.Name = "XecDataGridViewTextBoxColumn"
        Me.XecDataGridViewTextBoxColumn.Visible = False
        '
        'XecEme
        '
        Me.XecEme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.XecEme.FillWeight = 46.08467!
        Me.XecEme.HeaderText = "Emès"
        Me.XecEme.Name = "XecEme"
        Me.XecEme.ReadOnly = True
        Me.XecEme.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.XecEme.Width = 40
        '
        'OperacioDataGridViewTextBoxColumn
        '
        Me.OperacioDataGridViewTextBoxColumn.DataPropertyName = "Operacio"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OperacioDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.OperacioDataGridViewTextBoxColumn.FillWeight = 57.56497!
        Me.OperacioDataGridViewTextBoxColumn.HeaderText = "Operació"
        Me.OperacioDataGridViewTextBoxColumn.Name = "OperacioDataGridViewTextBoxColumn"
        Me.OperacioDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ClauDataGridViewTextBoxColumn
        '
        Me.ClauDataGridViewTextBoxColumn.DataPropertyName = "Clau"
        Me.ClauDataGridViewTextBoxColumn.FillWeight = 34.53899!
        Me.ClauDataGridViewTextBoxColumn.HeaderText = "Clau"
        Me.ClauDataGridViewTextBoxColumn.Name = "ClauDataGridViewTextBoxColumn"
        '
        'ConcepteDataGridViewTextBoxColumn
        '
        Me.ConcepteDataGridViewTextBoxColumn.DataPropertyName = "Concepte"
        Me.ConcepteDataGridViewTextBoxColumn.FillWeight = 230.2598!
        Me.ConcepteDataGridViewTextBoxColumn.HeaderText = "Concepte"
        Me.ConcepteDataGridViewTextBoxColumn.Name = "ConcepteDataGridViewTextBoxColumn"
        '
        'CompteDGV
        '
        Me.CompteDGV.DataPropertyName = "compte"
        Me.CompteDGV.FillWeight = 74.83447!
        Me.CompteDGV.HeaderText = "Compte"
        Me.CompteDGV.Name = "CompteDGV"
        '
        'DescCompteDataGridViewTextBoxColumn
        '
        Me.DescCompteDataGridViewTextBoxColumn.DataPropertyName = "DescCompte"
        Me.DescCompteDataGridViewTextBoxColumn.FillWeight = 138.156!
        Me.DescCompteDataGridViewTextBoxColumn.HeaderText = "Descripció"
        Me.DescCompteDataGridViewTextBoxColumn.Name = "DescCompteDataGridViewTextBoxColumn"
        '
        'DadesCompte
        '
        Me.DadesCompte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DadesCompte.HeaderText = "Dades"
        Me.DadesCompte.Name = "DadesCompte"
        Me.DadesCompte.Width = 44
        '
        'FPInfo
        '
        Me.FPInfo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.FPInfo.FillWeight = 21.33475!
        Me.FPInfo.HeaderText = "FP"
        Me.FPInfo.Name = "FPInfo"
        Me.FPInfo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.FPInfo.Width = 22
        '
        'DataDataGridViewTextBoxColumn
        '
        Me.DataDataGridViewTextBoxColumn.DataPropertyName = "Data"
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataDataGridViewTextBoxColumn.FillWeight = 74.83447!
        Me.DataDataGridViewTextBoxColumn.HeaderText = "Venciment"
        Me.DataDataGridViewTextBoxColumn.Name = "DataDataGridViewTextBoxColumn"
        '
        'DebitDataGridViewTextBoxColumn
        '
        Me.DebitDataGridViewTextBoxColumn.DataPropertyName = "Debit"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DebitDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.DebitDataGridViewTextBoxColumn.FillWeight = 115.1299!
        Me.DebitDataGridViewTextBoxColumn.HeaderText = "Dèbit"
        Me.DebitDataGridViewTextBoxColumn.Name = "DebitDataGridViewTextBoxColumn"
        '
        'CreditDataGridViewTextBoxColumn
        '
        Me.CreditDataGridViewTextBoxColumn.DataPropertyName = "Credit"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.CreditDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.CreditDataGridViewTextBoxColumn.FillWeight = 115.1299!
        Me.CreditDataGridViewTextBoxColumn.HeaderText = "Crèdit"
        Me.CreditDataGridViewTextBoxColumn.Name = "CreditDataGridViewTextBoxColumn"
        '
        'DivisaColumn
        '
        Me.DivisaColumn.DataPropertyName = "Divisa"
        Me.DivisaColumn.FillWeight = 20.0!
        Me.DivisaColumn.HeaderText = "Mon"
        Me.DivisaColumn.MaxInputLength = 3
        Me.DivisaColumn.Name = "DivisaColumn"
        Me.DivisaColumn.ToolTipText = "Moneda"
        Me.DivisaColumn.Visible = False
        '
        'Id
        '
        Me.Id.DataPropertyName = "id"
        Me.Id.HeaderText = "id"
        Me.Id.Name = "Id"
        Me.Id.Visible = False
        '
        'ApuntDataGridViewTextBoxColumn
        '
        Me.ApuntDataGridViewTextBoxColumn.DataPropertyName = "Apunt"
        Me.ApuntDataGridViewTextBoxColumn.HeaderText = "Apunt"
        Me.ApuntDataGridViewTextBoxColumn.Name = "ApuntDataGridViewTextBoxColumn"
        Me.ApuntDataGridViewTextBoxColumn.Visible = False
        '
        'ImportDataGridViewTextBoxColumn
        '
        Me.ImportDataGridViewTextBoxColumn.DataPropertyName = "Import"
        Me.ImportDataGridViewTextBoxColumn.HeaderText = "Import"
        Me.ImportDataGridViewTextBoxColumn.Name = "ImportDataGridViewTextBoxColumn"
        Me.ImportDataGridViewTextBoxColumn.Visible = False
        '
        'IdEmpresaDataGridViewTextBoxColumn
        '
        Me.IdEmpresaDataGridViewTextBoxColumn.DataPropertyName = "IdEmpresa"
        Me.IdEmpresaDataGridViewTextBoxColumn.HeaderText = "IdEmpresa"
        Me.IdEmpresaDataGridViewTextBoxColumn.Name = "IdEmpresaDataGridViewTextBoxColumn"
        Me.IdEmpresaDataGridViewTextBoxColumn.Visible = False
        '
        'FormaPagament
        '
        Me.FormaPagament.DataPropertyName = "FormaPagament"
        Me.FormaPagament.HeaderText = "FormaPagament"
        Me.FormaPagament.Name = "FormaPagament"
        Me.FormaPagament.Visible = False
        '
        'DsGral
        '
        Me.DsGral.DataSetName = "DsGeneral"
        Me.DsGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CbDivises
        '
        Me.CbDivises.BackColor = System.Drawing.Color.White
        Me.CbDivises.DataSource = Me.DsGral.Divises
        Me.CbDivises.DisplayMember = "NomMoneda"
        Me.CbDivises.FormattingEnabled = True
        Me.CbDivises.Location = New System.Drawing.Point(64, 70)
        Me.CbDivises.Name = "CbDivises"
        Me.CbDivises.Size = New System.Drawing.Size(74, 21)
        Me.CbDivises.TabIndex = 7
        Me.CbDivises.ValueMember = "id"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Emès"
        '
        'rbPagatSi
        '
        Me.rbPagatSi.AutoSize = True
        Me.rbPagatSi.Location = New System.Drawing.Point(66, 95)
        Me.rbPagatSi.Name = "rbPagatSi"
        Me.rbPagatSi.Size = New System.Drawing.Size(34, 17)
        Me.rbPagatSi.TabIndex = 11
        Me.rbPagatSi.Text = "Si"
        Me.rbPagatSi.UseVisualStyleBackColor = True
        '
        'rbPagatNo
        '
        Me.rbPagatNo.AutoSize = True
        Me.rbPagatNo.Checked = True
        Me.rbPagatNo.Location = New System.Drawing.Point(99, 95)
        Me.rbPagatNo.Name = "rbPagatNo"
        Me.rbPagatNo.Size = New System.Drawing.Size(39, 17)
        Me.rbPagatNo.TabIndex = 12
        Me.rbPagatNo.TabStop = True
        Me.rbPagatNo.Text = "No"
        Me.rbPagatNo.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbPagatNo)
        Me.GroupBox1.Controls.Add(Me.rbPagatSi)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.BtGuardar)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.CbXec)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TxtCredit)
        Me.GroupBox1.Controls.Add(Me.TxtDebit)
        Me.GroupBox1.Controls.Add(Me.BtAjConceptes)
        Me.GroupBox1.Controls.Add(Me.BtAjCompte)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Lmoneda)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxtConcepte)
        Me.GroupBox1.Controls.Add(Me.TxtCompte)
        Me.GroupBox1.Controls.Add(Me.TxtDescCompte)
        Me.GroupBox1.Controls.Add(Me.DataVenciment)
        Me.GroupBox1.Controls.Add(Me.CbDivises)
        Me.GroupBox1.Controls.Add(Me.TxtClau)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(611, 120)
        Me.GroupBox1.TabIndex = 41
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dades del venciment"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnGuardarFiltres)
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Location = New System.Drawing.Point(627, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(377, 120)
        Me.GroupBox2.TabIndex = 42
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtres"
        '
        'btnGuardarFiltres
        '
        Me.btnGuardarFiltres.Image = My.Resources.Resources.Diskette
        Me.btnGuardarFiltres.Location = New System.Drawing.Point(350, 25)
        Me.btnGuardarFiltres.Name = "btnGuardarFiltres"
        Me.btnGuardarFiltres.Size = New System.Drawing.Size(21, 21)
        Me.btnGuardarFiltres.TabIndex = 24
        Me.btnGuardarFiltres.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rbFpAltres)
        Me.GroupBox5.Controls.Add(Me.rbFpEfecte)
        Me.GroupBox5.Controls.Add(Me.rbFpTestr)
        Me.GroupBox5.Controls.Add(Me.rbFpTand)
        Me.GroupBox5.Controls.Add(Me.rbFpXec)
        Me.GroupBox5.Controls.Add(Me.rbFpTots)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 84)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(365, 30)
        Me.GroupBox5.TabIndex = 23
        Me.GroupBox5.TabStop = False
        '
        'rbFpAltres
        '
        Me.rbFpAltres.AutoSize = True
        Me.rbFpAltres.Location = New System.Drawing.Point(293, 9)
        Me.rbFpAltres.Name = "rbFpAltres"
        Me.rbFpAltres.Size = New System.Drawing.Size(51, 17)
        Me.rbFpAltres.TabIndex = 5
        Me.rbFpAltres.Text = "Altres"
        Me.rbFpAltres.UseVisualStyleBackColor = True
        '
        'rbFpEfecte
        '
        Me.rbFpEfecte.AutoSize = True
        Me.rbFpEfecte.Location = New System.Drawing.Point(233, 9)
        Me.rbFpEfecte.Name = "rbFpEfecte"
        Me.rbFpEfecte.Size = New System.Drawing.Size(56, 17)
        Me.rbFpEfecte.TabIndex = 4
        Me.rbFpEfecte.Text = "Efecte"
        Me.rbFpEfecte.UseVisualStyleBackColor = True
        '
        'rbFpTestr
        '
        Me.rbFpTestr.AutoSize = True
        Me.rbFpTestr.Location = New System.Drawing.Point(171, 9)
        Me.rbFpTestr.Name = "rbFpTestr"
        Me.rbFpTestr.Size = New System.Drawing.Size(56, 17)
        Me.rbFpTestr.TabIndex = 3
        Me.rbFpTestr.Text = "T. Estr"
        Me.rbFpTestr.UseVisualStyleBackColor = True
        '
        'rbFpTand
        '
        Me.rbFpTand.AutoSize = True
        Me.rbFpTand.Location = New System.Drawing.Point(108, 9)
        Me.rbFpTand.Name = "rbFpTand"
        Me.rbFpTand.Size = New System.Drawing.Size(57, 17)
        Me.rbFpTand.TabIndex = 2
        Me.rbFpTand.Text = "T. And"
        Me.rbFpTand.UseVisualStyleBackColor = True
        '
        'rbFpXec
        '
        Me.rbFpXec.AutoSize = True
        Me.rbFpXec.Location = New System.Drawing.Point(58, 9)
        Me.rbFpXec.Name = "rbFpXec"
        Me.rbFpXec.Size = New System.Drawing.Size(44, 17)
        Me.rbFpXec.TabIndex = 1
        Me.rbFpXec.Text = "Xec"
        Me.rbFpXec.UseVisualStyleBackColor = True
        '
        'rbFpTots
        '
        Me.rbFpTots.AutoSize = True
        Me.rbFpTots.Checked = True
        Me.rbFpTots.Location = New System.Drawing.Point(6, 9)
        Me.rbFpTots.Name = "rbFpTots"
        Me.rbFpTots.Size = New System.Drawing.Size(46, 17)
        Me.rbFpTots.TabIndex = 0
        Me.rbFpTots.TabStop = True
        Me.rbFpTots.Text = "Tots"
        Me.rbFpTots.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbAmbdos)
        Me.GroupBox4.Controls.Add(Me.rbDebit)
        Me.GroupBox4.Controls.Add(Me.rbCredit)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 55)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(185, 30)
        Me.GroupBox4.TabIndex = 22
        Me.GroupBox4.TabStop = False
        '
        'rbAmbdos
        '
        Me.rbAmbdos.AutoSize = True
        Me.rbAmbdos.Checked = True
        Me.rbAmbdos.Location = New System.Drawing.Point(6, 8)
        Me.rbAmbdos.Name = "rbAmbdos"
        Me.rbAmbdos.Size = New System.Drawing.Size(63, 17)
        Me.rbAmbdos.TabIndex = 18
        Me.rbAmbdos.TabStop = True
        Me.rbAmbdos.Text = "Ambdós"
        Me.rbAmbdos.UseVisualStyleBackColor = True
        '
        'rbDebit
        '
        Me.rbDebit.AutoSize = True
        Me.rbDebit.Location = New System.Drawing.Point(77, 9)
        Me.rbDebit.Name = "rbDebit"
        Me.rbDebit.Size = New System.Drawing.Size(50, 17)
        Me.rbDebit.TabIndex = 19
        Me.rbDebit.Text = "Dèbit"
        Me.rbDebit.UseVisualStyleBackColor = True
        '
        'rbCredit
        '
        Me.rbCredit.AutoSize = True
        Me.rbCredit.Location = New System.Drawing.Point(133, 9)
        Me.rbCredit.Name = "rbCredit"
        Me.rbCredit.Size = New System.Drawing.Size(52, 17)
        Me.rbCredit.TabIndex = 20
        Me.rbCredit.Text = "Crèdit"
        Me.rbCredit.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RbPendent)
        Me.GroupBox3.Controls.Add(Me.RbEmes)
        Me.GroupBox3.Controls.Add(Me.RbTots)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(185, 30)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        '
        'RbPendent
        '
        Me.RbPendent.AutoSize = True
        Me.RbPendent.Checked = True
        Me.RbPendent.Location = New System.Drawing.Point(6, 10)
        Me.RbPendent.Name = "RbPendent"
        Me.RbPendent.Size = New System.Drawing.Size(65, 17)
        Me.RbPendent.TabIndex = 15
        Me.RbPendent.TabStop = True
        Me.RbPendent.Text = "Pendent"
        Me.RbPendent.UseVisualStyleBackColor = True
        '
        'RbEmes
        '
        Me.RbEmes.AutoSize = True
        Me.RbEmes.Location = New System.Drawing.Point(77, 10)
        Me.RbEmes.Name = "RbEmes"
        Me.RbEmes.Size = New System.Drawing.Size(51, 17)
        Me.RbEmes.TabIndex = 16
        Me.RbEmes.Text = "Emès"
        Me.RbEmes.UseVisualStyleBackColor = True
        '
        'RbTots
        '
        Me.RbTots.AutoSize = True
        Me.RbTots.Location = New System.Drawing.Point(134, 10)
        Me.RbTots.Name = "RbTots"
        Me.RbTots.Size = New System.Drawing.Size(46, 17)
        Me.RbTots.TabIndex = 17
        Me.RbTots.Text = "Tots"
        Me.RbTots.UseVisualStyleBackColor = True
        '
        'bEsborraTotsVenciments
        '
        Me.bEsborraTotsVenciments.Image = My.Resources.Resources.Paperera
        Me.bEsborraTotsVenciments.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bEsborraTotsVenciments.Location = New System.Drawing.Point(822, 2)
        Me.bEsborraTotsVenciments.Name = "bEsborraTotsVenciments"
        Me.bEsborraTotsVenciments.Size = New System.Drawing.Size(161, 23)
        Me.bEsborraTotsVenciments.TabIndex = 43
        Me.bEsborraTotsVenciments.Text = "Esborra tots els venciments"
        Me.bEsborraTotsVenciments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bEsborraTotsVenciments.UseVisualStyleBackColor = True
        '
        'MantenimentVenciments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 491)
        Me.Controls.Add(Me.bEsborraTotsVenciments)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtExportar)
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.BtVisualitzar)
        Me.Controls.Add(Me.DGVisor)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "MantenimentVenciments"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manteniment Venciments"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DGVisor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TBTNou As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents DsGral As Venciments.DsGeneral
    Friend WithEvents TxtClau As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents CbDivises As System.Windows.Forms.ComboBox
    Friend WithEvents DataVenciment As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtDescCompte As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtCompte As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtConcepte As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents DGVisor As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lmoneda As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtAjCompte As System.Windows.Forms.Button
    Friend WithEvents BtAjConceptes As System.Windows.Forms.Button
    Friend WithEvents TbtBorrarVenciment As System.Windows.Forms.ToolStripButton
    Friend WithEvents TxtDebit As G2NETControls.G2TextBox
    Friend WithEvents TxtCredit As G2NETControls.G2TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CbXec As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BtExportar As System.Windows.Forms.Button
    Friend WithEvents BtImprimir As System.Windows.Forms.Button
    Friend WithEvents BtVisualitzar As System.Windows.Forms.Button
    Friend WithEvents TBTVisualitzar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTExportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtGuardar As System.Windows.Forms.Button
    Friend WithEvents BTRefAjuda As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents TBTCalculadora As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbPagatSi As System.Windows.Forms.RadioButton
    Friend WithEvents rbPagatNo As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RbTots As System.Windows.Forms.RadioButton
    Friend WithEvents RbEmes As System.Windows.Forms.RadioButton
    Friend WithEvents RbPendent As System.Windows.Forms.RadioButton
    Friend WithEvents rbDebit As System.Windows.Forms.RadioButton
    Friend WithEvents rbAmbdos As System.Windows.Forms.RadioButton
    Friend WithEvents rbCredit As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rbFpXec As System.Windows.Forms.RadioButton
    Friend WithEvents rbFpTots As System.Windows.Forms.RadioButton
    Friend WithEvents rbFpTand As System.Windows.Forms.RadioButton
    Friend WithEvents rbFpAltres As System.Windows.Forms.RadioButton
    Friend WithEvents rbFpEfecte As System.Windows.Forms.RadioButton
    Friend WithEvents rbFpTestr As System.Windows.Forms.RadioButton
    Friend WithEvents XecDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents XecEme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OperacioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClauDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConcepteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompteDGV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescCompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DadesCompte As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents FPInfo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DebitDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DivisaColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ApuntDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdEmpresaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FormaPagament As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnGuardarFiltres As System.Windows.Forms.Button
    Friend WithEvents bEsborraTotsVenciments As System.Windows.Forms.Button
End Class
