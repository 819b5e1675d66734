<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Remesa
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
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Remesa))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TbtNou = New System.Windows.Forms.ToolStripButton
        Me.TbtVisualitzar = New System.Windows.Forms.ToolStripButton
        Me.TBTImprimir = New System.Windows.Forms.ToolStripButton
        Me.TbtExportar = New System.Windows.Forms.ToolStripButton
        Me.BTREfAjuda = New System.Windows.Forms.ToolStripButton
        Me.TBTCalculadora = New System.Windows.Forms.ToolStripButton
        Me.DsGral = New Venciments.DsGeneral
        Me.BtExportar = New System.Windows.Forms.Button
        Me.BtImprimir = New System.Windows.Forms.Button
        Me.BtVisualitzar = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.DataMin = New System.Windows.Forms.DateTimePicker
        Me.CbDivises = New System.Windows.Forms.ComboBox
        Me.TxtCompte = New ControlsNetHermes.G2MaskedTextBox
        Me.DataMax = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtDescCompte = New G2NETControls.G2TextBox
        Me.BtAjuda = New System.Windows.Forms.Button
        Me.DgVisor = New System.Windows.Forms.DataGridView
        Me.XecEme = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Xec = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FormaPagament = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OperacioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ApuntDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ClauDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ConcepteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Compte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DescCompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DivisaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Import = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IdEmpresaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NomBanc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImprimirXec = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DsTaulesGral = New DataSetGeneral.DatasetGral
        Me.BtCarregar = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RDDebit = New System.Windows.Forms.RadioButton
        Me.RDCredit = New System.Windows.Forms.RadioButton
        Me.RbPendent = New System.Windows.Forms.RadioButton
        Me.RbEmes = New System.Windows.Forms.RadioButton
        Me.RbTots = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtTSaldo = New ControlsNetHermes.G2MaskedTextBox
        Me.RDData = New System.Windows.Forms.CheckBox
        Me.btnABA = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.DataXec = New System.Windows.Forms.DateTimePicker
        Me.CBXSeleccionarTot = New System.Windows.Forms.CheckBox
        Me.PrintDialog = New System.Windows.Forms.PrintDialog
        Me.CBAgruparGeneracio = New System.Windows.Forms.CheckBox
        Me.TXTTextGeneracio = New ControlsNetHermes.G2MaskedTextBox
        Me.DSGenAuto = New Venciments.DsGeneral
        Me.cbxPaisTransfer = New System.Windows.Forms.ComboBox
        Me.btnSepa = New System.Windows.Forms.Button
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgVisor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTaulesGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DSGenAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TbtNou, Me.TbtVisualitzar, Me.TBTImprimir, Me.TbtExportar, Me.BTREfAjuda, Me.TBTCalculadora})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1018, 25)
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
        Me.TbtNou.Text = "Netejar formulari"
        Me.TbtNou.ToolTipText = "Nova búsqueda"
        '
        'TbtVisualitzar
        '
        Me.TbtVisualitzar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.TbtVisualitzar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbtVisualitzar.Name = "TbtVisualitzar"
        Me.TbtVisualitzar.Size = New System.Drawing.Size(23, 22)
        Me.TbtVisualitzar.Text = "Visualitzar transferència"
        Me.TbtVisualitzar.ToolTipText = "Visualitzar Venciment"
        Me.TbtVisualitzar.Visible = False
        '
        'TBTImprimir
        '
        Me.TBTImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTImprimir.Image = My.Resources.Resources.Impressora
        Me.TBTImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTImprimir.Name = "TBTImprimir"
        Me.TBTImprimir.Size = New System.Drawing.Size(23, 22)
        Me.TBTImprimir.Text = "Imprimir transferència"
        Me.TBTImprimir.ToolTipText = "Imprimir Xec"
        Me.TBTImprimir.Visible = False
        '
        'TbtExportar
        '
        Me.TbtExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtExportar.Image = My.Resources.Resources.exp_16
        Me.TbtExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbtExportar.Name = "TbtExportar"
        Me.TbtExportar.Size = New System.Drawing.Size(23, 22)
        Me.TbtExportar.Text = "Exportar transferència"
        Me.TbtExportar.ToolTipText = "Exportar Xec"
        Me.TbtExportar.Visible = False
        '
        'BTREfAjuda
        '
        Me.BTREfAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BTREfAjuda.Image = My.Resources.Resources.Interrogant2_32x32
        Me.BTREfAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTREfAjuda.Name = "BTREfAjuda"
        Me.BTREfAjuda.Size = New System.Drawing.Size(23, 22)
        Me.BTREfAjuda.Text = "Ajuda transferències"
        Me.BTREfAjuda.ToolTipText = "Ajuda manteniment xecs"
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
        'DsGral
        '
        Me.DsGral.DataSetName = "DsGeneral"
        Me.DsGral.EnforceConstraints = False
        Me.DsGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BtExportar
        '
        Me.BtExportar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtExportar.Image = My.Resources.Resources.exp_16
        Me.BtExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtExportar.Location = New System.Drawing.Point(727, 581)
        Me.BtExportar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtExportar.Name = "BtExportar"
        Me.BtExportar.Size = New System.Drawing.Size(88, 26)
        Me.BtExportar.TabIndex = 21
        Me.BtExportar.Text = "&Exportar"
        Me.BtExportar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtExportar.UseVisualStyleBackColor = True
        Me.BtExportar.Visible = False
        '
        'BtImprimir
        '
        Me.BtImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtImprimir.Image = My.Resources.Resources.Impressora
        Me.BtImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtImprimir.Location = New System.Drawing.Point(823, 581)
        Me.BtImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(88, 26)
        Me.BtImprimir.TabIndex = 20
        Me.BtImprimir.Text = "&Imprimir"
        Me.BtImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtImprimir.UseVisualStyleBackColor = True
        Me.BtImprimir.Visible = False
        '
        'BtVisualitzar
        '
        Me.BtVisualitzar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.BtVisualitzar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtVisualitzar.Location = New System.Drawing.Point(917, 581)
        Me.BtVisualitzar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtVisualitzar.Name = "BtVisualitzar"
        Me.BtVisualitzar.Size = New System.Drawing.Size(88, 26)
        Me.BtVisualitzar.TabIndex = 19
        Me.BtVisualitzar.Text = "&Relació"
        Me.BtVisualitzar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtVisualitzar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(45, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Compte"
        '
        'DataMin
        '
        Me.DataMin.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataMin.CalendarTitleForeColor = System.Drawing.SystemColors.ControlText
        Me.DataMin.Enabled = False
        Me.DataMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataMin.Location = New System.Drawing.Point(149, 74)
        Me.DataMin.Name = "DataMin"
        Me.DataMin.Size = New System.Drawing.Size(99, 21)
        Me.DataMin.TabIndex = 5
        Me.DataMin.TabStop = False
        '
        'CbDivises
        '
        Me.CbDivises.DataSource = Me.DsGral.Divises
        Me.CbDivises.DisplayMember = "NomMoneda"
        Me.CbDivises.FormattingEnabled = True
        Me.CbDivises.Location = New System.Drawing.Point(97, 115)
        Me.CbDivises.Name = "CbDivises"
        Me.CbDivises.Size = New System.Drawing.Size(74, 21)
        Me.CbDivises.TabIndex = 9
        Me.CbDivises.ValueMember = "id"
        '
        'TxtCompte
        '
        Me.TxtCompte.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompte.Location = New System.Drawing.Point(94, 45)
        Me.TxtCompte.MaxiLength = 8
        Me.TxtCompte.Name = "TxtCompte"
        Me.TxtCompte.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCompte.setNumericDecimal = True
        Me.TxtCompte.setSenseSimbols = False
        Me.TxtCompte.Size = New System.Drawing.Size(81, 21)
        Me.TxtCompte.TabIndex = 1
        '
        'DataMax
        '
        Me.DataMax.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataMax.CalendarTitleForeColor = System.Drawing.SystemColors.ControlText
        Me.DataMax.Enabled = False
        Me.DataMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMax.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataMax.Location = New System.Drawing.Point(337, 74)
        Me.DataMax.Name = "DataMax"
        Me.DataMax.Size = New System.Drawing.Size(97, 21)
        Me.DataMax.TabIndex = 6
        Me.DataMax.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(45, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "Moneda"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(258, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "fins a la data"
        '
        'TxtDescCompte
        '
        Me.TxtDescCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescCompte.G2FiltraTecla = False
        Me.TxtDescCompte.G2Numeric = False
        Me.TxtDescCompte.G2NumeroDecimals = -1
        Me.TxtDescCompte.Location = New System.Drawing.Point(181, 45)
        Me.TxtDescCompte.MaxLength = 50
        Me.TxtDescCompte.Name = "TxtDescCompte"
        Me.TxtDescCompte.Size = New System.Drawing.Size(378, 21)
        Me.TxtDescCompte.TabIndex = 2
        '
        'BtAjuda
        '
        Me.BtAjuda.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BtAjuda.Location = New System.Drawing.Point(565, 46)
        Me.BtAjuda.Name = "BtAjuda"
        Me.BtAjuda.Size = New System.Drawing.Size(20, 20)
        Me.BtAjuda.TabIndex = 3
        Me.BtAjuda.UseVisualStyleBackColor = True
        '
        'DgVisor
        '
        Me.DgVisor.AllowUserToAddRows = False
        Me.DgVisor.AllowUserToDeleteRows = False
        Me.DgVisor.AllowUserToResizeRows = False
        Me.DgVisor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgVisor.AutoGenerateColumns = False
        Me.DgVisor.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DgVisor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgVisor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.XecEme, Me.Xec, Me.FormaPagament, Me.Id, Me.OperacioDataGridViewTextBoxColumn, Me.ApuntDataGridViewTextBoxColumn, Me.DataDataGridViewTextBoxColumn, Me.ClauDataGridViewTextBoxColumn, Me.ConcepteDataGridViewTextBoxColumn, Me.Compte, Me.DescCompteDataGridViewTextBoxColumn, Me.DivisaDataGridViewTextBoxColumn, Me.Credit, Me.Import, Me.IdEmpresaDataGridViewTextBoxColumn, Me.NomBanc, Me.Debit, Me.ImprimirXec})
        Me.DgVisor.DataMember = "Venciment"
        Me.DgVisor.DataSource = Me.DsTaulesGral
        Me.DgVisor.Location = New System.Drawing.Point(8, 154)
        Me.DgVisor.Name = "DgVisor"
        Me.DgVisor.RowHeadersVisible = False
        Me.DgVisor.Size = New System.Drawing.Size(997, 420)
        Me.DgVisor.TabIndex = 16
        '
        'XecEme
        '
        Me.XecEme.FillWeight = 6.570843!
        Me.XecEme.HeaderText = "Emès"
        Me.XecEme.Name = "XecEme"
        Me.XecEme.ReadOnly = True
        Me.XecEme.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Xec
        '
        Me.Xec.DataPropertyName = "Xec"
        Me.Xec.FillWeight = 50.0!
        Me.Xec.HeaderText = "Xec Emès"
        Me.Xec.Name = "Xec"
        Me.Xec.ReadOnly = True
        Me.Xec.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Xec.Visible = False
        '
        'FormaPagament
        '
        Me.FormaPagament.DataPropertyName = "FormaPagament"
        Me.FormaPagament.HeaderText = "FormaPagament"
        Me.FormaPagament.Name = "FormaPagament"
        Me.FormaPagament.Visible = False
        '
        'Id
        '
        Me.Id.DataPropertyName = "id"
        Me.Id.HeaderText = "id"
        Me.Id.Name = "Id"
        Me.Id.Visible = False
        '
        'OperacioDataGridViewTextBoxColumn
        '
        Me.OperacioDataGridViewTextBoxColumn.DataPropertyName = "Operacio"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OperacioDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle18
        Me.OperacioDataGridViewTextBoxColumn.FillWeight = 60.0!
        Me.OperacioDataGridViewTextBoxColumn.HeaderText = "Operació"
        Me.OperacioDataGridViewTextBoxColumn.Name = "OperacioDataGridViewTextBoxColumn"
        Me.OperacioDataGridViewTextBoxColumn.ReadOnly = True
        Me.OperacioDataGridViewTextBoxColumn.Visible = False
        '
        'ApuntDataGridViewTextBoxColumn
        '
        Me.ApuntDataGridViewTextBoxColumn.DataPropertyName = "Apunt"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ApuntDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.ApuntDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.ApuntDataGridViewTextBoxColumn.HeaderText = "Apunt"
        Me.ApuntDataGridViewTextBoxColumn.Name = "ApuntDataGridViewTextBoxColumn"
        Me.ApuntDataGridViewTextBoxColumn.ReadOnly = True
        Me.ApuntDataGridViewTextBoxColumn.Visible = False
        '
        'DataDataGridViewTextBoxColumn
        '
        Me.DataDataGridViewTextBoxColumn.DataPropertyName = "Data"
        Me.DataDataGridViewTextBoxColumn.FillWeight = 10.41087!
        Me.DataDataGridViewTextBoxColumn.HeaderText = "Data"
        Me.DataDataGridViewTextBoxColumn.Name = "DataDataGridViewTextBoxColumn"
        Me.DataDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ClauDataGridViewTextBoxColumn
        '
        Me.ClauDataGridViewTextBoxColumn.DataPropertyName = "Clau"
        Me.ClauDataGridViewTextBoxColumn.FillWeight = 5.766023!
        Me.ClauDataGridViewTextBoxColumn.HeaderText = "Clau"
        Me.ClauDataGridViewTextBoxColumn.Name = "ClauDataGridViewTextBoxColumn"
        Me.ClauDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ConcepteDataGridViewTextBoxColumn
        '
        Me.ConcepteDataGridViewTextBoxColumn.DataPropertyName = "Concepte"
        Me.ConcepteDataGridViewTextBoxColumn.FillWeight = 44.84684!
        Me.ConcepteDataGridViewTextBoxColumn.HeaderText = "Concepte"
        Me.ConcepteDataGridViewTextBoxColumn.Name = "ConcepteDataGridViewTextBoxColumn"
        Me.ConcepteDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Compte
        '
        Me.Compte.DataPropertyName = "compte"
        Me.Compte.FillWeight = 10.25071!
        Me.Compte.HeaderText = "Compte"
        Me.Compte.Name = "Compte"
        Me.Compte.ReadOnly = True
        '
        'DescCompteDataGridViewTextBoxColumn
        '
        Me.DescCompteDataGridViewTextBoxColumn.DataPropertyName = "DescCompte"
        Me.DescCompteDataGridViewTextBoxColumn.FillWeight = 25.30644!
        Me.DescCompteDataGridViewTextBoxColumn.HeaderText = ""
        Me.DescCompteDataGridViewTextBoxColumn.Name = "DescCompteDataGridViewTextBoxColumn"
        Me.DescCompteDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DivisaDataGridViewTextBoxColumn
        '
        Me.DivisaDataGridViewTextBoxColumn.DataPropertyName = "Divisa"
        Me.DivisaDataGridViewTextBoxColumn.FillWeight = 48.0!
        Me.DivisaDataGridViewTextBoxColumn.HeaderText = "Moneda"
        Me.DivisaDataGridViewTextBoxColumn.Name = "DivisaDataGridViewTextBoxColumn"
        Me.DivisaDataGridViewTextBoxColumn.ReadOnly = True
        Me.DivisaDataGridViewTextBoxColumn.Visible = False
        '
        'Credit
        '
        Me.Credit.DataPropertyName = "Credit"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Credit.DefaultCellStyle = DataGridViewCellStyle2
        Me.Credit.FillWeight = 121.8773!
        Me.Credit.HeaderText = "Crèdit"
        Me.Credit.Name = "Credit"
        Me.Credit.ReadOnly = True
        Me.Credit.Visible = False
        '
        'Import
        '
        Me.Import.DataPropertyName = "Import"
        Me.Import.HeaderText = "Import"
        Me.Import.Name = "Import"
        Me.Import.ReadOnly = True
        Me.Import.Visible = False
        '
        'IdEmpresaDataGridViewTextBoxColumn
        '
        Me.IdEmpresaDataGridViewTextBoxColumn.DataPropertyName = "IdEmpresa"
        Me.IdEmpresaDataGridViewTextBoxColumn.HeaderText = "IdEmpresa"
        Me.IdEmpresaDataGridViewTextBoxColumn.Name = "IdEmpresaDataGridViewTextBoxColumn"
        Me.IdEmpresaDataGridViewTextBoxColumn.Visible = False
        '
        'NomBanc
        '
        Me.NomBanc.DataPropertyName = "NomBanc"
        Me.NomBanc.FillWeight = 16.42711!
        Me.NomBanc.HeaderText = "Banc"
        Me.NomBanc.MaxInputLength = 25
        Me.NomBanc.Name = "NomBanc"
        Me.NomBanc.ReadOnly = True
        '
        'Debit
        '
        Me.Debit.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Debit.DataPropertyName = "Debit"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.Debit.DefaultCellStyle = DataGridViewCellStyle14
        Me.Debit.FillWeight = 278.2576!
        Me.Debit.HeaderText = "Dèbit"
        Me.Debit.Name = "Debit"
        Me.Debit.ReadOnly = True
        Me.Debit.Width = 135
        '
        'ImprimirXec
        '
        Me.ImprimirXec.FalseValue = "0"
        Me.ImprimirXec.FillWeight = 8.213553!
        Me.ImprimirXec.HeaderText = "Selecció"
        Me.ImprimirXec.Name = "ImprimirXec"
        Me.ImprimirXec.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ImprimirXec.TrueValue = "1"
        '
        'DsTaulesGral
        '
        Me.DsTaulesGral.DataSetName = "DatasetGral"
        Me.DsTaulesGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BtCarregar
        '
        Me.BtCarregar.Location = New System.Drawing.Point(605, 113)
        Me.BtCarregar.Name = "BtCarregar"
        Me.BtCarregar.Size = New System.Drawing.Size(177, 23)
        Me.BtCarregar.TabIndex = 14
        Me.BtCarregar.Text = "&Carregar llista d'efectes"
        Me.BtCarregar.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RDDebit)
        Me.GroupBox2.Controls.Add(Me.RDCredit)
        Me.GroupBox2.Location = New System.Drawing.Point(781, 239)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(130, 48)
        Me.GroupBox2.TabIndex = 52
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Visualitzar només"
        Me.GroupBox2.Visible = False
        '
        'RDDebit
        '
        Me.RDDebit.AutoSize = True
        Me.RDDebit.Checked = True
        Me.RDDebit.Location = New System.Drawing.Point(12, 19)
        Me.RDDebit.Name = "RDDebit"
        Me.RDDebit.Size = New System.Drawing.Size(50, 17)
        Me.RDDebit.TabIndex = 47
        Me.RDDebit.TabStop = True
        Me.RDDebit.Text = "Dèbit"
        Me.RDDebit.UseVisualStyleBackColor = True
        '
        'RDCredit
        '
        Me.RDCredit.AutoSize = True
        Me.RDCredit.Location = New System.Drawing.Point(72, 19)
        Me.RDCredit.Name = "RDCredit"
        Me.RDCredit.Size = New System.Drawing.Size(52, 17)
        Me.RDCredit.TabIndex = 46
        Me.RDCredit.Text = "Crèdit"
        Me.RDCredit.UseVisualStyleBackColor = True
        '
        'RbPendent
        '
        Me.RbPendent.AutoSize = True
        Me.RbPendent.Checked = True
        Me.RbPendent.Location = New System.Drawing.Point(427, 116)
        Me.RbPendent.Name = "RbPendent"
        Me.RbPendent.Size = New System.Drawing.Size(65, 17)
        Me.RbPendent.TabIndex = 11
        Me.RbPendent.TabStop = True
        Me.RbPendent.Text = "Pendent"
        Me.RbPendent.UseVisualStyleBackColor = True
        '
        'RbEmes
        '
        Me.RbEmes.AutoSize = True
        Me.RbEmes.Location = New System.Drawing.Point(498, 116)
        Me.RbEmes.Name = "RbEmes"
        Me.RbEmes.Size = New System.Drawing.Size(51, 17)
        Me.RbEmes.TabIndex = 12
        Me.RbEmes.TabStop = True
        Me.RbEmes.Text = "Emès"
        Me.RbEmes.UseVisualStyleBackColor = True
        '
        'RbTots
        '
        Me.RbTots.AutoSize = True
        Me.RbTots.Location = New System.Drawing.Point(555, 116)
        Me.RbTots.Name = "RbTots"
        Me.RbTots.Size = New System.Drawing.Size(46, 17)
        Me.RbTots.TabIndex = 13
        Me.RbTots.TabStop = True
        Me.RbTots.Text = "Tots"
        Me.RbTots.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 586)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 16)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Total"
        '
        'TxtTSaldo
        '
        Me.TxtTSaldo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtTSaldo.BackColor = System.Drawing.Color.White
        Me.TxtTSaldo.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTSaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTSaldo.Location = New System.Drawing.Point(62, 583)
        Me.TxtTSaldo.MaxiLength = 0
        Me.TxtTSaldo.Name = "TxtTSaldo"
        Me.TxtTSaldo.ReadOnly = True
        Me.TxtTSaldo.setNumericDecimal = False
        Me.TxtTSaldo.setSenseSimbols = False
        Me.TxtTSaldo.Size = New System.Drawing.Size(123, 22)
        Me.TxtTSaldo.TabIndex = 54
        Me.TxtTSaldo.TabStop = False
        Me.TxtTSaldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RDData
        '
        Me.RDData.AutoSize = True
        Me.RDData.Location = New System.Drawing.Point(48, 77)
        Me.RDData.Name = "RDData"
        Me.RDData.Size = New System.Drawing.Size(95, 17)
        Me.RDData.TabIndex = 4
        Me.RDData.Text = "Des de la data"
        Me.RDData.UseVisualStyleBackColor = True
        '
        'btnABA
        '
        Me.btnABA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnABA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnABA.Location = New System.Drawing.Point(525, 583)
        Me.btnABA.Name = "btnABA"
        Me.btnABA.Size = New System.Drawing.Size(120, 57)
        Me.btnABA.TabIndex = 18
        Me.btnABA.Text = "Generar efecte &ABA"
        Me.btnABA.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(208, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 13)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "Data de la remesa"
        '
        'DataXec
        '
        Me.DataXec.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataXec.CalendarTitleForeColor = System.Drawing.SystemColors.ControlText
        Me.DataXec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataXec.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataXec.Location = New System.Drawing.Point(307, 116)
        Me.DataXec.Name = "DataXec"
        Me.DataXec.Size = New System.Drawing.Size(99, 21)
        Me.DataXec.TabIndex = 10
        '
        'CBXSeleccionarTot
        '
        Me.CBXSeleccionarTot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBXSeleccionarTot.AutoSize = True
        Me.CBXSeleccionarTot.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CBXSeleccionarTot.Location = New System.Drawing.Point(902, 117)
        Me.CBXSeleccionarTot.Name = "CBXSeleccionarTot"
        Me.CBXSeleccionarTot.Size = New System.Drawing.Size(82, 31)
        Me.CBXSeleccionarTot.TabIndex = 15
        Me.CBXSeleccionarTot.Text = "Seleccionar tot"
        Me.CBXSeleccionarTot.UseVisualStyleBackColor = True
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowSomePages = True
        Me.PrintDialog.UseEXDialog = True
        '
        'CBAgruparGeneracio
        '
        Me.CBAgruparGeneracio.AutoSize = True
        Me.CBAgruparGeneracio.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CBAgruparGeneracio.Location = New System.Drawing.Point(469, 77)
        Me.CBAgruparGeneracio.Name = "CBAgruparGeneracio"
        Me.CBAgruparGeneracio.Size = New System.Drawing.Size(147, 17)
        Me.CBAgruparGeneracio.TabIndex = 7
        Me.CBAgruparGeneracio.Text = "Agrupar línies per compte"
        Me.CBAgruparGeneracio.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBAgruparGeneracio.UseVisualStyleBackColor = True
        '
        'TXTTextGeneracio
        '
        Me.TXTTextGeneracio.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXTTextGeneracio.Enabled = False
        Me.TXTTextGeneracio.Location = New System.Drawing.Point(622, 75)
        Me.TXTTextGeneracio.MaxiLength = 50
        Me.TXTTextGeneracio.Name = "TXTTextGeneracio"
        Me.TXTTextGeneracio.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TXTTextGeneracio.setNumericDecimal = False
        Me.TXTTextGeneracio.setSenseSimbols = False
        Me.TXTTextGeneracio.Size = New System.Drawing.Size(375, 20)
        Me.TXTTextGeneracio.TabIndex = 8
        Me.TXTTextGeneracio.Visible = False
        '
        'DSGenAuto
        '
        Me.DSGenAuto.DataSetName = "DSGenAuto"
        Me.DSGenAuto.EnforceConstraints = False
        Me.DSGenAuto.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cbxPaisTransfer
        '
        Me.cbxPaisTransfer.FormattingEnabled = True
        Me.cbxPaisTransfer.Items.AddRange(New Object() {"Transferència Andorra", "Transferència Estranger"})
        Me.cbxPaisTransfer.Location = New System.Drawing.Point(605, 45)
        Me.cbxPaisTransfer.Name = "cbxPaisTransfer"
        Me.cbxPaisTransfer.Size = New System.Drawing.Size(143, 21)
        Me.cbxPaisTransfer.TabIndex = 60
        Me.cbxPaisTransfer.Visible = False
        '
        'btnSepa
        '
        Me.btnSepa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSepa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSepa.Location = New System.Drawing.Point(379, 583)
        Me.btnSepa.Name = "btnSepa"
        Me.btnSepa.Size = New System.Drawing.Size(113, 57)
        Me.btnSepa.TabIndex = 61
        Me.btnSepa.Text = "Generar rebut &SEPA"
        Me.btnSepa.UseVisualStyleBackColor = True
        '
        'Remesa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 662)
        Me.Controls.Add(Me.btnSepa)
        Me.Controls.Add(Me.cbxPaisTransfer)
        Me.Controls.Add(Me.TXTTextGeneracio)
        Me.Controls.Add(Me.CBAgruparGeneracio)
        Me.Controls.Add(Me.CBXSeleccionarTot)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DataXec)
        Me.Controls.Add(Me.btnABA)
        Me.Controls.Add(Me.RDData)
        Me.Controls.Add(Me.TxtTSaldo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.RbTots)
        Me.Controls.Add(Me.RbEmes)
        Me.Controls.Add(Me.RbPendent)
        Me.Controls.Add(Me.BtCarregar)
        Me.Controls.Add(Me.DgVisor)
        Me.Controls.Add(Me.BtAjuda)
        Me.Controls.Add(Me.TxtDescCompte)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DataMax)
        Me.Controls.Add(Me.TxtCompte)
        Me.Controls.Add(Me.CbDivises)
        Me.Controls.Add(Me.DataMin)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtExportar)
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.BtVisualitzar)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Remesa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generar Remesa d'efectes"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgVisor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTaulesGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DSGenAuto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TbtNou As System.Windows.Forms.ToolStripButton
    Friend WithEvents TbtVisualitzar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents TbtExportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents DsGral As Venciments.DsGeneral
    Friend WithEvents BtExportar As System.Windows.Forms.Button
    Friend WithEvents BtImprimir As System.Windows.Forms.Button
    Friend WithEvents BtVisualitzar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataMin As System.Windows.Forms.DateTimePicker
    Friend WithEvents CbDivises As System.Windows.Forms.ComboBox
    Friend WithEvents TxtCompte As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents DataMax As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtDescCompte As G2NETControls.G2TextBox
    Friend WithEvents BtAjuda As System.Windows.Forms.Button
    Friend WithEvents DgVisor As System.Windows.Forms.DataGridView
    Friend WithEvents DsTaulesGral As DataSetGeneral.DatasetGral
    Friend WithEvents BtCarregar As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RDDebit As System.Windows.Forms.RadioButton
    Friend WithEvents RDCredit As System.Windows.Forms.RadioButton
    Friend WithEvents RbPendent As System.Windows.Forms.RadioButton
    Friend WithEvents RbEmes As System.Windows.Forms.RadioButton
    Friend WithEvents RbTots As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtTSaldo As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents BTREfAjuda As System.Windows.Forms.ToolStripButton
    Friend WithEvents RDData As System.Windows.Forms.CheckBox
    Friend WithEvents btnABA As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataXec As System.Windows.Forms.DateTimePicker
    Friend WithEvents CBXSeleccionarTot As System.Windows.Forms.CheckBox
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents CBAgruparGeneracio As System.Windows.Forms.CheckBox
    Friend WithEvents TXTTextGeneracio As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TBTCalculadora As System.Windows.Forms.ToolStripButton
    Friend WithEvents DSGenAuto As Venciments.DsGeneral
    Friend WithEvents cbxPaisTransfer As System.Windows.Forms.ComboBox
    Friend WithEvents XecEme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Xec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FormaPagament As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OperacioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ApuntDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClauDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConcepteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Compte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescCompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DivisaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Import As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdEmpresaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomBanc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Debit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImprimirXec As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btnSepa As System.Windows.Forms.Button
End Class
