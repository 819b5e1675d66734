<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Diari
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Diari))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TBTNou = New System.Windows.Forms.ToolStripButton()
        Me.TBTVisualitzar = New System.Windows.Forms.ToolStripButton()
        Me.TBTImprimir = New System.Windows.Forms.ToolStripButton()
        Me.TBTExportar = New System.Windows.Forms.ToolStripButton()
        Me.BTRefAjuda = New System.Windows.Forms.ToolStripButton()
        Me.TBTCalculadora = New System.Windows.Forms.ToolStripButton()
        Me.DsGeneral = New DsDades()
        Me.GBControls = New System.Windows.Forms.GroupBox()
        Me.lCompte2 = New System.Windows.Forms.Label()
        Me.BtAjudaCompte2 = New System.Windows.Forms.Button()
        Me.TxtDescCompte2 = New ControlsNetHermes.G2MaskedTextBox()
        Me.TxtCompte2 = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbUsuari = New System.Windows.Forms.ComboBox()
        Me.CBCentreCost = New System.Windows.Forms.ComboBox()
        Me.DatasetGral = New DataSetGeneral.DatasetGral()
        Me.LCentreCost = New System.Windows.Forms.Label()
        Me.DataMax = New System.Windows.Forms.DateTimePicker()
        Me.DataMin = New System.Windows.Forms.DateTimePicker()
        Me.RdDates = New System.Windows.Forms.RadioButton()
        Me.TxtDescCompte = New ControlsNetHermes.G2MaskedTextBox()
        Me.BtAjuda = New System.Windows.Forms.Button()
        Me.BtAjudaCompte = New System.Windows.Forms.Button()
        Me.TxtOpMax = New ControlsNetHermes.G2MaskedTextBox()
        Me.TxtOpMin = New ControlsNetHermes.G2MaskedTextBox()
        Me.TxtCompte = New ControlsNetHermes.G2MaskedTextBox()
        Me.CBDiari = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtImpMin = New G2NETControls.G2TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lCompte = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CbDivisa = New System.Windows.Forms.ComboBox()
        Me.TxtImpMax = New G2NETControls.G2TextBox()
        Me.TxtDescripcio = New G2NETControls.G2TextBox()
        Me.TxtConcepte = New G2NETControls.G2TextBox()
        Me.GBFormat = New System.Windows.Forms.GroupBox()
        Me.RBResumIgi = New System.Windows.Forms.RadioButton()
        Me.RBFactEmeses = New System.Windows.Forms.RadioButton()
        Me.RBFactRebudes = New System.Windows.Forms.RadioButton()
        Me.RBNormal = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RBOrdenaData = New System.Windows.Forms.RadioButton()
        Me.RBOrdenaOperacio = New System.Windows.Forms.RadioButton()
        Me.BtExportar = New System.Windows.Forms.Button()
        Me.BtImprimir = New System.Windows.Forms.Button()
        Me.BtVisualitzar = New System.Windows.Forms.Button()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.BTGraellaApunts = New System.Windows.Forms.Button()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DsGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBControls.SuspendLayout()
        CType(Me.DatasetGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBFormat.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTNou, Me.TBTVisualitzar, Me.TBTImprimir, Me.TBTExportar, Me.BTRefAjuda, Me.TBTCalculadora})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(661, 25)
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
        Me.TBTNou.Text = "ToolStripButton1"
        Me.TBTNou.ToolTipText = "Netejar formulari"
        '
        'TBTVisualitzar
        '
        Me.TBTVisualitzar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.TBTVisualitzar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTVisualitzar.Name = "TBTVisualitzar"
        Me.TBTVisualitzar.Size = New System.Drawing.Size(23, 22)
        Me.TBTVisualitzar.ToolTipText = "Visualitzar diari"
        '
        'TBTImprimir
        '
        Me.TBTImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTImprimir.Image = My.Resources.Resources.Impressora
        Me.TBTImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTImprimir.Name = "TBTImprimir"
        Me.TBTImprimir.Size = New System.Drawing.Size(23, 22)
        Me.TBTImprimir.Text = "ToolStripButton2"
        Me.TBTImprimir.ToolTipText = "Imprimir diari"
        '
        'TBTExportar
        '
        Me.TBTExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTExportar.Image = My.Resources.Resources.exp_16
        Me.TBTExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTExportar.Name = "TBTExportar"
        Me.TBTExportar.Size = New System.Drawing.Size(23, 22)
        Me.TBTExportar.Text = "ToolStripButton1"
        Me.TBTExportar.ToolTipText = "Exportar diari"
        '
        'BTRefAjuda
        '
        Me.BTRefAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BTRefAjuda.Image = My.Resources.Resources.Interrogant2_32x32
        Me.BTRefAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTRefAjuda.Name = "BTRefAjuda"
        Me.BTRefAjuda.Size = New System.Drawing.Size(23, 22)
        Me.BTRefAjuda.Text = "ToolStripButton1"
        Me.BTRefAjuda.ToolTipText = "Ajuda diari"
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
        'DsGeneral
        '
        Me.DsGeneral.DataSetName = "DsDades"
        Me.DsGeneral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GBControls
        '
        Me.GBControls.Controls.Add(Me.lCompte2)
        Me.GBControls.Controls.Add(Me.BtAjudaCompte2)
        Me.GBControls.Controls.Add(Me.TxtDescCompte2)
        Me.GBControls.Controls.Add(Me.TxtCompte2)
        Me.GBControls.Controls.Add(Me.Label6)
        Me.GBControls.Controls.Add(Me.cbUsuari)
        Me.GBControls.Controls.Add(Me.CBCentreCost)
        Me.GBControls.Controls.Add(Me.LCentreCost)
        Me.GBControls.Controls.Add(Me.DataMax)
        Me.GBControls.Controls.Add(Me.DataMin)
        Me.GBControls.Controls.Add(Me.RdDates)
        Me.GBControls.Controls.Add(Me.TxtDescCompte)
        Me.GBControls.Controls.Add(Me.BtAjuda)
        Me.GBControls.Controls.Add(Me.BtAjudaCompte)
        Me.GBControls.Controls.Add(Me.TxtOpMax)
        Me.GBControls.Controls.Add(Me.TxtOpMin)
        Me.GBControls.Controls.Add(Me.TxtCompte)
        Me.GBControls.Controls.Add(Me.CBDiari)
        Me.GBControls.Controls.Add(Me.Label11)
        Me.GBControls.Controls.Add(Me.TxtImpMin)
        Me.GBControls.Controls.Add(Me.Label9)
        Me.GBControls.Controls.Add(Me.Label8)
        Me.GBControls.Controls.Add(Me.Label7)
        Me.GBControls.Controls.Add(Me.Label5)
        Me.GBControls.Controls.Add(Me.lCompte)
        Me.GBControls.Controls.Add(Me.Label3)
        Me.GBControls.Controls.Add(Me.Label2)
        Me.GBControls.Controls.Add(Me.Label1)
        Me.GBControls.Controls.Add(Me.CbDivisa)
        Me.GBControls.Controls.Add(Me.TxtImpMax)
        Me.GBControls.Controls.Add(Me.TxtDescripcio)
        Me.GBControls.Controls.Add(Me.TxtConcepte)
        Me.GBControls.Location = New System.Drawing.Point(12, 44)
        Me.GBControls.Name = "GBControls"
        Me.GBControls.Size = New System.Drawing.Size(637, 250)
        Me.GBControls.TabIndex = 0
        Me.GBControls.TabStop = False
        '
        'lCompte2
        '
        Me.lCompte2.AutoSize = True
        Me.lCompte2.Location = New System.Drawing.Point(14, 129)
        Me.lCompte2.Name = "lCompte2"
        Me.lCompte2.Size = New System.Drawing.Size(43, 13)
        Me.lCompte2.TabIndex = 45
        Me.lCompte2.Text = "Compte"
        Me.lCompte2.Visible = False
        '
        'BtAjudaCompte2
        '
        Me.BtAjudaCompte2.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BtAjudaCompte2.Location = New System.Drawing.Point(600, 124)
        Me.BtAjudaCompte2.Name = "BtAjudaCompte2"
        Me.BtAjudaCompte2.Size = New System.Drawing.Size(20, 20)
        Me.BtAjudaCompte2.TabIndex = 44
        Me.BtAjudaCompte2.UseVisualStyleBackColor = True
        Me.BtAjudaCompte2.Visible = False
        '
        'TxtDescCompte2
        '
        Me.TxtDescCompte2.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtDescCompte2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescCompte2.Location = New System.Drawing.Point(216, 122)
        Me.TxtDescCompte2.MaxiLength = 50
        Me.TxtDescCompte2.Name = "TxtDescCompte2"
        Me.TxtDescCompte2.setNumericDecimal = False
        Me.TxtDescCompte2.setSenseSimbols = False
        Me.TxtDescCompte2.Size = New System.Drawing.Size(378, 21)
        Me.TxtDescCompte2.TabIndex = 43
        Me.TxtDescCompte2.Visible = False
        '
        'TxtCompte2
        '
        Me.TxtCompte2.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCompte2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompte2.Location = New System.Drawing.Point(134, 122)
        Me.TxtCompte2.MaxiLength = 8
        Me.TxtCompte2.Name = "TxtCompte2"
        Me.TxtCompte2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCompte2.setNumericDecimal = True
        Me.TxtCompte2.setSenseSimbols = False
        Me.TxtCompte2.Size = New System.Drawing.Size(80, 21)
        Me.TxtCompte2.TabIndex = 42
        Me.TxtCompte2.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(248, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "Usuari"
        '
        'cbUsuari
        '
        Me.cbUsuari.FormattingEnabled = True
        Me.cbUsuari.Location = New System.Drawing.Point(291, 69)
        Me.cbUsuari.Name = "cbUsuari"
        Me.cbUsuari.Size = New System.Drawing.Size(127, 21)
        Me.cbUsuari.TabIndex = 7
        '
        'CBCentreCost
        '
        Me.CBCentreCost.DataSource = Me.DatasetGral.CentreCost
        Me.CBCentreCost.DisplayMember = "Designacio"
        Me.CBCentreCost.DropDownWidth = 200
        Me.CBCentreCost.FormattingEnabled = True
        Me.CBCentreCost.Location = New System.Drawing.Point(390, 175)
        Me.CBCentreCost.Name = "CBCentreCost"
        Me.CBCentreCost.Size = New System.Drawing.Size(121, 21)
        Me.CBCentreCost.TabIndex = 15
        Me.CBCentreCost.ValueMember = "Codi"
        '
        'DatasetGral
        '
        Me.DatasetGral.DataSetName = "DatasetGral"
        Me.DatasetGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LCentreCost
        '
        Me.LCentreCost.AutoSize = True
        Me.LCentreCost.Location = New System.Drawing.Point(308, 178)
        Me.LCentreCost.Name = "LCentreCost"
        Me.LCentreCost.Size = New System.Drawing.Size(76, 13)
        Me.LCentreCost.TabIndex = 31
        Me.LCentreCost.Text = "Centre de cost"
        '
        'DataMax
        '
        Me.DataMax.Enabled = False
        Me.DataMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMax.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataMax.Location = New System.Drawing.Point(320, 45)
        Me.DataMax.Name = "DataMax"
        Me.DataMax.Size = New System.Drawing.Size(98, 21)
        Me.DataMax.TabIndex = 5
        Me.DataMax.TabStop = False
        '
        'DataMin
        '
        Me.DataMin.Enabled = False
        Me.DataMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataMin.Location = New System.Drawing.Point(133, 43)
        Me.DataMin.Name = "DataMin"
        Me.DataMin.Size = New System.Drawing.Size(100, 21)
        Me.DataMin.TabIndex = 4
        Me.DataMin.TabStop = False
        '
        'RdDates
        '
        Me.RdDates.AutoSize = True
        Me.RdDates.Location = New System.Drawing.Point(16, 47)
        Me.RdDates.Name = "RdDates"
        Me.RdDates.Size = New System.Drawing.Size(94, 17)
        Me.RdDates.TabIndex = 3
        Me.RdDates.TabStop = True
        Me.RdDates.Text = "Des de la data"
        Me.RdDates.UseVisualStyleBackColor = True
        '
        'TxtDescCompte
        '
        Me.TxtDescCompte.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtDescCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescCompte.Location = New System.Drawing.Point(216, 96)
        Me.TxtDescCompte.MaxiLength = 50
        Me.TxtDescCompte.Name = "TxtDescCompte"
        Me.TxtDescCompte.setNumericDecimal = False
        Me.TxtDescCompte.setSenseSimbols = False
        Me.TxtDescCompte.Size = New System.Drawing.Size(378, 21)
        Me.TxtDescCompte.TabIndex = 9
        '
        'BtAjuda
        '
        Me.BtAjuda.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BtAjuda.Location = New System.Drawing.Point(177, 149)
        Me.BtAjuda.Name = "BtAjuda"
        Me.BtAjuda.Size = New System.Drawing.Size(20, 20)
        Me.BtAjuda.TabIndex = 12
        Me.BtAjuda.UseVisualStyleBackColor = True
        '
        'BtAjudaCompte
        '
        Me.BtAjudaCompte.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BtAjudaCompte.Location = New System.Drawing.Point(600, 96)
        Me.BtAjudaCompte.Name = "BtAjudaCompte"
        Me.BtAjudaCompte.Size = New System.Drawing.Size(20, 20)
        Me.BtAjudaCompte.TabIndex = 10
        Me.BtAjudaCompte.UseVisualStyleBackColor = True
        '
        'TxtOpMax
        '
        Me.TxtOpMax.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtOpMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpMax.Location = New System.Drawing.Point(303, 17)
        Me.TxtOpMax.MaxiLength = 6
        Me.TxtOpMax.Name = "TxtOpMax"
        Me.TxtOpMax.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtOpMax.setNumericDecimal = True
        Me.TxtOpMax.setSenseSimbols = False
        Me.TxtOpMax.Size = New System.Drawing.Size(65, 21)
        Me.TxtOpMax.TabIndex = 2
        '
        'TxtOpMin
        '
        Me.TxtOpMin.BackColor = System.Drawing.Color.White
        Me.TxtOpMin.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtOpMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpMin.Location = New System.Drawing.Point(133, 17)
        Me.TxtOpMin.MaxiLength = 6
        Me.TxtOpMin.Name = "TxtOpMin"
        Me.TxtOpMin.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtOpMin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtOpMin.setNumericDecimal = True
        Me.TxtOpMin.setSenseSimbols = False
        Me.TxtOpMin.Size = New System.Drawing.Size(64, 21)
        Me.TxtOpMin.TabIndex = 1
        '
        'TxtCompte
        '
        Me.TxtCompte.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompte.Location = New System.Drawing.Point(133, 96)
        Me.TxtCompte.MaxiLength = 8
        Me.TxtCompte.Name = "TxtCompte"
        Me.TxtCompte.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCompte.setNumericDecimal = True
        Me.TxtCompte.setSenseSimbols = False
        Me.TxtCompte.Size = New System.Drawing.Size(80, 21)
        Me.TxtCompte.TabIndex = 8
        '
        'CBDiari
        '
        Me.CBDiari.DataSource = Me.DsGeneral.Diaris
        Me.CBDiari.DisplayMember = "Nom"
        Me.CBDiari.DropDownWidth = 308
        Me.CBDiari.FormattingEnabled = True
        Me.CBDiari.Location = New System.Drawing.Point(133, 175)
        Me.CBDiari.Name = "CBDiari"
        Me.CBDiari.Size = New System.Drawing.Size(164, 21)
        Me.CBDiari.TabIndex = 14
        Me.CBDiari.ValueMember = "Diari"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(239, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 13)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "fins a la data"
        '
        'TxtImpMin
        '
        Me.TxtImpMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpMin.G2FiltraTecla = False
        Me.TxtImpMin.G2Numeric = False
        Me.TxtImpMin.G2NumeroDecimals = -1
        Me.TxtImpMin.Location = New System.Drawing.Point(133, 202)
        Me.TxtImpMin.MaxLength = 14
        Me.TxtImpMin.Name = "TxtImpMin"
        Me.TxtImpMin.Size = New System.Drawing.Size(100, 20)
        Me.TxtImpMin.TabIndex = 16
        Me.TxtImpMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 207)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "Import mínim"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(248, 205)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 13)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Import màxim"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 180)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 13)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Diari"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 154)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Concepte"
        '
        'lCompte
        '
        Me.lCompte.AutoSize = True
        Me.lCompte.Location = New System.Drawing.Point(14, 102)
        Me.lCompte.Name = "lCompte"
        Me.lCompte.Size = New System.Drawing.Size(43, 13)
        Me.lCompte.TabIndex = 30
        Me.lCompte.Text = "Compte"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Moneda"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(210, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "fins a la operació"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 13)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Des de la operació"
        '
        'CbDivisa
        '
        Me.CbDivisa.DataSource = Me.DsGeneral.Divises
        Me.CbDivisa.DisplayMember = "NomMoneda"
        Me.CbDivisa.FormattingEnabled = True
        Me.CbDivisa.Location = New System.Drawing.Point(133, 69)
        Me.CbDivisa.Name = "CbDivisa"
        Me.CbDivisa.Size = New System.Drawing.Size(80, 21)
        Me.CbDivisa.TabIndex = 6
        Me.CbDivisa.ValueMember = "id"
        '
        'TxtImpMax
        '
        Me.TxtImpMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpMax.G2FiltraTecla = False
        Me.TxtImpMax.G2Numeric = False
        Me.TxtImpMax.G2NumeroDecimals = -1
        Me.TxtImpMax.Location = New System.Drawing.Point(322, 202)
        Me.TxtImpMax.MaxLength = 14
        Me.TxtImpMax.Name = "TxtImpMax"
        Me.TxtImpMax.Size = New System.Drawing.Size(100, 20)
        Me.TxtImpMax.TabIndex = 17
        Me.TxtImpMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDescripcio
        '
        Me.TxtDescripcio.G2FiltraTecla = False
        Me.TxtDescripcio.G2Numeric = False
        Me.TxtDescripcio.G2NumeroDecimals = -1
        Me.TxtDescripcio.Location = New System.Drawing.Point(203, 149)
        Me.TxtDescripcio.MaxLength = 50
        Me.TxtDescripcio.Name = "TxtDescripcio"
        Me.TxtDescripcio.Size = New System.Drawing.Size(308, 20)
        Me.TxtDescripcio.TabIndex = 13
        '
        'TxtConcepte
        '
        Me.TxtConcepte.G2FiltraTecla = False
        Me.TxtConcepte.G2Numeric = False
        Me.TxtConcepte.G2NumeroDecimals = -1
        Me.TxtConcepte.Location = New System.Drawing.Point(133, 149)
        Me.TxtConcepte.MaxLength = 4
        Me.TxtConcepte.Name = "TxtConcepte"
        Me.TxtConcepte.Size = New System.Drawing.Size(39, 20)
        Me.TxtConcepte.TabIndex = 11
        '
        'GBFormat
        '
        Me.GBFormat.Controls.Add(Me.RBResumIgi)
        Me.GBFormat.Controls.Add(Me.RBFactEmeses)
        Me.GBFormat.Controls.Add(Me.RBFactRebudes)
        Me.GBFormat.Controls.Add(Me.RBNormal)
        Me.GBFormat.Location = New System.Drawing.Point(235, 19)
        Me.GBFormat.Name = "GBFormat"
        Me.GBFormat.Size = New System.Drawing.Size(396, 38)
        Me.GBFormat.TabIndex = 22
        Me.GBFormat.TabStop = False
        Me.GBFormat.Text = "Format"
        '
        'RBResumIgi
        '
        Me.RBResumIgi.AutoSize = True
        Me.RBResumIgi.Location = New System.Drawing.Point(285, 15)
        Me.RBResumIgi.Name = "RBResumIgi"
        Me.RBResumIgi.Size = New System.Drawing.Size(90, 17)
        Me.RBResumIgi.TabIndex = 26
        Me.RBResumIgi.Text = "Liquidació IGI"
        Me.RBResumIgi.UseVisualStyleBackColor = True
        '
        'RBFactEmeses
        '
        Me.RBFactEmeses.AutoSize = True
        Me.RBFactEmeses.Location = New System.Drawing.Point(176, 15)
        Me.RBFactEmeses.Name = "RBFactEmeses"
        Me.RBFactEmeses.Size = New System.Drawing.Size(105, 17)
        Me.RBFactEmeses.TabIndex = 25
        Me.RBFactEmeses.Text = "Factures emeses"
        Me.RBFactEmeses.UseVisualStyleBackColor = True
        '
        'RBFactRebudes
        '
        Me.RBFactRebudes.AutoSize = True
        Me.RBFactRebudes.Location = New System.Drawing.Point(63, 15)
        Me.RBFactRebudes.Name = "RBFactRebudes"
        Me.RBFactRebudes.Size = New System.Drawing.Size(107, 17)
        Me.RBFactRebudes.TabIndex = 24
        Me.RBFactRebudes.Text = "Factures rebudes"
        Me.RBFactRebudes.UseVisualStyleBackColor = True
        '
        'RBNormal
        '
        Me.RBNormal.AutoSize = True
        Me.RBNormal.Checked = True
        Me.RBNormal.Location = New System.Drawing.Point(6, 15)
        Me.RBNormal.Name = "RBNormal"
        Me.RBNormal.Size = New System.Drawing.Size(46, 17)
        Me.RBNormal.TabIndex = 23
        Me.RBNormal.TabStop = True
        Me.RBNormal.Text = "Diari"
        Me.RBNormal.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RBOrdenaData)
        Me.GroupBox1.Controls.Add(Me.RBOrdenaOperacio)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 38)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ordenació"
        '
        'RBOrdenaData
        '
        Me.RBOrdenaData.AutoSize = True
        Me.RBOrdenaData.Location = New System.Drawing.Point(132, 15)
        Me.RBOrdenaData.Name = "RBOrdenaData"
        Me.RBOrdenaData.Size = New System.Drawing.Size(48, 17)
        Me.RBOrdenaData.TabIndex = 21
        Me.RBOrdenaData.Text = "Data"
        Me.RBOrdenaData.UseVisualStyleBackColor = True
        '
        'RBOrdenaOperacio
        '
        Me.RBOrdenaOperacio.AutoSize = True
        Me.RBOrdenaOperacio.Checked = True
        Me.RBOrdenaOperacio.Location = New System.Drawing.Point(6, 15)
        Me.RBOrdenaOperacio.Name = "RBOrdenaOperacio"
        Me.RBOrdenaOperacio.Size = New System.Drawing.Size(68, 17)
        Me.RBOrdenaOperacio.TabIndex = 20
        Me.RBOrdenaOperacio.TabStop = True
        Me.RBOrdenaOperacio.Text = "Operació"
        Me.RBOrdenaOperacio.UseVisualStyleBackColor = True
        '
        'BtExportar
        '
        Me.BtExportar.Image = My.Resources.Resources.exp_16
        Me.BtExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtExportar.Location = New System.Drawing.Point(561, 389)
        Me.BtExportar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtExportar.Name = "BtExportar"
        Me.BtExportar.Size = New System.Drawing.Size(88, 26)
        Me.BtExportar.TabIndex = 28
        Me.BtExportar.Text = "&Exportar"
        Me.BtExportar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtExportar.UseVisualStyleBackColor = True
        '
        'BtImprimir
        '
        Me.BtImprimir.Image = My.Resources.Resources.Impressora
        Me.BtImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtImprimir.Location = New System.Drawing.Point(467, 389)
        Me.BtImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(88, 26)
        Me.BtImprimir.TabIndex = 27
        Me.BtImprimir.Text = "&Imprimir"
        Me.BtImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtImprimir.UseVisualStyleBackColor = True
        '
        'BtVisualitzar
        '
        Me.BtVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.BtVisualitzar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtVisualitzar.Location = New System.Drawing.Point(371, 389)
        Me.BtVisualitzar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtVisualitzar.Name = "BtVisualitzar"
        Me.BtVisualitzar.Size = New System.Drawing.Size(88, 26)
        Me.BtVisualitzar.TabIndex = 26
        Me.BtVisualitzar.Text = "&Visualitzar"
        Me.BtVisualitzar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtVisualitzar.UseVisualStyleBackColor = True
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowSomePages = True
        Me.PrintDialog.UseEXDialog = True
        '
        'BTGraellaApunts
        '
        Me.BTGraellaApunts.Image = My.Resources.Resources.grid_split_cells
        Me.BTGraellaApunts.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTGraellaApunts.Location = New System.Drawing.Point(275, 389)
        Me.BTGraellaApunts.Margin = New System.Windows.Forms.Padding(4)
        Me.BTGraellaApunts.Name = "BTGraellaApunts"
        Me.BTGraellaApunts.Size = New System.Drawing.Size(88, 26)
        Me.BTGraellaApunts.TabIndex = 25
        Me.BTGraellaApunts.Text = "&Modificar"
        Me.BTGraellaApunts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTGraellaApunts.UseVisualStyleBackColor = True
        Me.BTGraellaApunts.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(81, 15)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(66, 17)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Isi"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Controls.Add(Me.GBFormat)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 300)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(637, 73)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "PRESENTACIÓ"
        '
        'Diari
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(661, 438)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.BTGraellaApunts)
        Me.Controls.Add(Me.BtExportar)
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.BtVisualitzar)
        Me.Controls.Add(Me.GBControls)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Diari"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impressió, visualització del diari"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DsGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBControls.ResumeLayout(False)
        Me.GBControls.PerformLayout()
        CType(Me.DatasetGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBFormat.ResumeLayout(False)
        Me.GBFormat.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents DsGeneral As DsDades
    Friend WithEvents GBControls As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lCompte As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CbDivisa As System.Windows.Forms.ComboBox
    Friend WithEvents TxtImpMax As G2NETControls.G2TextBox
    Friend WithEvents TxtDescripcio As G2NETControls.G2TextBox
    Friend WithEvents TxtConcepte As G2NETControls.G2TextBox
    Friend WithEvents TBTVisualitzar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CBDiari As System.Windows.Forms.ComboBox
    Friend WithEvents TBTNou As System.Windows.Forms.ToolStripButton
    Friend WithEvents TxtImpMin As G2NETControls.G2TextBox
    Friend WithEvents TxtCompte As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtOpMax As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtOpMin As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TBTExportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtAjudaCompte As System.Windows.Forms.Button
    Friend WithEvents BtAjuda As System.Windows.Forms.Button
    Friend WithEvents TxtDescCompte As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents RdDates As System.Windows.Forms.RadioButton
    Friend WithEvents DataMax As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataMin As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtExportar As System.Windows.Forms.Button
    Friend WithEvents BtImprimir As System.Windows.Forms.Button
    Friend WithEvents BtVisualitzar As System.Windows.Forms.Button
    Friend WithEvents CBCentreCost As System.Windows.Forms.ComboBox
    Friend WithEvents LCentreCost As System.Windows.Forms.Label
    Friend WithEvents DatasetGral As DataSetGeneral.DatasetGral
    Friend WithEvents BTRefAjuda As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents BTGraellaApunts As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RBOrdenaData As System.Windows.Forms.RadioButton
    Friend WithEvents RBOrdenaOperacio As System.Windows.Forms.RadioButton
    Friend WithEvents GBFormat As System.Windows.Forms.GroupBox
    Friend WithEvents RBFactRebudes As System.Windows.Forms.RadioButton
    Friend WithEvents RBNormal As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TBTCalculadora As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbUsuari As System.Windows.Forms.ComboBox
    Friend WithEvents RBFactEmeses As System.Windows.Forms.RadioButton
    Friend WithEvents RBResumIgi As System.Windows.Forms.RadioButton
    Friend WithEvents BtAjudaCompte2 As System.Windows.Forms.Button
    Friend WithEvents TxtDescCompte2 As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtCompte2 As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents lCompte2 As System.Windows.Forms.Label
End Class
